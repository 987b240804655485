' Drafts empire-waist dress bodices onto CAD layer 100 (front) and layer 104 (back): a standard
' front and back, a cowl front drawn as two mirrored halves, and a "ballerina" front and back
' whose second half has a neckline arc running down to the side seam. Each routine first fills
' chest, waist, hip and finished-length values by reference. It then derives the armhole depth
' from udtMeas.Cb * 0.44 and draws the neckline, shoulder, armhole, side seam, waistline and label
' in that order, then adds seams, a belt or a peplum where the style asks for one. The
' module-level points and lengths are shared scratch state that each routine overwrites. Globals
' such as gdFSideseamLength and gdFShLth carry values from one routine into the next, and
' DressBallerinaFront ends by calling DressBallerinaBack, which reads the front's side seam
' length.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

''' <summary>
''' All fields below are module-wide scratch values shared by every drafting routine, so a routine
''' sees whatever the previous call left in any field it does not assign itself.
''' </summary>
Module modDressBodices
    ' Declaration for sheath skirts dart polygons
    Dim RNeckPt, RShoulderPt, LNeckPt, LShoulderPt As modStructures.Point2d
    ''' <summary>
    ''' R- and L-prefixed points hold the second, mirrored half of the ballerina front and back
    ''' pieces.
    ''' </summary>
    Dim RFArmDepth, RFSideWaist, RBArmDepth, RBSideWaist As modStructures.Point2d
    Dim LBArmDepth, LBSideWaist As modStructures.Point2d
    Dim RArmscyeTop, LArmscyeTop, RArmscyeBottom, LArmscyeBottom As modStructures.Point2d
    Dim RUArmMid, LUArmMid, RLArmMid, LLArmMid As modStructures.Point2d
    Dim RFUDartPoint As modStructures.Point2d
    Dim Cb As Double
    Dim FWaistLen As Double, CfWaistPt As modStructures.Point2d
    Dim BWaistDartPt As modStructures.Point2d
    ' Declarations for armholes
    Dim CfAtNeck As Double, SideFrontFinLength As Double, SideBackFinLength As Double
    Dim BLDartPoint As modStructures.Point2d
    ' Declarations for AddShoulderDarts and AddBackLDart subs
    Dim Cwd As Double, BArmDepth, BNeckPt As modStructures.Point2d, YokeDepth As Double, FSideHem, BSideHem, FSideHip, BSideHip, BUDartPoint, DartPt As modStructures.Point2d, BWaistDart As Double
    ' Cowl neckline declarations
    Dim FArmDepth, ArmscyeTop, ArmscyeBottom, ShoulderLeft, ShoulderRight, NeckPt, ShoulderPt, LArmMid, UarmMid As modStructures.Point2d
    Dim SideDartAngle As Double, SideDartCenter As modStructures.Point2d, SideDartPt As modStructures.Point2d
    Dim WaistDartPt As modStructures.Point2d, WaistDartAngle As Double, WaistDartCenter As modStructures.Point2d
    Dim SideTop As modStructures.Point2d, SideBottom As modStructures.Point2d
    Dim WaistLeftDart As modStructures.Point2d, WaistRightDart As modStructures.Point2d
    Dim SideAtArm As modStructures.Point2d, BChest As Double, BSideWaist As modStructures.Point2d
    ''' <summary>
    ''' dpP0 to dpP2 are reused for label positions, arc control points and grainline ends, so each
    ''' use assigns them again first.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As modStructures.Point2d
    Dim ArmShelf As Double, FShHt As Double, FChest As Double, FSw As Double
    Dim Depth As Double
    Dim YokeCfLength As Double
    Dim Chest As Double
    Dim FWaist As Double
    Dim DartLength As Double
    Dim FSideWaist As modStructures.Point2d, FUDartPoint As modStructures.Point2d
    Dim LegLength As Double
    Dim Int1 As modStructures.Point2d, Int2 As modStructures.Point2d
    Dim P0 As modStructures.Point2d, P1 As modStructures.Point2d, P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d, P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d, P6 As modStructures.Point2d, P7 As modStructures.Point2d
    Dim FrontFinLength As Double, BackFinLength As Double
    Dim FWDart, FWDart2, FHip, BHip As Double
    Dim dAngle As Double, MidChest As modStructures.Point2d
    Dim SideBottomLength As Double, SideTopLength As Double, BustAdj As Double
    Dim BWaist As Double, HemAllowance As Double, Bsw As Double, Neck As Double
    Dim BShHt, BShLth As Double, ShldNeck As modStructures.Point2d
    Dim BShldArm As modStructures.Point2d, MidShlth As modStructures.Point2d
    Dim FExtension, BExtension, BWDart As Double, FLDartPoint As modStructures.Point2d

    ''' <summary>
    ''' Drafts the front bodice half, then dispatches to a front peplum routine by style; any
    ''' exception is reported under this method's name.
    ''' </summary>
    Friend Sub DressFront()
        Try
            ' Layer and colour are set first so every entity drawn below, and the AddSeams pass,
            ' land on the front layer 100.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength) ' Get waistline length
            GetChest(FChest, BChest) ' Get chest value
            GetWaist(FWaist, BWaist) ' Get waist value for front
            GetHip(FHip, BHip) ' Front waist/hip - halfway between.
            Call modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Call modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Armhole depth from centre back, e.g. Cb = 16 gives Depth = 7.04; with Cf = 15 and
            ' Armdrop = 0.5 the underarm Y is 15 - 7.04 - 0.5 = 7.46.
            Depth = (udtMeas.Cb * 0.44) ' 0.45 -> 0.44 (7/2/2009)
            ' The piece extends into negative X, so the side seam sits at -FChest from the X = 0
            ' axis.
            FArmDepth.X = -FChest : FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop 'Armhole bottom side
            HemAllowance = udtSetting.SeamAll
            ' Dart and waist points must be computed before GetEmpireFinLength and before Blousing
            ' lowers the side waist, because both adjust values these calls produce.
            modDartCalculations.CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist) ' Find waist points on front - uses the side waist as a basis
            GetEmpireFinLength(FrontFinLength, BackFinLength)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            Call modNecklines.DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront) ' Draw neckline
            ' Neck and shoulder points are read from the globals that DrawNecklineFront has just
            ' set.
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X       ' Lay shoulder length
            ShoulderPt.Y = gdpFShldPt.Y
            ' When a shoulder length is set, the shoulder is raised 0.25 first; Locate then
            ' repositions ShoulderPt from NeckPt using the negated setting, and it runs even when
            ' the setting is zero.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            modCalculations.Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' The upper armhole control point sits 0.125 outward and 0.75 below the shoulder
            ' point.
            UarmMid.X = ShoulderPt.X + 0.125      ' Deal with upper portion of armhole
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' Halfway between shoulder and underarm, shifted by the level setting and lowered by
            ' Armdrop again; e.g. shoulder Y 17 and underarm Y 7.46 give 12.23, or 11.73 with
            ' Armdrop 0.5.
            ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel - udtSetting.Armdrop
            ' Top and bottom armscye points are identical here, so the armhole routine receives
            ' one turning point twice.
            ArmscyeBottom.X = ArmscyeTop.X        ' Deal with lower portion of armhole
            ArmscyeBottom.Y = ArmscyeTop.Y
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)
            AddLineBP(FArmDepth, FSideWaist)
            ' Only X is published; the waistline routines can read it from this global.
            gdpFSideWaist.X = FSideWaist.X
            ' Stored globally so later drafting, including the ballerina back, can match the front
            ' side seam.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            EmpireFrontWaistline() ' Draw Waistline
            dpP0.X = -4 : dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, 100)
            ' Seam allowance lines are added only for a positive allowance; at zero the piece
            ' stays net.
            If udtSetting.SeamAll > 0 Then ' Add seam lines if required
                Call modMarkings.AddSeams(100, colUFront, True)
            End If
            ' ULength = 2 draws the belt even when BeltedFront is false.
            If udtStyle.ULength = 2 Or udtStyle.BeltedFront Then
                BeltFront()
            End If
            ' "Tail Coat" draws nothing on the front; its peplum is drawn from DressBack. Style
            ' names not listed fall through, so the bodice gets no peplum.
            Select Case udtStyleText.UStyle
                Case "Tail Coat"

                Case "Peplum"
                    Select Case udtStyleText.PeplumStyle
                        Case "Straight"
                            StraightPeplumFront(FSideWaist, FHip)
                        Case "Gathered"
                            GatheredPeplum()
                        Case "Flounce"
                            CircularPeplum()
                        Case "Graduated"
                            GraduatedPeplumFront(FSideWaist, FHip)
                        Case "Split"
                            ' "Split" reuses the straight peplum draft.
                            StraightPeplumFront(FSideWaist, FHip)
                        Case "Pleated"
                            PeplumKnifePleatedSkirt()
                        Case "Petal"
                            PetalPeplumFront(FSideWaist, FHip)
                        Case "Handkerchief"
                            HandkerchiefSkirt()
                        Case "Waistband"
                            PeplumWaistband()
                        Case "Scarf Hem"
                            ScarfPeplumFront(FSideWaist)
                    End Select
            End Select
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the back bodice on layer 104, then moves it clear of the front and dispatches the
    ''' back peplum. It has no Try block, so errors propagate to the caller.
    ''' </summary>
    Friend Sub DressBack()
        GetDressWaistLength(FrontFinLength, BackFinLength) ' Get waistline length
        GetChest(FChest, BChest) ' Get chest value
        GetWaist(FWaist, BWaist) ' Get waist value for front
        GetHip(FHip, BHip) ' Front waist/hip - halfway between.
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist) ' Find waist points on back

        Depth = (udtMeas.Cb * 0.44) ' 0.45 -> 0.44 (7/2/2009)
        ' The back is offset by the body width, e.g. gdBodyWidth 20 and BChest 9 put the underarm
        ' at X = -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop  'Armhole bottom side

        HemAllowance = udtSetting.SeamAll
        modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist) ' Find waist points on back
        Call modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        ' The neckline is drawn with layer 104 passed explicitly; the active layer is only
        ' switched afterwards for the lines that follow.
        Call modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack) ' Draw neckline

        gActiveCAD.SetLayer(-1, 104) : gActiveCAD.SetColor(-1, colUBack)
        BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y ' End of neckline calculations
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' With a shoulder length set, the shoulder start drops to 0.5 below the back neck before
        ' Locate sets its length from the global gdFShLth.
        If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpBNeckPt.Y - 0.5
        Call modCalculations.Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        modDrawShoulderlines.DrawBackShoulderLine(BNeckPt, ShoulderPt)
        UarmMid.X = ShoulderPt.X - 0.125 ' Deal with upper portion of armhole
        UarmMid.Y = ShoulderPt.Y - 0.75
        ' Mirrors the front offsets: the control point moves inward by 0.125 and the chest width
        ' is added rather than subtracted.
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop

        modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop)
        AddLineBP(BArmDepth, BSideWaist)
        ' Published before EmpireBackWaistline so it can use the back side waist.
        gdpBSideWaist.X = BSideWaist.X
        EmpireBackWaistline() ' Draw Waistline
        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        modText.DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then ' Add seam lines if required
            Call modMarkings.AddSeams(104, colUBack, True)
        End If
        If udtStyle.ULength = 2 Or udtStyle.BeltedBack Then
            BeltBack()
        End If
        ' The offset returned here moves layer 104 clear of the front, and it is kept in both the
        ' sloper and back offset globals for later pieces.
        Call modMarkings.GetSeparatePiecesBackOffset(dpP0) 'changed 11/3/2019 to standard routine
        Call modMarkings.SeparatePieces(104, dpP0)
        gdSloperXOffset = dpP0.X
        gdBackXOffset = dpP0.X
        ' Only these back styles draw a back peplum; "Petal" reuses the straight back draft, and
        ' front-only styles such as "Gathered" or "Pleated" add nothing here.
        Select Case udtStyleText.UStyle
            Case "Tail Coat"
                TailCoatPeplum()
            Case "Peplum"
                Select Case udtStyleText.PeplumStyle
                    Case "Straight"
                        StraightPeplumBack(BSideWaist, BHip)
                    Case "Graduated"
                        GraduatedPeplumBack(BSideWaist, BHip)
                    Case "Split"
                        StraightPeplumBack(BSideWaist, BHip)
                    Case "Petal"
                        StraightPeplumBack(BSideWaist, BHip)
                    Case "Scarf Hem"
                        ScarfPeplumBack(BSideWaist, BHip)
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Drafts a cowl front as a left half (giFBodySide 0) and a right half (giFBodySide 1),
    ''' mirrored by negating X. It then adds the cowl lines at both neck points and a 45-degree
    ''' grainline.
    ''' </summary>
    Friend Sub DressCowlFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            GetDressWaistLength(FrontFinLength, BackFinLength) ' Get waistline length
            GetChest(FChest, BChest) ' Get chest value
            GetWaist(FWaist, BWaist) ' Get waist value for front
            GetHip(FHip, BHip) ' Front waist/hip - halfway between.

            ' Worked example: FWidth 14 with ease 0.5 gives FSw 7.5 and Chest 7.25 at zero width
            ' setting; FChest 9 gives ArmShelf |1.75 * 0.15| = 0.2625, and anything under 0.25 is
            ' raised to 0.25.
            FSw = (udtMeas.FWidth / 2 + gdDesignEase)
            Chest = FSw - 0.25 + udtSetting.FChestWidth
            ' Depth here is two thirds of Cf; the underarm Y below uses Cb * 0.44 inline instead.
            Depth = (udtMeas.Cf / 3 * 2)
            FChest = FChest
            ArmShelf = System.Math.Abs((FChest - Chest) * 0.15)
            If ArmShelf < 0.25 Then ArmShelf = 0.25
            FArmDepth.X = -FChest : FArmDepth.Y = udtMeas.Cf - (udtMeas.Cb * 0.44) - udtSetting.Armdrop 'Armhole bottom side
            Call modDartCalculations.CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            Call GetEmpireFinLength(FrontFinLength, BackFinLength)
            HemAllowance = udtSetting.SeamAll
            Call modNecklines.DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y
            ArmscyeTop.X = -Chest
            ' Uses the two-thirds Depth, and BustAdj is added twice.
            ArmscyeTop.Y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel - udtSetting.Armdrop + (BustAdj * 2)
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ' The lower armhole control point sits ArmShelf inside the underarm at the same
            ' height.
            LArmMid.X = FArmDepth.X + ArmShelf : LArmMid.Y = FArmDepth.Y
            ' The shoulder length is measured from the drawn neckline points; it later sets the
            ' cowl line length and the back shoulder length.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Depth = (udtMeas.Cf / 3 * 2)
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            ' The armhole is drawn as two arcs meeting at ArmscyeBottom, which is also notched on
            ' the mirrored side.
            modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeBottom)
            modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, LArmMid, FArmDepth)
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            EmpireFrontWaistline() ' Draw Waistline
            dpP0.X = FArmDepth.X + 6 : dpP0.Y = ArmscyeTop.Y
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, 100)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 1

            ' These locals shadow the module fields of the same names, so the mirrored neck and
            ' shoulder points stay local to this method.
            Dim RNeckPt, RShoulderPt As modStructures.Point2d
            RNeckPt.X = -NeckPt.X : RNeckPt.Y = NeckPt.Y
            RShoulderPt.X = -ShoulderPt.X : RShoulderPt.Y = ShoulderPt.Y
            ' Points are negated in place, so after this block they hold right-half values and the
            ' left-half coordinates are gone.
            ArmscyeBottom.X = -ArmscyeBottom.X
            FArmDepth.X = -FArmDepth.X
            FSideWaist.X = -FSideWaist.X
            WaistRightDart.X = -WaistRightDart.X
            WaistLeftDart.X = -WaistLeftDart.X
            WaistDartPt.X = -WaistDartPt.X
            WaistDartCenter.X = -WaistDartCenter.X
            FUDartPoint.X = -FUDartPoint.X
            UarmMid.X = -UarmMid.X
            LArmMid.X = -LArmMid.X
            modDrawShoulderlines.DrawFrontShoulderLine(RNeckPt, RShoulderPt, ShoulderRight, ShoulderLeft)
            AddArcBP(RShoulderPt, UarmMid, ArmscyeBottom)
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            Call modMarkings.FilledRectangleMarking(ArmscyeBottom)
            AddLineBP(FArmDepth, FSideWaist)
            EmpireFrontWaistline() ' Draw Waistline
            ' Markings are placed between the left neck point and its mirror.
            DrawMarkings(NeckPt, RNeckPt)
            ' Cowl line: a horizontal ray from the neck point, rotated by the negated angle it
            ' makes with the shoulder line, gives P0 at shoulder length from the neck.
            LegLength = gdFShLth
            dpP1.X = NeckPt.X - LegLength : dpP1.Y = NeckPt.Y
            dAngle = CalcAngle(NeckPt, dpP1, ShoulderPt)
            LinePt(NeckPt, dpP1, LegLength, -dAngle, P0)
            AddLineBP(P0, NeckPt)
            ' The curve from P0 ends on the X = 0 axis at twice the facing width above the neck
            ' point, with its control point 0.25 off the axis.
            dpP0.X = -0.25 : dpP0.Y = NeckPt.Y + (udtSetting.FacingWidth * 2)
            dpP1.X = 0 : dpP1.Y = NeckPt.Y + (udtSetting.FacingWidth * 2)
            AddArcBP(P0, dpP0, dpP1)
            ' The same construction on the right half uses +LegLength and a +0.25 control point.
            dpP1.X = RNeckPt.X + LegLength : dpP1.Y = RNeckPt.Y
            dAngle = CalcAngle(RNeckPt, dpP1, RShoulderPt)
            LinePt(RNeckPt, dpP1, LegLength, -dAngle, P0)
            AddLineBP(P0, RNeckPt)
            dpP0.X = 0.25 : dpP0.Y = RNeckPt.Y + (udtSetting.FacingWidth * 2)
            dpP1.X = 0 : dpP1.Y = RNeckPt.Y + (udtSetting.FacingWidth * 2)
            AddArcBP(P0, dpP0, dpP1)
            ' Grainline: both ends start one unit above the side waist; dpP1 is then recomputed at
            ' 2 * FChest from dpP0 at 45 degrees, and both ends shift 1 to the right.
            dpP0.X = -(FChest - 2) : dpP0.Y = FSideWaist.Y + 1
            dpP1.X = FChest + 2 : dpP1.Y = FSideWaist.Y + 1
            LinePt(dpP0, dpP1, -(FChest * 2), -DEG2RAD(-45), dpP1)
            dpP0.X = dpP0.X + 1 : dpP1.X = dpP1.X + 1
            modMarkings.DrawGrainline(dpP0, dpP1)
            If udtSetting.SeamAll > 0 Then ' Add seam lines if required
                Call modMarkings.AddSeams(100, colUFront, True)
            End If
            ' The global empire dart points are negated back after both halves are drawn.
            gdpEmpireFRDart.X = -gdpEmpireFRDart.X
            gdpEmpireFLDart.X = -gdpEmpireFLDart.X
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the "ballerina" front: a left half with armhole and shoulder, then a right half with
    ''' no shoulder. On that half one arc runs from the left neck point to a point a third of the
    ''' way up the side seam. It finishes by drafting the back, so errors from either are reported
    ''' under this method's name.
    ''' </summary>
    Friend Sub DressBallerinaFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            giFBodySide = 0

            ' This call also sets HemAllowance, so no separate seam allowance assignment follows.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance) ' Get waistline length
            GetChest(FChest, BChest) ' Get chest value
            GetWaist(FWaist, BWaist) ' Get waist value for front
            GetHip(FHip, BHip) ' Front waist/hip - halfway between.
            Call modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Call modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Depth = (udtMeas.Cb * 0.44) ' 0.45 -> 0.44 (7/2/2009)
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop 'Armhole bottom side
            ' Neck and shoulder points are calculated but no neckline is drawn; the right-half arc
            ' forms the neck edge.
            modNecklineCalculations.CalcNeckline()
            modNecklineCalculations.CalcNeckShoulderPoints()
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel - udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            ' ArmscyeTop is passed for both armscye points.
            modArmholeCalculations.DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop)
            AddLineBP(FArmDepth, FSideWaist)
            gdpFSideWaist.X = FSideWaist.X
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            EmpireFrontWaistline() ' Draw Waistline
            dpP0.X = -3 : dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, 100)

            giFBodySide = 1

            RArmscyeTop.X = -ArmscyeTop.X
            RFArmDepth.X = -FArmDepth.X : RFArmDepth.Y = FArmDepth.Y
            RFSideWaist.X = -FSideWaist.X : RFSideWaist.Y = FSideWaist.Y
            RUArmMid.X = -UarmMid.X
            RLArmMid.X = -LArmMid.X
            ' Moves the right underarm a third of the side seam up from the waist, e.g. a 6-unit
            ' seam places it 2 above RFSideWaist.
            Call modCalculations.Locate(RFSideWaist, RFArmDepth, gdFSideseamLength / 3, RFArmDepth)
            ' The arc control point sits 0.25 toward the centre and 0.05 above the moved underarm.
            dpP0.X = RFArmDepth.X - 0.25 : dpP0.Y = RFArmDepth.Y + 0.05
            AddArcBP(NeckPt, dpP0, RFArmDepth)
            ' The arc length is kept globally as the front neck edge length.
            gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, RFArmDepth)
            AddLineBP(RFArmDepth, RFSideWaist)
            EmpireFrontWaistline() ' Draw Waistline
            If udtSetting.SeamAll > 0 Then ' Add seam lines if required
                Call modMarkings.AddSeams(100, colUFront, True)
            End If
            If udtStyle.ULength = 2 Or udtStyle.BeltedFront Then
                BeltFront()
            End If
            ' Must run after the front, since it reads the gdFSideseamLength set above.
            DressBallerinaBack()
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the ballerina back, first a half with shoulder and armhole, then a mirrored half
    ''' whose neck arc runs to the side seam. It moves the piece clear of the front and stores only
    ''' gdBackXOffset.
    ''' </summary>
    Friend Sub DressBallerinaBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        giBBodySide = 0

        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance) ' Get waistline length
        GetChest(FChest, BChest) ' Get chest value
        GetWaist(FWaist, BWaist) ' Get waist value for front
        GetHip(FHip, BHip) ' Front waist/hip - halfway between.
        modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist) ' Find waist points on back

        Depth = (udtMeas.Cb * 0.44) ' 0.45 -> 0.44 (7/2/2009)
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop  'Armhole bottom side

        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        ' Rewrites the global back neck point along the shoulder, gdFShLth from the shoulder
        ' point, then lowers it 0.25 before the local copy is taken.
        Call modCalculations.Locate(gdpBShldPt, gdpBNeckPt, gdFShLth, gdpBNeckPt)
        gdpBNeckPt.Y = gdpBNeckPt.Y - 0.25
        BNeckPt.X = gdpBNeckPt.X : BNeckPt.Y = gdpBNeckPt.Y


        ' The shoulder is drawn as a single line between the adjusted globals.
        Call modFunctionCalls.AddLineBP(gdpBNeckPt, gdpBShldPt)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        UarmMid.X = ShoulderPt.X - 0.125 ' Deal with upper portion of armhole
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop

        modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop)
        AddLineBP(BArmDepth, BSideWaist)
        gdpBSideWaist.X = BSideWaist.X
        EmpireBackWaistline() ' Draw Waistline
        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        modText.DrawText(dpP0, 104)

        giBBodySide = 1

        ' Mirrors the underarm about X = -gdBodyWidth, e.g. width 20 and BChest 9 turn -11 into
        ' -29.
        LBArmDepth.X = -(gdBodyWidth + BChest) : LBArmDepth.Y = BArmDepth.Y
        ' WaistFit 3 keeps the side seam vertical; otherwise darts use BHip - 0.75 and no darts
        ' use BWaist for the waist width.
        If udtStyle.WaistFit = 3 Then ' Semi-fitted has no darts/etc. so treat same as full fitted for waist dart.
            LBSideWaist.X = LBArmDepth.X
        Else
            If udtStyle.NumBTorsoDarts > 0 Then
                LBSideWaist.X = -(gdBodyWidth + (BHip - 0.75))
            Else
                LBSideWaist.X = -(gdBodyWidth + BWaist)
            End If
        End If
        LBSideWaist.Y = BSideWaist.Y

        ' Uses the front side seam length, so the back's diagonal neckline meets the side seam at
        ' the same third as the front.
        Call modCalculations.Locate(LBSideWaist, LBArmDepth, gdFSideseamLength / 3, LBArmDepth)
        ' The control point is 0.25 outward here, the mirror of the front's -0.25.
        dpP0.X = LBArmDepth.X + 0.25 : dpP0.Y = LBArmDepth.Y + 0.05
        Call modFunctionCalls.AddArcBP(gdpBNeckPt, dpP0, LBArmDepth)
        gdBNeckLength = modCalculations.LENGTHOFARC(gdpBNeckPt, dpP0, LBArmDepth)
        Call modFunctionCalls.AddLineBP(LBArmDepth, LBSideWaist)
        ' Overrides the earlier side waist X so the second waistline call uses the mirrored half.
        gdpBSideWaist.X = LBSideWaist.X
        EmpireBackWaistline() ' Draw Waistline
        ' Depth here is Cb * 0.44, so this second label sits two units above that value.
        dpP0.X = -(gdBodyWidth - 3) : dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call modText.DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then ' Add seam lines if required
            Call modMarkings.AddSeams(104, colUBack, True)
        End If
        If udtStyle.ULength = 2 Or udtStyle.BeltedBack Then
            BeltBack()
        End If
        ' Only gdBackXOffset is stored; unlike DressBack, gdSloperXOffset keeps its previous
        ' value.
        Call modMarkings.GetSeparatePiecesBackOffset(dpP0) 'changed 11/3/2019 to standard routine
        Call modMarkings.SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
End Module
