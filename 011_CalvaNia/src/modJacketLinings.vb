' Draws jacket, cape and capelet lining and facing pattern pieces into the active CAD drawing,
' each piece on its own layer and colour, then adds seam allowances, labels the pieces and moves
' them apart with SeparatePieces. Each jacket front routine ends by calling its back routine:
' JacketLiningFront, JacketLiningShoulderPrincessFront and JacketLiningNoDartsFront share
' JacketLiningBack, the gathered, box and panel fronts have their own backs, and the two panel
' styles go on to an underarm panel. CapeletLining and CapeLining draw front and back in one
' method. All geometry lives in module-level Point2d and Double fields that every routine
' overwrites, so a later routine in a chain reads points, offsets and dart widths left by the
' earlier one, and the back routines read globals such as gdFShLth set during the front.
' Coordinates put centre front at X = 0, centre back at X = -gdBodyWidth and the waist line at Y =
' 0.
Imports Microsoft.VisualBasic.FileIO.FileSystem
Imports DevExpress.XtraPrinting
Imports DevExpress.DataProcessing.InMemoryDataProcessor
Imports DevExpress.LookAndFeel

Module modJacketLinings
    ''' <summary>
    ''' Hem points at centre front and centre back; only CapeletLining and CapeLining set and use
    ''' them.
    ''' </summary>
    Private FCenterHem As Point2d
    Private BCenterHem As Point2d
    ''' <summary>
    ''' Facing width along the shoulder. Most routines recompute it as the smaller of half the front
    ''' shoulder length less 0.25 and udtSetting.FacingWidth; with gdFShLth = 5 and FacingWidth = 3,
    ''' (5 / 2) - 0.25 = 2.25 wins.
    ''' </summary>
    Private dFacingWidth As Double
    Private FSideHem As Point2d
    ''' <summary>
    ''' Filled by GetExtensions in BoxJacketLiningFront, where FExtension becomes the X of the waist
    ''' end of the wrap-closure hem line.
    ''' </summary>
    Private FExtension As Double
    Private BExtension As Double
    Private BSideHem As Point2d
    Private BArmscyeTop As Point2d
    Private FrontFinLength As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private BLDartPoint As Point2d
    Private FUDartPoint As Point2d
    Private BArmDepth As Point2d
    Private BackFinLength As Double
    Private BUDartPoint As Point2d
    Private UarmMid As Point2d
    Private ArmscyeTop As Point2d
    Private FSideHip As Point2d
    ''' <summary>
    ''' Absolute X and Y gaps between MidSideTop and MidSideBottom, set by LiningPanelStyleFront and
    ''' used by LiningUnderarmPanel to slide the side points; LiningUnderarmPanel later overwrites
    ''' XOffset with the gap that lines the back arm depth up with the front one.
    ''' </summary>
    Private XOffset As Double
    Private YOffset As Double
    Private BNeckPt As Point2d
    ''' <summary>
    ''' Style-line points for the panel style: each starts 2 below its dart point, and its X is
    ''' later replaced by the point where the dart leg meets the hemline when the hem sits above the
    ''' dart end.
    ''' </summary>
    Private MidFStyleline As Point2d
    Private MidBStyleline As Point2d
    Private MidBWaist As Point2d
    Private MidFWaist As Point2d
    Private MidWaist As Point2d
    ''' <summary>
    ''' Points where the vertical through MidFStyleline crosses the two side-dart legs; their gap
    ''' feeds XOffset, YOffset and the panel rotation angle.
    ''' </summary>
    Private MidSideTop As Point2d
    Private MidSideBottom As Point2d
    ''' <summary>
    ''' Angle used by LiningUnderarmPanel to swing the shifted armhole points about MidSideBottom.
    ''' </summary>
    Private dPanelAngle As Double
    Private SideDartAngle As Double
    Private FArmDepth As Point2d
    Private FLDartPoint As Point2d
    ''' <summary>
    ''' Back waist dart width from GetBackDartWidth; half of it is set on each side of the back dart
    ''' point.
    ''' </summary>
    Private BWDart As Double
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private WaistRightDart As Point2d
    Private WaistLeftDart As Point2d
    Private LArmMid As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private BSideWaist As Point2d
    ''' <summary>
    ''' Lengths of the side seam above and below the side dart; LiningPanelStyleFront stores their
    ''' sum in gdFSideseamLength.
    ''' </summary>
    Private SideTopLength As Double
    Private SideBottomLength As Double
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    ''' <summary>
    ''' Front waist dart width, half of the hip-minus-0.75-minus-waist excess: FHip 10.5 and FWaist
    ''' 8 give (10.5 - 0.75 - 8) / 2 = 0.875.
    ''' </summary>
    Private FWDart As Double
    Private FHip As Double
    Private BHip As Double
    ''' <summary>
    ''' Scratch points reused by every routine; each drawing call reads their current values, so the
    ''' assignments must come right before the call that uses them.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private FChest As Double
    ''' <summary>
    ''' Hem allowance, set equal to udtSetting.SeamAll by most routines; BoxJacketLiningBack and
    ''' PanelJacketLiningUnderArmPanel reuse the value left by the routine before them.
    ''' </summary>
    Private HemAllowance As Double
    ''' <summary>
    ''' Body depth used for arm depth and label heights; most routines take two thirds of
    ''' udtMeas.Cf, and some adjust it further.
    ''' </summary>
    Private Depth As Double
    Private BChest As Double
    Private FWaist As Double
    Private FSideWaist As Point2d
    ''' <summary>
    ''' Scratch distance; before each LinePt rotation it is set to the pivot-to-point length so the
    ''' call receives that point's own distance from the pivot.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' Scratch points for dart markings, seam offsets and intersection lines, reused with different
    ''' meanings in each routine.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private FacingTopPt As Point2d
    Private FacingMidPt As Point2d
    Private FacingBotPt As Point2d
    Private Int1 As Point2d
    Private BustAdj As Double
    Private BWaist As Double
    Private dAngle As Double
    ''' <summary>
    ''' Front lining with a side bust dart plus a separate front facing, followed by the shared back
    ''' through JacketLiningBack; the facing edge runs from the shoulder to the dart-point height
    ''' and then straight down at X = -dFacingWidth to the hem.
    ''' </summary>
    Friend Sub JacketLiningFront()
        'draw lining front for jacket
        Try
            giFBodySide = 0
            giComponentFlag = 2
            ' The Get calls fill the paired front/back fields before any point is built;
            ' everything below reads these fields, so they must run first.
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcLiningSheathSideBustDart(FUDartPoint, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' The dart angle is computed with CalcAngle from FUDartPoint and the two dart legs
            ' just returned. The raise that follows lifts FArmDepth by twice BustAdj, so BustAdj =
            ' 0.25 moves it up 0.5 without touching the angle.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            'adjust front to side seam corner point for bust cup size
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            'calc front depth of body
            Depth = udtMeas.Cf / 3 * 2
            'set hem allowance for top and bottom hemlines
            HemAllowance = udtSetting.SeamAll
            'call to draw either facing with neckline dart or separate dart
            LiningNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj)
            ' Drawing starts on the facing layer. NeckPt and ShoulderPt are copied from the
            ' globals only after LiningNecklines has run; moving these copies above that call
            ' would read the globals as they stood before it.
            gActiveCAD.SetLayer((-1), Facing_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingFront)
            'get neckpt
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            'get shldpt
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'calc shlpt adj for shldr lth
            If udtSetting.ShoulderLength > 0 Then
                ' A positive shoulder-length setting first lifts the shoulder point 0.25; the
                ' Locate call below runs for any value, passing the negated setting as the
                ' distance along the shoulder.
                ShoulderPt.Y = ShoulderPt.Y + 0.25
            Else
                'no adjustment
            End If
            'get adjusted shldpt for shldlth adj
            Locate(ShoulderPt, NeckPt, (-udtSetting.ShoulderLength), ShoulderPt)
            'set lth of front shldr
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            'find upper armscye markng pts
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' ArmscyeTop sits halfway between shoulder and arm depth in Y, shifted by FChestLevel:
            ' shoulder Y 16 and arm depth Y 8 give 16 - (8 / 2) = 12.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            ' No dart is rotated in this style, so the lower armscye mark starts at the same point
            ' as the upper one.
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            'draw facing w/ neckline dart
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Select Case udtStyle.HemShape
                Case = FULL_CIRCLE
                    ' A full-circle hem gets a fixed facing width of 3 whatever the shoulder
                    ' length.
                    dFacingWidth = 3
                Case Else
                    'not full circle hem
                    'if room allow for standard facing width after dart is ironed
                    If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
                        ' The cap keeps the facing to half the shoulder less 0.25: a 5-unit
                        ' shoulder limits it to 2.25 even when FacingWidth is 3.
                        dFacingWidth = (gdFShLth / 2) - 0.25
                    Else
                        dFacingWidth = udtSetting.FacingWidth
                    End If
            End Select
            ' The facing edge is a polyline: from the shoulder point dFacingWidth out from the
            ' neck, to the dart-point height at X = -dFacingWidth, then straight down to
            ' FrontFinLength.
            Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y
            AddLineBP(FacingTopPt, FacingMidPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingMidPt, FacingBotPt)
            ' The same two edge segments are drawn again on the lining layer so that each piece
            ' carries the shared edge when the layers are seamed and moved apart.
            gActiveCAD.SetLayer((-1), Facing_SIDE_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingSideFront)
            'create front facing w/ dart
            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            ' Only the part of the shoulder beyond the facing belongs to the lining piece.
            AddLineBP(FacingTopPt, ShoulderPt)
            'draw front armhole of lining front
            DrawLiningFrontArmhole(NeckPt, ShoulderPt, FChest, Depth, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            'draw side dart on lining front
            TrueSideDartEnd(SideDartCenter, SideDartPt, SideTop, SideBottom)
            ' TrueSideDartEnd runs before the legs are drawn, and both legs start from SideDartPt.
            DrawDartLeg(SideDartPt, SideTop)
            DrawDartLeg(SideDartPt, SideBottom)
            'draw side seam of lining front
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            ' If there is 1 or 2 bust darts, draw them.
            If udtStyle.NumFTorsoDarts > 0 Then
                ' Waist darts are drawn only when the style asks for at least one front torso
                ' dart.
                SheathFrontLiningWaistDarts()
            End If

            'draw lining front hemline
            DrawLiningFrontSkirt(FacingBotPt, FSideWaist, FHip)

            'add seams to lining front
            If udtSetting.SeamAll > 0 Then
                ' Seam allowances are added per layer, after every outline on that layer is drawn,
                ' and only when SeamAll is positive.
                AddSeams(Facing_F_LAYER, colFacingFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_SIDE_F_LAYER, colFacingSideFront, True)
            End If
            'add text to lining front
            dpP0.X = -2
            ' Labels are placed one unit below the arm depth height: the facing label near centre
            ' front, the lining label 4 units in from the side.
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, Facing_F_LAYER)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, Facing_SIDE_F_LAYER)
            'separate facing to move out of the way
            dpP0.X = -3
            dpP0.Y = 0
            ' The lining layer is shifted by (-3, 0) after its seams and label exist, so they move
            ' with it.
            SeparatePieces(Facing_SIDE_F_LAYER, dpP0)
            'draw lining back
            JacketLiningBack()
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            ' JacketLiningBack runs inside this Try, so an exception there is also reported under
            ' this method's name.
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Princess-line variant: the side bust dart is swung into a shoulder dart around FUDartPoint,
    ''' splitting the front into a centre piece and a side piece, then JacketLiningBack draws the
    ''' back; unlike the other fronts it has no Try block.
    ''' </summary>
    Friend Sub JacketLiningShoulderPrincessFront()
        giComponentFlag = 2
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                          SideBackFinLength)

        BustCupAdjustment(BustAdj)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' Waist dart width from the front hip and waist halves; its halves become the two dart
        ' legs at Y = 0 below.
        FWDart = (FHip - 0.75 - FWaist) / 2
        ' This variant uses CalcSheathSideBustDart and takes FUDartPoint from GetFrontDartPoint,
        ' whereas JacketLiningFront gets the dart point from the lining dart routine.
        CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
        SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
        'adjust front to side seam corner point for bust cup size
        FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
        Depth = udtMeas.Cf / 3 * 2
        ' The two waist dart legs straddle the dart point's X by FWDart / 2 each, so a 0.875 dart
        ' puts them 0.4375 to each side.
        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
        WaistRightDart.Y = 0
        WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
        WaistLeftDart.Y = 0
        ' With no waist fullness the side waist X is pulled in line with the arm depth X so the
        ' side seam drops straight.
        If udtStyle.WaistFit = NO_FULLNESS Then
            FSideWaist.X = FArmDepth.X
        End If
        'call to draw either facing with neckline dart or separate dart
        LiningNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj)
        gActiveCAD.SetLayer((-1), Facing_F_LAYER)
        gActiveCAD.SetColor((-1), colFacingFront)
        'get neckpt
        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        'get shldpt
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y
        'calc shlpt adj for shldr lth
        If udtSetting.ShoulderLength > 0 Then
            ShoulderPt.Y = gdpFShldPt.Y + 0.25
        Else
        End If
        'get adjusted shldpt for shldlth adj
        Locate(ShoulderPt, NeckPt, (-udtSetting.ShoulderLength), ShoulderPt)
        'set lth of front shldr
        gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
        'find upper armscye markng pts
        UarmMid.X = ShoulderPt.X + 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
        LArmMid.X = FArmDepth.X + 0.25
        LArmMid.Y = FArmDepth.Y
        'find shldr pt and right dart pt
        LegLength = LINELENGTH(NeckPt, ShoulderPt)
        ' The shoulder dart sits half the shoulder length plus ShoulderDartPos from the neck: a
        ' 5-unit shoulder with a 0.5 offset places ShoulderRight 3 units along.
        LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
        Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
        LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
        ' Each armhole point is swung about FUDartPoint by SideDartAngle, with LegLength first set
        ' to that point's distance from the pivot; ArmscyeBottom receives the swung ArmscyeTop.
        LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
        LegLength = LINELENGTH(FUDartPoint, LArmMid)
        LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
        LegLength = LINELENGTH(FUDartPoint, FArmDepth)
        LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
        ' Copying back leaves ArmscyeTop and ArmscyeBottom equal, both at the swung position.
        ArmscyeTop.X = ArmscyeBottom.X
        ArmscyeTop.Y = ArmscyeBottom.Y
        'FIND LOCATION OF PT RIGHT DART
        LegLength = LINELENGTH(FUDartPoint, UarmMid)
        ' UarmMid and the shoulder point are swung the same way, so the whole armhole moves
        ' together with the closed side dart.
        LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
        'rotate from dartpt
        LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
        LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
        'rotate shldr angle
        LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
        ' ShoulderLeft is the swung copy of ShoulderRight, while ShoulderRight stays on the
        ' unswung shoulder; the gap between the two is the shoulder dart opening.
        LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
        'draw shldr dart up to shldr and down to sidewaist
        AddLineBP(NeckPt, ShoulderRight)
        ' On the facing layer these three lines outline the centre piece's dart edge: neck to
        ' shoulder dart, down to the dart point, on to the right waist dart leg.
        AddLineBP(ShoulderRight, FUDartPoint)
        AddLineBP(FUDartPoint, WaistRightDart)
        ' The notch direction point lies 0.25 to the right of the waist end of the dart leg.
        dpP1.X = WaistRightDart.X + 0.25
        dpP1.Y = WaistRightDart.Y
        DrawNotch(WaistRightDart, dpP1)
        'mark pt 1" from shldr pt
        Locate(FUDartPoint, ShoulderRight, 2, P0)
        ' Markings go 2 units from the dart point along each leg of the centre piece.
        Locate(FUDartPoint, WaistRightDart, 2, P1)
        FilledRectangleMarking(P0)
        FilledRectangleMarking(P1)
        'draw facing front
        gActiveCAD.SetLayer((-1), Facing_SIDE_F_LAYER)
        gActiveCAD.SetColor((-1), colFacingSideFront)
        ' The side piece begins at ShoulderLeft, so its shoulder runs only from the dart to the
        ' swung shoulder point.
        AddLineBP(ShoulderLeft, ShoulderPt)
        Select Case udtStyle.ArmholeType
            ' Armhole type 3 is drawn in one call; every other type draws the upper and lower
            ' armhole separately.
            Case Is = 3
                DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            Case Else
                DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
        End Select
        'draw front side waist dart
        'mark pt 1" from shlder pt
        Locate(FUDartPoint, ShoulderLeft, 2, P0)
        ' P0 and P1 are remeasured on the side piece's legs; P2 at 1.75 along the waist leg
        ' becomes the middle point of the arc that rounds the side piece between the two markings.
        Locate(FUDartPoint, WaistLeftDart, 2, P1)
        'center notch pt
        Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
        'mark waist dart markings
        FilledRectangleMarking(P0)
        FilledRectangleMarking(P1)
        AddLineBP(ShoulderLeft, P0)
        AddLineBP(WaistLeftDart, P1)
        ' This notch points 0.25 to the left, the mirror of the centre piece's notch.
        dpP1.X = WaistLeftDart.X - 0.25
        dpP1.Y = WaistLeftDart.Y
        DrawNotch(WaistLeftDart, dpP1)
        'draw arc for shldr and waist dart point
        AddArcBP(P0, P2, P1)
        'mark shldr and waist dart pt
        FilledRectangleMarking(P0)
        FilledRectangleMarking(P1)
        'draw side seam if diff from armhole
        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 3 Then
            'sttline from armhole to waist dart
            AddLineBP(FArmDepth, FSideWaist)
        ElseIf udtStyle.WaistFit = NO_FULLNESS Then
            'sttline to sidewaist no waist dart
            FSideWaist.X = FArmDepth.X
            ' With no waist fullness the side waist point collapses onto the arm depth point,
            ' which is what DrawSheathPrincessFrontSkirt then receives; no side seam line is drawn
            ' in this case.
            FSideWaist.Y = FArmDepth.Y
        Else
            'no changes for waist dart
        End If
        ' then draw the grain line
        dpP0.X = FArmDepth.X + 3
        ' The grainline runs vertically 3 units in from the arm depth, from arm depth height to 3
        ' beyond FrontFinLength.
        dpP0.Y = FArmDepth.Y
        dpP1.X = FArmDepth.X + 3
        dpP1.Y = FrontFinLength + 3
        DrawGrainline(dpP0, dpP1)
        'draw lining front waist darts
        SheathFrontLiningWaistDarts()
        'draw lining front hemline
        DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
        'add seams to lining front
        If udtSetting.SeamAll > 0 Then
            AddSeams(Facing_F_LAYER, colFacingFront, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(Facing_SIDE_F_LAYER, colFacingSideFront, True)
        End If
        'add text to lining front
        dpP0.X = ShoulderRight.X + 2
        ' The centre piece label goes 2 units past the shoulder dart and uses DrawStyleText, while
        ' the side label uses DrawText.
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Lining Front"
        DrawStyleText(dpP0, Facing_F_LAYER)
        dpP0.X = FArmDepth.X + 4
        dpP0.Y = FArmDepth.Y - 1
        gsPieceName = "Lining Side Front"
        DrawText(dpP0, Facing_SIDE_F_LAYER)
        'separate facing to move out of the way
        Select Case udtStyle.HemlineSweep
            ' Sweep 1 or 3 shifts the side piece by 4; sweep 2 adds HemFlare, so HemFlare 2 shifts
            ' it by 7. Any other sweep leaves dpP0 at the label position just set.
            Case 1, 3
                dpP0.X = -4
                dpP0.Y = 0
            Case 2
                dpP0.X = -(5 + udtSetting.HemFlare)
                dpP0.Y = 0
        End Select
        SeparatePieces(Facing_SIDE_F_LAYER, dpP0)
        'draw jacket lining back
        JacketLiningBack()
    End Sub
    ''' <summary>
    ''' Back lining plus back facing shared by JacketLiningFront, JacketLiningShoulderPrincessFront
    ''' and JacketLiningNoDartsFront. It reads the globals gdFShLth and gdFSideseamLength, so it
    ''' belongs after a front routine, and it has no Try of its own.
    ''' </summary>
    Friend Sub JacketLiningBack()
        'draw lining back for jacket
        giBBodySide = 0
        giComponentFlag = 2
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        'calc front depth of body
        Depth = udtMeas.Cf / 3 * 2
        ' The back is measured from centre back at X = -gdBodyWidth: with gdBodyWidth 20 and
        ' BChest 9.5 the arm depth lies at X = -10.5.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ' The side waist lies 0.75 inside the back hip width: BHip 10 gives X = -(20 - 9.25) =
        ' -10.75.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' CalcBackArmDepth works from the front side-seam length; BSideWaist is reset right after,
        ' so of the two points only BArmDepth keeps what the call leaves.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        If udtStyle.WaistFit = NO_FULLNESS Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = 0
        Else
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = 0
        End If
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ' ShoulderPt now holds the back shoulder, replacing the front value used by the front
        ' routine.
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        'draw back armhole r lining back
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        'draw back shldr darts
        CalcBackShoulderDarts()
        gActiveCAD.SetLayer((-1), Facing_SIDE_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingSideBack)
        ' Front dart styles 8, 9, 12 and 13 use exactly half the front shoulder length; others cap
        ' it as in the fronts. Both rules read gdFShLth, the front shoulder length, not the back
        ' one.
        Select Case udtStyle.FDarts
            Case 8, 9, 12, 13
                dFacingWidth = gdFShLth / 2
            Case Else
                'not full no dart facing
                'if room allow for standard facing width after dart is ironed
                If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
                    dFacingWidth = (gdFShLth / 2) - 0.25
                Else
                    dFacingWidth = udtSetting.FacingWidth
                End If
        End Select
        Locate(BNeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
        AddLineBP(BNeckPt, FacingTopPt)
        ' Back necklines 10 and 11 leave out BNeckDepth: Cb 16, FacingWidth 3 and BNeckDepth 1
        ' give a facing bottom at 13 instead of 12.
        Select Case udtStyle.BNeckline
            Case 10, 11
                FacingBotPt.X = -gdBodyWidth
                FacingBotPt.Y = udtMeas.Cb - udtSetting.FacingWidth
            Case Else
                FacingBotPt.X = -gdBodyWidth
                FacingBotPt.Y = udtMeas.Cb - udtSetting.FacingWidth - udtSetting.BNeckDepth
        End Select
        ' FacingMidPt lies 0.25 off centre back at the facing-bottom height and is the arc's
        ' middle point, so the facing's lower edge bows from FacingTopPt to centre back.
        FacingMidPt.X = FacingBotPt.X + 0.25
        FacingMidPt.Y = FacingBotPt.Y
        ' This arc is drawn on the facing-side layer and again on the lining layer below, giving
        ' both pieces the shared edge.
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        'draw back facing
        gActiveCAD.SetLayer((-1), Facing_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingBack)
        '  DRAW AND MARK EASE IN TO SHLDR
        LegLength = LINELENGTH(BNeckPt, FacingTopPt) + LINELENGTH(FacingTopPt, ShoulderPt)
        ' LegLength is the back shoulder measured through FacingTopPt; when it exceeds the front
        ' shoulder, the excess is marked from FacingTopPt with ease circles at both ends, so a
        ' 5.25 back against a 5 front marks 0.25.
        If LegLength > gdFShLth Then
            Locate(FacingTopPt, ShoulderPt, (LegLength - gdFShLth), dpP0)
            EaseCircleMarking(dpP0)
            EaseCircleMarking(FacingTopPt)
        Else
            'not longer
        End If
        AddLineBP(FacingTopPt, ShoulderPt)
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        'draw back armhole
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        'draw side seam if diff from armhole
        Select Case udtStyle.WaistFit
            ' No fullness collapses the side waist onto the arm depth and draws no side seam here;
            ' otherwise the side seam runs straight from arm depth to side waist.
            Case Is = NO_FULLNESS
                BSideWaist.X = BArmDepth.X
                BSideWaist.Y = BArmDepth.Y
            Case Else
                'sttline from armhole to waist dart
                AddLineBP(BArmDepth, BSideWaist)
                ' For dart shape 2 a circle is set gdFLowerSideLength from the side waist toward
                ' the arm depth, plus one at the arm depth, so the back side seam carries matching
                ' marks.
                If udtStyle.FDartShape = 2 Then
                    Locate(BSideWaist, BArmDepth, gdFLowerSideLength, SideBottom)
                    FilledCircleMarking(BArmDepth)
                    FilledCircleMarking(SideBottom)
                End If
        End Select

        ' If there is 1 or 2 bust darts, draw them.
        If udtStyle.NumBTorsoDarts > 0 Then
            ' Back waist darts are drawn only when the style has at least one back torso dart.
            SheathBackLiningWaistDarts()
        End If

        'draw facing end hemline
        DrawLiningBackSkirt(BSideWaist, BHip)
        'add seams to lining back
        If udtSetting.SeamAll > 0 Then
            AddSeams(Facing_B_LAYER, colFacingBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(Facing_SIDE_B_LAYER, colFacingSideBack, True)
        End If
        'add text to lining
        dpP0.X = -(gdBodyWidth - 1)
        ' The facing label sits 2 above the facing bottom near centre back, the lining label 2
        ' above body depth.
        dpP0.Y = FacingBotPt.Y + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, Facing_SIDE_B_LAYER)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Lining Back"
        DrawText(dpP0, Facing_B_LAYER)
        'separate facing to move out of the way
        GetSeparatePiecesBackOffset(dpP0)
        ' Both layers use the X of the computed back offset, but the facing layer gets Y = 3 while
        ' the lining keeps the returned Y.
        SeparatePieces(Facing_B_LAYER, dpP0)
        dpP0.Y = 3
        SeparatePieces(Facing_SIDE_B_LAYER, dpP0)
    End Sub
    ''' <summary>
    ''' Front lining without a bust dart: the arm depth comes from chest and hip widths and no side
    ''' dart is drawn, then JacketLiningBack draws the back.
    ''' </summary>
    Friend Sub JacketLiningNoDartsFront()
        'draw lining front for jacket no darts
        Dim LeftRight As Double
        LeftRight = 0
        Try
            giComponentFlag = 2
            gActiveCAD.SetLayer((-1), Facing_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)


            'calc front depth of body
            Depth = udtMeas.Cf / 3 * 2
            ' The Cf terms cancel: Depth ends as udtMeas.Cb / 2 - 0.625, so Cb 16 gives 8 - 0.625
            ' = 7.375 whatever Cf is.
            LeftRight = Depth + 1 - (udtMeas.Cb / 2)
            Depth = Depth - (LeftRight - 0.375)
            'find location of front armdepth pt
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' FArmDepth is placed Armdrop along the line from the chest corner at body depth
            ' toward the hip corner at the hem.
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            If udtStyle.WaistFit = NO_FULLNESS Then
                ' no fullness so draw straightline to armhole
                FSideWaist.X = FArmDepth.X
            Else
                ' Otherwise the side waist sits 0.75 inside the front hip width.
                FSideWaist.X = -(FHip - 0.75)
            End If

            ' The arm depth is raised 0.5 after being placed, and the front side-seam length is
            ' stored in gdFSideseamLength for the back routine's CalcBackArmDepth.
            FArmDepth.Y = FArmDepth.Y + 0.5
            FSideWaist.Y = 0
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            LiningNoDartNecklines(FrontFinLength, BackFinLength)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'calc shlpt adj for shldr lth
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Else
            End If
            'get adjusted shldpt for shldlth adj
            Locate(ShoulderPt, NeckPt, (-udtSetting.ShoulderLength), ShoulderPt)
            'set lth of front shldr
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            'find upper armscye markng pts
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            ' Without a dart the lower armhole mark sits 0.25 below the upper mark instead of at
            ' the arm depth.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            'draw facing w/ dart beside armscye
            Select Case udtStyle.HemShape
                Case = FULL_CIRCLE
                    dFacingWidth = 3
                Case Else
                    'not full no dart facing
                    'if room allow for standard facing width
                    If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
                        dFacingWidth = (gdFShLth / 2) - 0.25
                    Else
                        dFacingWidth = udtSetting.FacingWidth
                    End If
            End Select
            Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingMidPt.X = -dFacingWidth
            ' FUDartPoint is not set in this routine, so the facing bend takes its height from
            ' whichever routine last set the module field.
            FacingMidPt.Y = FUDartPoint.Y
            AddLineBP(FacingTopPt, FacingMidPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingMidPt, FacingBotPt)
            'create front facing w/ no dart
            gActiveCAD.SetLayer((-1), Facing_SIDE_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingSideFront)
            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            AddLineBP(FacingTopPt, ShoulderPt)
            'draw front armhole of lining front
            DrawLiningFrontArmhole(NeckPt, ShoulderPt, FChest, Depth, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            ' Sweep 1 draws a straight side seam; sweep 2 with no fullness collapses the side
            ' waist onto the arm depth; other sweeps draw no side seam here.
            Select Case udtStyle.HemlineSweep
                Case 1     ' Straight
                    'draw side seam of lining front
                    AddLineBP(FArmDepth, FSideWaist)
                Case 2
                    If udtStyle.WaistFit = NO_FULLNESS Then
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = FArmDepth.Y
                    End If
            End Select
            ' If there is 1 or 2 bust darts, draw them.
            If udtStyle.NumFTorsoDarts > 0 Then
                ' This style calls SheathFrontWaistDarts rather than the lining variant used by
                ' JacketLiningFront.
                SheathFrontWaistDarts()
            End If
            'draw lining front hemline
            DrawLiningFrontSkirt(FacingBotPt, FSideWaist, FHip)
            'add seams to lining front
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_F_LAYER, colFacingFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_SIDE_F_LAYER, colFacingSideFront, True)
            End If

            'add text to lining front
            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, Facing_F_LAYER)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, Facing_SIDE_F_LAYER)
            'separate facing to move out of the way
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(Facing_SIDE_F_LAYER, dpP0)
            'draw lining back
            JacketLiningBack()

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Front lining for a gathered jacket: the side seam is swung out from the dart point to add
    ''' hem flare, and the side seam length is stored for JacketLiningGathersBack, which draws the
    ''' back.
    ''' </summary>
    Friend Sub JacketLiningGathersFront()
        'draw lining front for jacket
        Try
            giComponentFlag = 2
            gActiveCAD.SetLayer((-1), Facing_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' FUDartPoint comes from GetFrontDartPoint and the side dart from
            ' CalcSheathSideBustDart; the angle is measured before the arm depth is raised by
            ' twice BustAdj.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            'calc front depth of body
            Depth = udtMeas.Cf / 3 * 2
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            'set hem allowance for top and bottom hemlines
            HemAllowance = udtSetting.SeamAll
            'call to draw either facing with neckline dart or separate dart
            LiningNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj)
            'get neckpt
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            'get shldpt
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'calc shlpt adj for shldr lth
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Else
            End If
            'get adjusted shldpt for shldlth adj
            Locate(ShoulderPt, NeckPt, (-udtSetting.ShoulderLength), ShoulderPt)
            'set lth of front shldr
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            'find upper armscye markng pts
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y

            'draw facing w/ neckline dart
            If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
                ' Here the facing width is just the capped value, with no full-circle case.
                dFacingWidth = (gdFShLth / 2) - 0.25
            Else
                dFacingWidth = udtSetting.FacingWidth
            End If
            Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y
            AddLineBP(FacingTopPt, FacingMidPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingMidPt, FacingBotPt)

            ' The facing gets its own hem across to centre front at the facing-bottom height.
            dpP0.X = 0
            dpP0.Y = FacingBotPt.Y
            DrawHemline(FacingBotPt, dpP0)
            ' Facing hem seam: one line across, offset HemAllowance from the hem, from centre
            ' front to SeamAll beyond the facing edge, and one short line closing that corner.
            If udtSetting.SeamAll > 0 Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength - HemAllowance
                dpP1.X = FacingBotPt.X - udtSetting.SeamAll
                dpP1.Y = FacingBotPt.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = FacingBotPt.X - udtSetting.SeamAll
                dpP0.Y = FrontFinLength
                dpP1.X = FacingBotPt.X - udtSetting.SeamAll
                dpP1.Y = FacingBotPt.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
            gActiveCAD.SetLayer((-1), Facing_SIDE_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingSideFront)
            'create front facing w/ dart
            AddLineBP(FacingTopPt, ShoulderPt)
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y
            AddLineBP(FacingTopPt, FacingMidPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingMidPt, FacingBotPt)
            'draw front armhole of lining front
            DrawLiningFrontArmhole(NeckPt, ShoulderPt, FChest, Depth, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            'draw lining front hemline
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf
            ' The flare angle is built from 1.3 times HemFlare against a line of length udtMeas.Cf
            ' from the origin; HemFlare 2 passes 2.6 to INCHtoRAD.
            dAngle = INCHtoRAD(dpP0, dpP1, (udtSetting.HemFlare * 1.3))
            dpP1.X = FArmDepth.X
            dpP1.Y = 0
            LegLength = LINELENGTH(dpP1, FUDartPoint)
            ' P0 is the waist-level side point swung about the dart point by the negated side dart
            ' angle; its distance from the arm depth is the unflared side seam length.
            LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, P0)
            gdFSideseamLength = LINELENGTH(FArmDepth, P0)
            ' FSideWaist is the same waist point swung by the flare angle instead, setting the
            ' direction of the flared side seam.
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, FSideWaist)
            ' The side hem is placed along the flared direction at the unflared seam length less
            ' FrontFinLength, and the stored length is then remeasured so JacketLiningGathersBack
            ' can match its back side seam to it.
            Locate(FArmDepth, FSideWaist, (gdFSideseamLength - FrontFinLength), FSideHem)
            AddLineBP(FArmDepth, FSideHem)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
            dpP0.X = FacingBotPt.X
            dpP0.Y = FrontFinLength - udtSetting.CfExtension
            dpP1.X = FacingBotPt.X - 0.25
            dpP1.Y = FrontFinLength - udtSetting.CfExtension
            ' The hem curves from the facing edge, lowered by CfExtension, through a point 0.25
            ' outward, to the flared side hem.
            DrawHemlineCurve(dpP0, dpP1, FSideHem)
            If udtSetting.SeamAll > 0 Then
                Locate(FArmDepth, FSideHem, udtSetting.SeamAll, P0)
                Locate(FSideHem, FArmDepth, udtSetting.SeamAll, P1)
                ' FArmDepth and FSideHem are overwritten here with points moved SeamAll off the
                ' seam, so the labels below are placed from the moved arm depth.
                LinePt(FArmDepth, P0, udtSetting.SeamAll, -gdRAngle, FArmDepth)
                LinePt(FSideHem, P1, udtSetting.SeamAll, gdRAngle, FSideHem)
                ' P0 is located with a negative HemAllowance from FSideHem relative to FArmDepth
                ' and ends both the short side hem seam and the curved hem seam.
                Locate(FSideHem, FArmDepth, -HemAllowance, P0)
                DrawHemlineSeam(FSideHem, P0)
                dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                ' The hem seam curve follows the hem curve offset by HemAllowance, with its start
                ' moved SeamAll inward from the facing edge.
                dpP0.Y = FrontFinLength - HemAllowance - udtSetting.CfExtension
                dpP1.X = FacingBotPt.X - 0.25
                dpP1.Y = FrontFinLength - HemAllowance - udtSetting.CfExtension
                DrawHemlineSeamCurve(dpP0, dpP1, P0)
                dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                dpP0.Y = FrontFinLength - udtSetting.CfExtension
                dpP1.X = FacingBotPt.X + udtSetting.SeamAll
                dpP1.Y = FrontFinLength - HemAllowance - udtSetting.CfExtension
                DrawHemlineSeam(dpP0, dpP1)
            End If
            'add seams to lining front
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_F_LAYER, colFacingFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_SIDE_F_LAYER, colFacingSideFront, True)
            End If
            'add text to lining front
            dpP0.X = FacingMidPt.X
            ' Both labels sit at body depth, the facing label on the facing's middle X.
            dpP0.Y = Depth
            gsPieceName = "Facing Front"
            DrawText(dpP0, Facing_F_LAYER)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = Depth
            gsPieceName = "Lining Front"
            DrawText(dpP0, Facing_SIDE_F_LAYER)
            'separate facing to move out of the way
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(Facing_SIDE_F_LAYER, dpP0)
            'draw jacket lining back
            JacketLiningGathersBack()

        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back lining and facing for the gathered jacket; it reads gdFSideseamLength and gdFShLth as
    ''' JacketLiningGathersFront leaves them, so it must follow that routine, and it has no Try of
    ''' its own.
    ''' </summary>
    Friend Sub JacketLiningGathersBack()
        'draw lining back for jacket
        giComponentFlag = 2
        gActiveCAD.SetLayer((-1), Facing_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingBack)
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        'calc front depth of body
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Here the back arm depth drops by Armdrop below body depth.
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        'set hem allowance for top and bottom hemlines
        HemAllowance = udtSetting.SeamAll
        'calc back side hem length difference
        dAngle = INCHtoRAD(BArmDepth, BSideWaist, 4.0)
        LegLength = LINELENGTH(BArmDepth, BSideWaist)
        ' The side waist is swung about the back arm depth by an angle built from 4.0 units over
        ' the arm-depth-to-waist line, flaring the back side seam.
        LinePt(BArmDepth, BSideWaist, LegLength, dAngle, BSideWaist)
        ' The arm depth is then moved 1.5 along the new seam line, and the side hem is placed at
        ' the front side-seam length from it so front and back side seams match.
        Locate(BArmDepth, BSideWaist, 1.5, BArmDepth)
        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideHem)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf
        dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        'draw back armhole r lining back
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        gActiveCAD.SetLayer((-1), Facing_SIDE_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingSideBack)
        'if room allow for standard facing width after dart is ironed
        If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
            dFacingWidth = (gdFShLth / 2) - 0.25
        Else
            dFacingWidth = udtSetting.FacingWidth
        End If
        Locate(BNeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
        AddLineBP(BNeckPt, FacingTopPt)
        FacingBotPt.X = -gdBodyWidth
        ' The back facing bottom includes BNeckDepth for every neckline here, unlike
        ' JacketLiningBack.
        FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
        FacingMidPt.X = FacingBotPt.X + 0.25
        FacingMidPt.Y = FacingBotPt.Y
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        'draw back facing
        gActiveCAD.SetLayer((-1), Facing_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingBack)
        ' Same shoulder ease check as JacketLiningBack: back shoulder through FacingTopPt against
        ' the front shoulder gdFShLth.
        LegLength = LINELENGTH(BNeckPt, FacingTopPt) + LINELENGTH(FacingTopPt, ShoulderPt)
        If LegLength > gdFShLth Then
            '  DRAW AND MARK EASE IN TO SHLDR
            Locate(FacingTopPt, ShoulderPt, (LegLength - gdFShLth), dpP0)
            EaseCircleMarking(dpP0)
            EaseCircleMarking(FacingTopPt)
        Else
        End If
        AddLineBP(FacingTopPt, ShoulderPt)
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        'draw back armhole
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        AddLineBP(BArmDepth, BSideHem)
        dpP0.X = -gdBodyWidth
        ' The back hem curve starts at centre back at FrontFinLength less CbExtension, so the back
        ' hem height follows the front fin length.
        dpP0.Y = FrontFinLength - udtSetting.CbExtension
        dpP1.X = -gdBodyWidth + 0.25
        dpP1.Y = FrontFinLength - udtSetting.CbExtension
        DrawHemlineCurve(dpP0, dpP1, BSideHem)
        ' The stored back hem length is the curve's arc length plus gdBHemlineExt.
        gdBHemline = LENGTHOFARC(dpP0, dpP1, BSideHem) + gdBHemlineExt
        If udtSetting.SeamAll > 0 Then
            Locate(BArmDepth, BSideHem, udtSetting.SeamAll, P0)
            Locate(BSideHem, BArmDepth, udtSetting.SeamAll, P1)
            ' The seam-end points are moved with gdRAngle of the opposite sign to the front,
            ' mirroring the front's side seam.
            LinePt(BArmDepth, P0, udtSetting.SeamAll, gdRAngle, BArmDepth)
            LinePt(BSideHem, P1, udtSetting.SeamAll, -gdRAngle, BSideHem)
            Locate(BSideHem, BArmDepth, -HemAllowance, P0)
            DrawHemlineSeam(BSideHem, P0)
            dpP0.X = -gdBodyWidth
            dpP0.Y = FrontFinLength - HemAllowance - udtSetting.CbExtension
            dpP1.X = -gdBodyWidth + 0.25
            dpP1.Y = FrontFinLength - HemAllowance - udtSetting.CbExtension
            DrawHemlineSeamCurve(dpP0, dpP1, P0)
        End If
        'add seams to lining back
        If udtSetting.SeamAll > 0 Then
            AddSeams(Facing_B_LAYER, colFacingBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(Facing_SIDE_B_LAYER, colFacingSideBack, True)
        End If
        'add text to lining
        dpP0.X = -(gdBodyWidth - 0.5)
        dpP0.Y = FacingBotPt.Y + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, Facing_SIDE_B_LAYER)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth
        gsPieceName = "Lining Back"
        DrawText(dpP0, Facing_B_LAYER)
        'separate facing to move out of the way
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(Facing_B_LAYER, dpP0)
        dpP0.Y = 3
        SeparatePieces(Facing_SIDE_B_LAYER, dpP0)
    End Sub
    ''' <summary>
    ''' Capelet lining: front facing and lining, then back facing and lining, all in this routine;
    ''' the hem sits at body depth, so the pieces end at arm depth height.
    ''' </summary>
    Friend Sub CapeletLining()
        'draw lining front for capelet
        Try
            gActiveCAD.SetLayer((-1), Facing_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingFront)
            Depth = (udtMeas.Cf / 3 * 2) - 2
            ' Capelet widths come straight from the chest: ChestCir 36 with ChestEase 4 gives
            ' FChest = 40 / 4 + 0.5 = 10.5, and HipMeas below is 1.25 times that, 13.125.
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 0.5

            Dim HipMeas As Double = FChest + (FChest / 4)
            'find location of front armdepth pt
            FrontFinLength = Depth
            ' FrontFinLength equals the body depth, so the hem and the arm depth point share one
            ' height.
            FArmDepth.X = -HipMeas
            FArmDepth.Y = Depth
            'set hem allowance for top and bottom hemlines
            HemAllowance = udtSetting.SeamAll
            ' The front length is passed for both the front and back lengths.
            LiningNoDartNecklines(FrontFinLength, FrontFinLength)

            gActiveCAD.SetLayer((-1), Facing_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            FArmDepth.X = -HipMeas
            FArmDepth.Y = Depth
            dFacingWidth = udtSetting.FacingWidth
            dpP1.X = -(HipMeas - 0.25)
            dpP1.Y = Depth + 1
            ' FacingTopPt comes from LocatePtArc at the facing width, given the neck point, a
            ' point 0.25 inside and 1 above the arm depth, and the arm depth point itself.
            LocatePtArc(NeckPt, dpP1, FArmDepth, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingTopPt, FacingBotPt)
            FCenterHem.X = 0
            FCenterHem.Y = FrontFinLength
            DrawHemline(FCenterHem, FacingBotPt)

            gActiveCAD.SetLayer((-1), Facing_SIDE_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingSideFront)
            'create front facing w/ dart
            AddLineBP(FacingTopPt, FacingBotPt)
            dpP1.X = -(HipMeas - 0.25)
            dpP1.Y = Depth + 1
            ' P0 is found the same way at the facing width plus 0.25 and becomes the middle point
            ' of the lining's arc from FacingTopPt to the arm depth.
            LocatePtArc(NeckPt, dpP1, FArmDepth, dFacingWidth + 0.25, P0)
            AddArcBP(FacingTopPt, P0, FArmDepth)

            ' The lining hem runs from the arm depth point to the facing bottom, both at body
            ' depth height.
            DrawHemline(FArmDepth, FacingBotPt)
            If udtSetting.SeamAll > 0 Then
                DrawLiningStraightFrontHemline(FacingBotPt, FArmDepth)
            End If
            'add seams to lining front
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_F_LAYER, colFacingFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_SIDE_F_LAYER, colFacingSideFront, True)
            End If
            'add text to lining front
            dpP0.X = -2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Facing Front"
            DrawText(dpP0, Facing_F_LAYER)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Lining Front"
            DrawText(dpP0, Facing_SIDE_F_LAYER)
            'separate facing to move out of the way
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(Facing_SIDE_F_LAYER, dpP0)
            'draw capelt lining back
            gActiveCAD.SetLayer((-1), Facing_SIDE_B_LAYER)
            gActiveCAD.SetColor((-1), colFacingSideBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ' The back arm depth mirrors the front width from centre back: gdBodyWidth 20 and
            ' HipMeas 13.125 give X = -(20 - 12.625) = -7.375.
            BArmDepth.X = -(gdBodyWidth - (HipMeas - 0.5))
            BArmDepth.Y = Depth
            dpP1.X = -(gdBodyWidth - (HipMeas - 0.75))
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, BArmDepth, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingBotPt.X = -gdBodyWidth
            FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
            FacingMidPt.X = FacingBotPt.X + 0.25
            FacingMidPt.Y = FacingBotPt.Y
            AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
            gActiveCAD.SetLayer((-1), Facing_B_LAYER)
            gActiveCAD.SetColor((-1), colFacingBack)

            ' The back lining arc uses the same facing-width-plus-0.25 middle point as the front.
            dpP1.X = -(gdBodyWidth - (HipMeas - 0.75))
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, BArmDepth, (dFacingWidth + 0.25), P0)
            AddArcBP(FacingTopPt, P0, BArmDepth)
            AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
            BCenterHem.X = -gdBodyWidth
            BCenterHem.Y = FrontFinLength
            ' The back hem runs from the arm depth to centre back; both lie at body depth because
            ' FrontFinLength equals Depth.
            DrawHemline(BArmDepth, BCenterHem)
            If udtSetting.SeamAll > 0 Then
                DrawStraightBackHemline(BArmDepth)
            End If
            'add seams to lining Back
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_B_LAYER, colFacingBack, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_SIDE_B_LAYER, colFacingSideBack, True)
            End If
            'add text to lining Back
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = FacingBotPt.Y + 1
            gsPieceName = "Facing Back"
            DrawText(dpP0, Facing_SIDE_B_LAYER)
            dpP0.X = -(gdBodyWidth - 2)
            ' The back lining label is placed 3 above FrontFinLength.
            dpP0.Y = FrontFinLength + 3
            gsPieceName = "Lining Back"
            DrawText(dpP0, Facing_B_LAYER)
            'separate facing to move out of the way
            GetSeparatePiecesBackOffset(dpP0)
            SeparatePieces(Facing_B_LAYER, dpP0)
            dpP0.Y = 3
            SeparatePieces(Facing_SIDE_B_LAYER, dpP0)
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Straight (box) jacket: front facing and front lining with a vertical side seam and a hem
    ''' shaped by extension, tummy adjustment, rounded hem or wrap closure, then
    ''' BoxJacketLiningBack.
    ''' </summary>
    Friend Sub BoxJacketLiningFront()
        'draw lining front for straight jacket
        Try
            gActiveCAD.SetLayer((-1), Facing_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingFront)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetExtensions(FExtension, BExtension)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            'set hem allowance for top and bottom hemlines
            HemAllowance = udtSetting.SeamAll
            ' The hem lies FinLength below the waist line at Y = 0.
            FrontFinLength = -udtSetting.FinLength
            'calc front depth of body
            Depth = (udtMeas.Cf / 3 * 2)
            ' As in the no-dart front, Cf cancels and Depth becomes udtMeas.Cb / 2 - 0.625.
            Depth = Depth - (Depth + 1 - (udtMeas.Cb / 2) - 0.375)
            'find location of front armdepth pt
            FArmDepth.X = -FChest
            ' The arm depth is Armdrop below that depth, raised 0.5.
            FArmDepth.Y = (Depth - udtSetting.Armdrop) + 0.5
            LiningNoDartNecklines(FrontFinLength, FrontFinLength)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'calc shlpt adj for shldr lth
            If udtSetting.ShoulderLength > 0 Then
                'find new shldr before facing is located sloppers
                Locate(ShoulderPt, NeckPt, (-udtSetting.ShoulderLength), ShoulderPt)
                ' Here the shoulder is moved along first and then raised by half the setting, so
                ' ShoulderLength 0.5 lifts it by 0.25 after the move.
                ShoulderPt.Y = ShoulderPt.Y + (udtSetting.ShoulderLength / 2)
            Else
            End If
            'set lth of front shldr
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
                dFacingWidth = (gdFShLth / 2) - 0.25
            Else
                dFacingWidth = udtSetting.FacingWidth
            End If
            Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y
            AddLineBP(FacingTopPt, FacingMidPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingMidPt, FacingBotPt)
            ' A centre-front extension or a tummy adjustment turns the facing hem into an arc from
            ' the lowered centre front through a point 0.25 in to the facing bottom.
            If udtSetting.CfExtension <> 0 Or udtSetting.TummyAdj > 0 Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength - udtSetting.CfExtension
                dpP1.X = -0.25
                dpP1.Y = FrontFinLength - udtSetting.CfExtension
                AddArcBP(dpP0, dpP1, FacingBotPt)
            Else
                ' The rounded test reads the style's text value, while the later lining seam test
                ' reads the numeric HemShape.
                If udtStyleText.HemShape = "Rounded" Then
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    AddLineBP(dpP0, FacingBotPt)
                Else
                    Select Case udtStyle.UClosure
                        ' A centre-front wrap draws two straight lines meeting at (-BustPoint,
                        ' FrontFinLength - FrontHemDepth): one from (FExtension, 0), one from the
                        ' facing bottom.
                        Case Is = UCLOSURE_CF_WRAP
                            dpP0.X = FExtension
                            dpP0.Y = 0
                            dpP1.X = -udtMeas.BustPoint
                            dpP1.Y = FrontFinLength - udtSetting.FrontHemDepth
                            AddLineBP(dpP0, dpP1)
                            AddLineBP(FacingBotPt, dpP1)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = FrontFinLength
                            DrawHemline(dpP0, FacingBotPt)
                    End Select
                End If
            End If
            If udtSetting.SeamAll > 0 Then
                ' Hem seam lines on the facing are skipped for a rounded hem.
                If udtStyleText.HemShape <> "Rounded" Then
                    dpP0.X = FacingBotPt.X - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - HemAllowance
                    dpP1.X = 0
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FacingBotPt.X - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FacingBotPt.X - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
            End If
            gActiveCAD.SetLayer((-1), Facing_SIDE_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingSideFront)
            ' The facing edge is repeated on the lining layer.
            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            AddLineBP(FacingTopPt, ShoulderPt)
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            'draw armhole on bodice
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop, LArmMid)
            ' The box side seam drops vertically from the arm depth to the hem.
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FrontFinLength
            AddLineBP(FArmDepth, FSideWaist)
            If udtSetting.CfExtension <> 0 Or udtSetting.TummyAdj > 0 Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength - udtSetting.CfExtension
                dpP1.X = -0.25
                dpP1.Y = FrontFinLength - udtSetting.CfExtension
                AddArcBP(dpP0, dpP1, FSideWaist)
            Else
                If udtStyleText.HemShape = "Rounded" Then
                    ' A rounded hem is a straight line from X = -3 to the side hem corner.
                    dpP0.X = -3
                    dpP0.Y = FrontFinLength
                    AddLineBP(dpP0, FSideWaist)
                Else
                    Select Case udtStyle.UClosure
                        Case Is = UCLOSURE_CF_WRAP
                            dpP0.X = FExtension
                            dpP0.Y = 0
                            dpP1.X = -udtMeas.BustPoint
                            dpP1.Y = FrontFinLength - udtSetting.FrontHemDepth
                            AddLineBP(dpP0, dpP1)
                            AddLineBP(FSideWaist, dpP1)
                        Case Else
                            DrawHemline(FacingBotPt, FSideWaist)
                    End Select
                End If
            End If
            If udtSetting.SeamAll > 0 Then
                ' The lining gets three hem seam lines: one across and a short closing line at
                ' each end, SeamAll inside the side and the facing edge.
                If udtStyle.HemShape <> FULL_CIRCLE Then
                    dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - HemAllowance
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FSideWaist.X - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FacingBotPt.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
            End If
            ' The facing label sits 0.5 in from the facing's middle X, 2 above body depth.
            dpP0.X = FacingMidPt.X + 0.5
            dpP0.Y = Depth + 2
            gsPieceName = "Facing Front"
            DrawText(dpP0, Facing_F_LAYER)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, Facing_SIDE_F_LAYER)
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_F_LAYER, colFacingFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_SIDE_F_LAYER, colFacingSideFront, True)
            End If
            'separate facing to move out of the way
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(Facing_SIDE_F_LAYER, dpP0)
            BoxJacketLiningBack()
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back for the box jacket: it reads HemAllowance and gdFShLth left by BoxJacketLiningFront and
    ''' draws the back facing and one back lining piece with a straight side seam.
    ''' </summary>
    Friend Sub BoxJacketLiningBack()
        'draw back for straight jacket
        BackFinLength = -udtSetting.FinLength
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        'calc front depth of body
        Depth = udtMeas.Cf / 3 * 2
        ' Same Cb-only depth as the front: Cb / 2 - 0.625.
        Depth = Depth - (Depth + 1 - (udtMeas.Cb / 2) - 0.375)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        'draw back armhole r lining back
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Matching the front, the arm depth lies Armdrop below depth, raised 0.5.
        BArmDepth.Y = (Depth - udtSetting.Armdrop) + 0.5
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        gActiveCAD.SetLayer((-1), Facing_SIDE_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingSideBack)

        If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
            dFacingWidth = (gdFShLth / 2) - 0.25
        Else
            dFacingWidth = udtSetting.FacingWidth
        End If
        Locate(BNeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
        AddLineBP(BNeckPt, FacingTopPt)
        FacingBotPt.X = -gdBodyWidth
        FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
        FacingMidPt.X = FacingBotPt.X + 0.25
        FacingMidPt.Y = FacingBotPt.Y
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        gActiveCAD.SetLayer((-1), Facing_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingBack)
        AddLineBP(FacingTopPt, ShoulderPt)
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        'draw back armhole
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        ' The side seam runs straight down from the arm depth to the hem at BackFinLength.
        dpP1.X = BArmDepth.X
        dpP1.Y = BackFinLength
        AddLineBP(BArmDepth, dpP1)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = BArmDepth.X
        dpP1.Y = BackFinLength
        DrawHemline(dpP0, dpP1)
        ' A kick pleat is added when the style asks for one.
        If udtStyle.BKickPleat = True Then
            DrawBackKickPleat(BackFinLength)
        End If
        ' Seams for both layers are added inside this SeamAll test together with the hem seam
        ' lines.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = BackFinLength - HemAllowance
            dpP1.X = BArmDepth.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = BArmDepth.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength
            dpP1.X = BArmDepth.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            AddSeams(Facing_B_LAYER, colFacingBack, True)
            AddSeams(Facing_SIDE_B_LAYER, colFacingSideBack, True)
        End If
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, Facing_B_LAYER)
        ' The back is moved left by BHip and the facing by the same X with Y = 3.
        dpP0.X = -BHip
        dpP0.Y = 0
        SeparatePieces(Facing_B_LAYER, dpP0)
        dpP0.Y = 3
        SeparatePieces(Facing_SIDE_B_LAYER, dpP0)
    End Sub
    ''' <summary>
    ''' Full cape lining: front facing and flared front lining, then back facing and flared back
    ''' lining, in one routine.
    ''' </summary>
    Friend Sub CapeLining()
        'draw lining front
        Dim HipMeas As Double = 0
        Try
            gActiveCAD.SetLayer((-1), Facing_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingFront)
            ' Unlike the capelet, the cape hem sits FinLength below the waist line.
            FrontFinLength = -udtSetting.FinLength
            Depth = (udtMeas.Cf / 3 * 2) - 2
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 0.5
            HipMeas = FChest + (FChest / 4)
            FArmDepth.X = -HipMeas
            FArmDepth.Y = Depth
            'set hem allowance for top and bottom hemlines
            HemAllowance = udtSetting.SeamAll
            LiningNoDartNecklines(FrontFinLength, FrontFinLength)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            gActiveCAD.SetLayer((-1), Facing_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingFront)
            dFacingWidth = udtSetting.FacingWidth
            dpP1.X = -(HipMeas - 0.25)
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, FArmDepth, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingMidPt.X = -dFacingWidth
            ' FUDartPoint is not set in this routine; the facing bend height comes from the module
            ' field as last set.
            FacingMidPt.Y = FUDartPoint.Y
            AddLineBP(FacingTopPt, FacingMidPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingMidPt, FacingBotPt)
            FCenterHem.X = 0
            FCenterHem.Y = FrontFinLength
            DrawHemline(FCenterHem, FacingBotPt)

            gActiveCAD.SetLayer((-1), Facing_SIDE_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingSideFront)
            'create front facing w/ dart
            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            dpP1.X = -(HipMeas - 0.25)
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, FArmDepth, dFacingWidth + 0.25, P0)
            AddArcBP(FacingTopPt, P0, FArmDepth)
            dpP1.X = -(HipMeas + 3)
            dpP1.Y = FrontFinLength
            ' The side hem starts 3 beyond the hip width at hem level and is pulled 0.5 toward the
            ' arm depth; with HipMeas 13.125 that start is X = -16.125.
            Locate(dpP1, FArmDepth, 0.5, FSideHem)
            AddLineBP(FArmDepth, FSideHem)
            dpP0.X = -(HipMeas - 4)
            dpP0.Y = 4.5
            dpP1.X = -(HipMeas - 4)
            dpP1.Y = -3
            DrawMarkings(dpP0, dpP1)

            dpP1.X = FacingBotPt.X - 0.25
            dpP1.Y = FrontFinLength
            ' The front hem curves from the side hem through a point 0.25 past the facing edge to
            ' the facing bottom.
            DrawHemlineCurve(FSideHem, dpP1, FacingBotPt)
            If udtSetting.SeamAll > 0 Then
                DrawLiningFlaredFrontHemline(FacingBotPt, FArmDepth, FSideHem, FrontFinLength)
            End If
            'add seams to lining front
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_F_LAYER, colFacingFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_SIDE_F_LAYER, colFacingSideFront, True)
            End If
            'add text to lining
            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, Facing_F_LAYER)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, Facing_SIDE_F_LAYER)
            'separate facing to move out of the way
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(Facing_SIDE_F_LAYER, dpP0)
            'draw Capelt Lining back
            gActiveCAD.SetLayer((-1), Facing_SIDE_B_LAYER)
            gActiveCAD.SetColor((-1), colFacingSideBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            BArmDepth.X = -(gdBodyWidth - (HipMeas - 0.5))
            BArmDepth.Y = Depth
            dpP1.X = -(gdBodyWidth - (HipMeas - 0.75))
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, BArmDepth, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingBotPt.X = -gdBodyWidth
            FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
            FacingMidPt.X = FacingBotPt.X + 0.25
            FacingMidPt.Y = FacingBotPt.Y
            AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
            gActiveCAD.SetLayer((-1), Facing_B_LAYER)
            gActiveCAD.SetColor((-1), colFacingBack)

            dpP1.X = -(gdBodyWidth - (HipMeas - 0.75))
            dpP1.Y = Depth + 1
            LocatePtArc(NeckPt, dpP1, BArmDepth, (dFacingWidth + 0.25), P0)
            AddArcBP(FacingTopPt, P0, BArmDepth)
            AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
            dpP1.X = -(gdBodyWidth - (HipMeas + 3))
            dpP1.Y = FrontFinLength
            ' The back side hem is set 3 beyond the back width and pulled 0.5 toward the back arm
            ' depth, mirroring the front.
            Locate(dpP1, BArmDepth, 0.5, BSideHem)
            AddLineBP(BArmDepth, BSideHem)
            BCenterHem.X = -gdBodyWidth
            BCenterHem.Y = FrontFinLength
            dpP1.X = -(gdBodyWidth - 3)
            dpP1.Y = FrontFinLength
            ' The back hem curves from the side hem through a point 3 off centre back to centre
            ' back.
            DrawHemlineCurve(BSideHem, dpP1, BCenterHem)
            If udtStyle.BKickPleat = True Then
                DrawBackKickPleat(FrontFinLength)
            End If

            'add seams to lining back
            If udtSetting.SeamAll > 0 Then
                ' The flared back hem seam and both layers' seams are added only when SeamAll is
                ' positive.
                DrawFlaredBackHemline(BArmDepth, BSideHem, BCenterHem)
                AddSeams(Facing_B_LAYER, colFacingBack, True)
                AddSeams(Facing_SIDE_B_LAYER, colFacingSideBack, True)
            End If
            'add text to lining
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = FacingBotPt.Y + 1
            gsPieceName = "Facing Back"
            DrawText(dpP0, Facing_SIDE_B_LAYER)
            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = Depth
            gsPieceName = "Lining Back"
            DrawText(dpP0, Facing_B_LAYER)
            'separate facing to move out of the way
            GetSeparatePiecesBackOffset(dpP0)
            SeparatePieces(Facing_B_LAYER, dpP0)
            ' The facing is placed 3 further left than the lining, with Y = 4.
            dpP0.X = dpP0.X - 3
            dpP0.Y = 4
            SeparatePieces(Facing_SIDE_B_LAYER, dpP0)
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Panel jacket front with no bust dart: front facing and a front lining whose side edge curves
    ''' from the upper armhole down to the hem, then PanelJacketLiningBack and the underarm panel.
    ''' </summary>
    Friend Sub PanelJacketLiningFront()
        'draw lining for panel jacket does not have bust darts
        Try
            giComponentFlag = 2
            gActiveCAD.SetLayer((-1), Facing_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingFront)
            ' Cf 15 and Cb 16 give Depth = 15 - 5.333 - 1.75 = 7.917.
            Depth = (udtMeas.Cf) - (udtMeas.Cb / 3) - 1.75
            ' The quarter width is taken from whichever eased circumference is larger: HipCir 40 +
            ' 4 against ChestCir 38 + 4 gives 44 / 4 = 11.
            If (udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase) Then
                FChest = (udtMeas.HipCir + udtSetting.HipEase) / 4
            Else
                FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            End If
            'find location of front armdepth pt
            FArmDepth.X = -FChest
            ' BustAdj is not computed in this routine, so the arm depth raise uses the value left
            ' by an earlier routine.
            FArmDepth.Y = (Depth - udtSetting.Armdrop) + (BustAdj * 2)
            FrontFinLength = -udtSetting.FinLength
            'set hem allowance for top and bottom hemlines
            HemAllowance = udtSetting.SeamAll
            LiningNoDartNecklines(FrontFinLength, FrontFinLength)
            If udtSetting.ShoulderLength > 0 Then
                ' Unlike the other fronts, this moves the global shoulder point itself, after
                ' LiningNoDartNecklines and before the local copies are taken.
                Locate(gdpFShldPt, gdpFNeckPt, (-udtSetting.ShoulderLength), gdpFShldPt)
                gdpFShldPt.Y = gdpFShldPt.Y + (udtSetting.ShoulderLength / 2)
            Else
            End If
            'SET POINTS ON FRONT BOTTOM PATTERN
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'find upper armscye markng pts
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            'draw facing front first
            If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
                ' gdFShLth is not recomputed here; the cap uses the front shoulder length already
                ' stored in the global.
                dFacingWidth = (gdFShLth / 2) - 0.25
            Else
                dFacingWidth = udtSetting.FacingWidth
            End If
            Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y
            AddLineBP(FacingTopPt, FacingMidPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingMidPt, FacingBotPt)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            DrawHemline(dpP0, FacingBotPt)
            If udtSetting.SeamAll > 0 Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength - HemAllowance
                dpP1.X = FacingBotPt.X - udtSetting.SeamAll
                dpP1.Y = FrontFinLength - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = FacingBotPt.X - udtSetting.SeamAll
                dpP0.Y = FrontFinLength
                dpP1.X = FacingBotPt.X - udtSetting.SeamAll
                dpP1.Y = FrontFinLength - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
            gActiveCAD.SetLayer((-1), Facing_SIDE_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingSideFront)
            'CREATE FRONT FACING w/ NO DART
            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            AddLineBP(FacingTopPt, ShoulderPt)
            ' The upper armhole arc runs from the shoulder through UarmMid to ArmscyeTop, and its
            ' length is kept in gdFArmTop for the underarm panel's full armhole length.
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            ' FArmTopPt keeps the armscye top so the back and underarm panel routines can join the
            ' front there.
            Dim FArmTopPt As Point2d
            FArmTopPt.X = ArmscyeTop.X
            FArmTopPt.Y = ArmscyeTop.Y
            FilledRectangleMarking(ArmscyeTop)
            dpP1.X = FArmTopPt.X + 0.05
            dpP1.Y = FArmTopPt.Y - 0.25
            dpP2.X = FArmTopPt.X + 0.25
            dpP2.Y = 0
            ' The lining's side edge: an arc from a waist point 0.25 past the armscye X up to the
            ' armscye top, then a second arc from that waist point down to 0.5 inside the armscye
            ' X at the hem.
            AddArcBP(dpP2, dpP1, ArmscyeTop)
            dpP0.X = ArmscyeTop.X + 0.25
            dpP0.Y = 0
            dpP1.X = ArmscyeTop.X - 0.51
            dpP1.Y = FrontFinLength + 0.25
            dpP2.X = ArmscyeTop.X - 0.5
            dpP2.Y = FrontFinLength
            AddArcBP(dpP0, dpP1, dpP2)
            ' A rounded hem is a straight line from X = -3; otherwise the hem runs from the facing
            ' bottom to the side hem point.
            If udtStyleText.HemShape = "Rounded" Then
                dpP0.X = -3
                dpP0.Y = FrontFinLength
                dpP1.X = FArmTopPt.X - 0.5
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
            Else
                dpP1.X = FArmTopPt.X - 0.5
                dpP1.Y = FrontFinLength
                DrawHemline(FacingBotPt, dpP1)
            End If
            gdFHemline = LINELENGTH(dpP0, dpP1)
            If udtSetting.SeamAll > 0 Then
                If udtStyle.HemShape <> FULL_CIRCLE Then
                    ' Three hem seam lines, SeamAll inside the side hem and the facing edge,
                    ' offset HemAllowance from the hem.
                    dpP0.X = ArmscyeTop.X - 0.5 - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = ArmscyeTop.X - 0.5 - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - HemAllowance
                    dpP1.X = ArmscyeTop.X - 0.5 - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = dpP0.X
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
                AddSeams(Facing_F_LAYER, colFacingFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_SIDE_F_LAYER, colFacingSideFront, True)
            End If
            'CREATE POINTS FOR TEXT
            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, Facing_F_LAYER)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, Facing_SIDE_F_LAYER)
            'separate facing to move out of the way
            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(Facing_SIDE_F_LAYER, dpP0)
            ' The front armscye top is handed on so the underarm panel can start its front half
            ' there.
            PanelJacketLiningBack(FArmTopPt)
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Panel jacket back: back facing, back lining with a curved side edge from the armscye mark to
    ''' the hem, then PanelJacketLiningUnderArmPanel with both armscye marks.
    ''' </summary>
    Friend Sub PanelJacketLiningBack(FArmPoint As Point2d)
        'draw lining panel jacket Back
        Dim BArmPoint As New Point2d
        Dim LeftRight As Double = 0
        giComponentFlag = 2
        gActiveCAD.SetLayer((-1), Facing_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingBack)
        HemAllowance = udtSetting.SeamAll
        Depth = udtMeas.Cf / 3 * 2
        ' Cf 15 and Cb 16 give Depth 10 and LeftRight 10 + 1 - 8 = 3, so Depth - LeftRight below
        ' is 7, which is Cb / 2 - 1.
        LeftRight = Depth + 1 - (udtMeas.Cb / 2)
        If (udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase) Then
            BChest = (udtMeas.HipCir + udtSetting.HipEase) / 4
        Else
            BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        End If
        'SET POINTS ON BACK BOTTOM PATTERN
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The back arm depth is that value less Armdrop; the armhole marks below are lowered by
        ' the same Armdrop and LeftRight.
        BArmDepth.Y = (Depth - LeftRight) - udtSetting.Armdrop
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        'find upper armscye markng pts
        UarmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        UarmMid.Y = (gdpBShldPt.Y - 0.75) + udtSetting.BChestLevel - udtSetting.Armdrop - LeftRight
        ArmscyeTop.X = UarmMid.X - 0.01
        ' ArmscyeTop's height is 40 percent of the way from the shoulder down to Depth before the
        ' shifts: shoulder Y 17 and Depth 10 give 17 - 2.8 = 14.2.
        ArmscyeTop.Y = gdpBShldPt.Y - ((gdpBShldPt.Y - Depth) * 0.4) + udtSetting.BChestLevel - udtSetting.Armdrop - LeftRight
        BArmPoint.X = ArmscyeTop.X
        BArmPoint.Y = ArmscyeTop.Y
        CalcBackShoulderDarts()
        gActiveCAD.SetLayer((-1), Facing_SIDE_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingSideBack)
        If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
            dFacingWidth = (gdFShLth / 2) - 0.25
        Else
            dFacingWidth = udtSetting.FacingWidth
        End If
        Locate(BNeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
        AddLineBP(BNeckPt, FacingTopPt)
        FacingBotPt.X = -gdBodyWidth
        FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
        FacingMidPt.X = FacingBotPt.X + 0.25
        FacingMidPt.Y = FacingBotPt.Y
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)
        gActiveCAD.SetLayer((-1), Facing_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingBack)
        LegLength = LINELENGTH(BNeckPt, FacingTopPt) + LINELENGTH(FacingTopPt, ShoulderPt)
        ' Same shoulder ease check as the other backs, against the front shoulder gdFShLth.
        If LegLength > gdFShLth Then
            '  DRAW AND MARK EASE IN TO SHLDR
            Locate(FacingTopPt, ShoulderPt, (LegLength - gdFShLth), dpP0)
            EaseCircleMarking(dpP0)
            EaseCircleMarking(FacingTopPt)
        Else
        End If
        AddLineBP(FacingTopPt, ShoulderPt)
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        ' gdBArmTop keeps the upper back armhole length for the underarm panel's total.
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        FilledCircleMarking(BArmPoint)
        dpP1.X = BArmPoint.X - 1.25
        dpP1.Y = 0.25
        dpP2.X = BArmPoint.X - 1.25
        dpP2.Y = 0
        ' The side edge: an arc from the armscye mark to a waist point 1.25 toward centre back,
        ' then an arc from the hem at the armscye X back up to that waist point.
        AddArcBP(BArmPoint, dpP1, dpP2)

        dpP0.X = BArmPoint.X - 1.25
        dpP0.Y = 0
        dpP1.X = BArmPoint.X
        dpP1.Y = FrontFinLength + 0.25
        dpP2.X = BArmPoint.X
        dpP2.Y = FrontFinLength
        AddArcBP(dpP2, dpP1, dpP0)
        dpP0.X = -gdBodyWidth
        dpP0.Y = FrontFinLength
        dpP1.X = BArmPoint.X
        dpP1.Y = FrontFinLength
        DrawHemline(dpP0, dpP1)
        ' gdBHemline here is the plain hem length with no extension; the underarm panel later adds
        ' half its own hem to it.
        gdBHemline = LINELENGTH(dpP0, dpP1)
        If udtSetting.SeamAll > 0 Then
            dpP0.X = BArmPoint.X + udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = BArmPoint.X + udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = -gdBodyWidth
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = BArmPoint.X + udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            AddSeams(Facing_B_LAYER, colFacingBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(Facing_SIDE_B_LAYER, colFacingSideBack, True)
        End If
        ' The kick pleat is drawn after the seam pass for this layer.
        If udtStyle.BKickPleat = True Then
            DrawBackKickPleat(FrontFinLength)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, Facing_B_LAYER)
        ' The back is shifted using the armscye X less ChestEase.
        dpP0.X = BArmPoint.X - udtSetting.ChestEase
        dpP0.Y = 0
        SeparatePieces(Facing_B_LAYER, dpP0)
        PanelJacketLiningUnderArmPanel(FArmPoint, BArmPoint)
    End Sub
    ''' <summary>
    ''' Underarm side panel: joins the lower front armhole from the front mark and the lower back
    ''' armhole from the back mark at the front arm depth, completes gdFArmLength and gdBArmLength,
    ''' and adds half its hem to each hemline total; it reads FArmDepth and BArmDepth left by the
    ''' front and back routines.
    ''' </summary>
    Friend Sub PanelJacketLiningUnderArmPanel(FArmPoint As Point2d, BArmPoint As Point2d)
        '******************************************************************
        'draw lining straight underarm panel
        Dim ShiftX As Double = 0
        giComponentFlag = 2
        FrontFinLength = -udtSetting.FinLength
        If (udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase) Then
            FChest = (udtMeas.HipCir + udtSetting.HipEase) / 4
        Else
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        End If
        ' The panel uses layer 103 and its own colour.
        gActiveCAD.SetLayer((-1), 103)
        gActiveCAD.SetColor((-1), colUSSFront)
        dpP1.X = FArmPoint.X - 0.05
        dpP1.Y = FArmPoint.Y - 0.25
        ' The front lower armhole arcs from the front mark to the front arm depth; with gdFArmTop
        ' from the front it gives the full front armhole length.
        AddArcBP(FArmPoint, dpP1, FArmDepth)
        gdFArmBot = LENGTHOFARC(FArmPoint, dpP1, FArmDepth)
        gdFArmLength = gdFArmTop + gdFArmBot
        FilledRectangleMarking(FArmPoint)
        dpP1.X = FArmPoint.X - 0.25
        dpP1.Y = 0
        ' The panel's front edge drops to a waist point 0.25 off the mark and then arcs to 0.5
        ' past the mark at the hem, mirroring the front lining's side edge.
        AddLineBP(FArmPoint, dpP1)
        dpP0.X = FArmPoint.X - 0.25
        dpP0.Y = 0
        dpP1.X = FArmPoint.X + 0.51
        dpP1.Y = FrontFinLength + 0.25
        dpP2.X = FArmPoint.X + 0.5
        dpP2.Y = FrontFinLength
        AddArcBP(dpP2, dpP1, dpP0)
        ' ShiftX slides the back points so the back arm depth lands on the front arm depth's X:
        ' front X -11 and back X -9 give ShiftX = -2.
        ShiftX = FArmDepth.X - BArmDepth.X
        BArmDepth.X = BArmDepth.X + ShiftX
        BArmPoint.X = BArmPoint.X + ShiftX
        dpP1.X = FArmDepth.X - 0.25
        dpP1.Y = FArmDepth.Y
        ' The lower back armhole arcs from the shifted back mark to the front arm depth, so both
        ' armhole halves meet at one underarm point.
        AddArcBP(BArmPoint, dpP1, FArmDepth)
        gdBArmBot = LENGTHOFARC(BArmPoint, dpP1, FArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(BArmPoint)
        dpP1.X = BArmPoint.X - 0.76
        dpP1.Y = 0.25
        ' BArmDepth is reused as the back edge's waist point, 0.75 off the mark; the edge then
        ' runs to 1 off the mark at the hem.
        BArmDepth.X = BArmPoint.X - 0.75
        BArmDepth.Y = 0
        AddArcBP(BArmPoint, dpP1, BArmDepth)
        FilledCircleMarking(BArmPoint)
        dpP0.X = BArmPoint.X - 0.75
        dpP0.Y = 0
        dpP1.X = BArmPoint.X - 1
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = FArmPoint.X + 0.5
        dpP0.Y = FrontFinLength
        dpP1.X = BArmPoint.X - 1
        dpP1.Y = FrontFinLength
        DrawHemline(dpP0, dpP1)
        ' LegLength keeps the panel hem length for the hemline totals below.
        LegLength = LINELENGTH(dpP0, dpP1)
        dpP1.X = FArmDepth.X
        dpP1.Y = FArmDepth.Y - 0.25
        DrawNotch(FArmDepth, dpP1)
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y - 1
        dpP1.X = FArmDepth.X
        dpP1.Y = FrontFinLength + 2
        DrawGrainline(dpP0, dpP1)
        'add seam to top and bottom of panel
        If udtSetting.SeamAll > 0 Then
            dpP0.X = FArmPoint.X + 0.5 + udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = FArmPoint.X + 0.5 + udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = BArmPoint.X - 1 - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = BArmPoint.X - 1 - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = FArmPoint.X + 0.5 + udtSetting.SeamAll
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = BArmPoint.X - 1 - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            AddSeams(103, colUSSFront, True)
        End If
        ' Half of the panel hem goes to each side: a 5-unit panel hem adds 2.5 to both gdFHemline
        ' and gdBHemline.
        gdFHemline = gdFHemline + (LegLength / 2)
        gdBHemline = gdBHemline + (LegLength / 2)

        dpP0.X = BArmPoint.X + 1
        dpP0.Y = FArmDepth.Y - 2
        gsPieceName = "Side Panel"

        DrawText(dpP0, 103)
        ' The panel is moved left by 8 plus half the chest ease.
        dpP0.X = -(8 + (udtSetting.ChestEase / 2))
        dpP0.Y = 0

        SeparatePieces(103, dpP0)
    End Sub
    ''' <summary>
    ''' Panel-style front: front facing and a centre front lining cut by a style line through the
    ''' side bust dart, then LiningPanelStyleBack and LiningUnderarmPanel, which reuse the
    ''' style-line points, offsets and dart width set here.
    ''' </summary>
    Friend Sub LiningPanelStyleFront()
        '******************************************************************
        'draw lining for closed back side bust darts only
        'point 1 = narrow side panel
        'point 2 = wide side panel
        Try
            giComponentFlag = 2
            gActiveCAD.SetLayer((-1), Facing_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingFront)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            BustCupAdjustment(BustAdj)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2
            ' The waist dart width is set here and reused by LiningUnderarmPanel for its left dart
            ' leg.
            FWDart = (FHip - 0.75 - FWaist) / 2
            ' FSideHip marks the hip corner at hem level; LiningUnderarmPanel uses its X to place
            ' the panel.
            FSideHip.X = -FHip
            FSideHip.Y = FrontFinLength
            'set hem allowance for top and bottom hemlines
            HemAllowance = udtSetting.SeamAll
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' The arm depth is raised by twice BustAdj after the dart angle is taken.
            FArmDepth.Y = FArmDepth.Y + (BustAdj * 2)
            ' ---------------------------------------------
            'get full side seam lengths
            Depth = udtMeas.Cf / 3 * 2
            ' The full side seam length is the sum of the parts above and below the dart: 3 and 6
            ' give gdFSideseamLength 9.
            SideTopLength = LINELENGTH(FArmDepth, SideTop)
            SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
            gdFSideseamLength = SideTopLength + SideBottomLength
            'these are used as markings for the armscye
            MidFStyleline.X = gdpFShldPt.X + 0.5
            ' The style line starts 0.5 from the shoulder X and 2 below the dart point; P0, 10
            ' above it, makes a vertical line for the intersections.
            MidFStyleline.Y = FUDartPoint.Y - 2
            P0.X = MidFStyleline.X
            P0.Y = MidFStyleline.Y + 10
            ' The right waist dart leg is placed from the style line's X, not from the dart point.
            WaistRightDart.X = MidFStyleline.X + (FWDart / 2)
            WaistRightDart.Y = 0
            ' MidSideTop and MidSideBottom are where the vertical style line crosses the dart legs
            ' from FUDartPoint to SideTop and SideBottom.
            FindInt(MidFStyleline, P0, FUDartPoint, SideTop, MidSideTop)
            FindInt(MidFStyleline, P0, FUDartPoint, SideBottom, MidSideBottom)
            XOffset = (Math.Abs(MidSideTop.X - MidSideBottom.X))
            YOffset = (Math.Abs(MidSideTop.Y - MidSideBottom.Y))
            ' dAngle is the part of the side dart the style line cuts through; P0 is the style
            ' point swung back by it about the dart point, and the dart is later drawn between P0
            ' and MidFStyleline.
            dAngle = CalcAngle(FUDartPoint, MidSideTop, MidSideBottom)
            LegLength = LINELENGTH(FUDartPoint, MidFStyleline)
            LinePt(FUDartPoint, MidFStyleline, LegLength, -dAngle, P0)
            ' LiningNecklines runs after the dart geometry, and the neck and shoulder points are
            ' copied after it.
            LiningNecklines(SideDartAngle, FrontFinLength, BackFinLength, BustAdj)
            'get neckpt
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            'get shldpt
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'find upper armscye markng pts
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = FArmDepth.X + 0.25
            LArmMid.Y = FArmDepth.Y
            ' The front shoulder length is stored before the facing cap, and the back routine
            ' reads it for its own facing width.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
                dFacingWidth = (gdFShLth / 2) - 0.25
            Else
                dFacingWidth = udtSetting.FacingWidth
            End If
            Locate(NeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
            AddLineBP(NeckPt, FacingTopPt)
            FacingMidPt.X = -dFacingWidth
            FacingMidPt.Y = FUDartPoint.Y
            AddLineBP(FacingTopPt, FacingMidPt)
            FacingBotPt.X = -dFacingWidth
            FacingBotPt.Y = FrontFinLength
            AddLineBP(FacingMidPt, FacingBotPt)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            ' The facing hem runs across to centre front at the facing bottom height.
            DrawHemline(dpP0, FacingBotPt)
            If udtSetting.SeamAll > 0 Then
                dpP0.X = FacingBotPt.X - udtSetting.SeamAll
                dpP0.Y = FrontFinLength
                dpP1.X = FacingBotPt.X - udtSetting.SeamAll
                dpP1.Y = FrontFinLength - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = FrontFinLength - HemAllowance
                dpP1.X = FacingBotPt.X - udtSetting.SeamAll
                dpP1.Y = FrontFinLength - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            End If
            gActiveCAD.SetLayer((-1), Facing_SIDE_F_LAYER)
            gActiveCAD.SetColor((-1), colFacingSideFront)
            'create front facing w/ dart
            AddLineBP(FacingTopPt, FacingMidPt)
            AddLineBP(FacingMidPt, FacingBotPt)
            AddLineBP(FacingTopPt, ShoulderPt)
            ' Only the upper armhole is drawn on this piece; the lower part belongs to the
            ' underarm panel.
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)
            'draw side dart on lining front
            LocateMid(P0, MidFStyleline, SideDartCenter)
            ' SideDartPt is 0.5 from the dart point toward the dart centre, so the dart legs stop
            ' short of FUDartPoint.
            Locate(FUDartPoint, SideDartCenter, 0.5, SideDartPt)
            DrawDartLeg(SideDartPt, P0)
            DrawDartLeg(SideDartPt, MidFStyleline)
            TrueSideDartEnd(SideDartCenter, SideDartPt, P0, MidFStyleline)
            ' From P0 the piece edge goes up to the armscye top; from the style point it goes down
            ' to the right waist dart leg.
            AddLineBP(P0, ArmscyeTop)
            FilledRectangleMarking(MidFStyleline)
            AddLineBP(WaistRightDart, MidFStyleline)
            FilledRectangleMarking(WaistRightDart)
            ' When the hem is above the lower dart end the leg stops where it meets the hem:
            ' LFDartLength 6 with FrontFinLength -4 takes this branch and the style X becomes that
            ' intersection's X. With FrontFinLength -10 the leg reaches -6 and a vertical line
            ' continues to the hem; when the two are equal no extra line is drawn.
            If FrontFinLength > -udtSetting.LFDartLength Then
                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = FrontFinLength
                dpP1.X = MidFStyleline.X
                dpP1.Y = -udtSetting.LFDartLength
                FindInt(WaistRightDart, dpP1, P0, P1, Int1)
                AddLineBP(WaistRightDart, Int1)
                MidFStyleline.X = Int1.X
            Else
                dpP1.X = MidFStyleline.X
                dpP1.Y = -udtSetting.LFDartLength
                AddLineBP(WaistRightDart, dpP1)
                If -udtSetting.LFDartLength <> FrontFinLength Then
                    dpP0.X = MidFStyleline.X
                    dpP0.Y = -udtSetting.LFDartLength
                    dpP1.X = MidFStyleline.X
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                End If
            End If
            '----------------------------------------------------------------------------------
            Select Case udtStyleText.UStyle
                ' A peplum style gets a plain line instead of a hemline with hem seams, and
                ' gdHemLength keeps its previous value.
                Case Is = "Peplum"
                    dpP1.X = MidFStyleline.X
                    dpP1.Y = FrontFinLength
                    AddLineBP(FacingBotPt, dpP1)
                Case Else
                    dpP1.X = MidFStyleline.X
                    dpP1.Y = FrontFinLength
                    DrawHemline(FacingBotPt, dpP1)
                    ' gdHemLength keeps this piece's hem so LiningUnderarmPanel can add it into
                    ' gdFHemline.
                    gdHemLength = LINELENGTH(FacingBotPt, dpP1)
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = MidFStyleline.X - udtSetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = MidFStyleline.X - udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                        dpP0.Y = FrontFinLength - HemAllowance
                        dpP1.X = MidFStyleline.X - udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = FacingBotPt.X + udtSetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = FacingBotPt.X + udtSetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
            End Select
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_F_LAYER, colFacingFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                AddSeams(Facing_SIDE_F_LAYER, colFacingSideFront, True)
            End If
            'add text to lining front
            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Facing Front"
            DrawText(dpP0, Facing_F_LAYER)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Lining Front"
            DrawText(dpP0, Facing_SIDE_F_LAYER)

            dpP0.X = -3
            dpP0.Y = 0
            SeparatePieces(Facing_SIDE_F_LAYER, dpP0)
            LiningPanelStyleBack()
        Catch ex As Exception
            Dim st As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Panel-style back: back facing and a centre back lining with a style line from the back
    ''' armscye mark down the back dart; it sets the back dart width and style points that
    ''' LiningUnderarmPanel shifts and reuses.
    ''' </summary>
    Friend Sub LiningPanelStyleBack()
        'closed back dart putting dart width in Back side bodice
        'underarm bodice Back is Dart ending point
        giComponentFlag = 2
        gActiveCAD.SetLayer((-1), Facing_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingBack)
        ' Depth is set before the size fetches and does not depend on them.
        Depth = udtMeas.Cf / 3 * 2
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' The back dart width comes from back waist and hip; the left leg sits half of it toward
        ' centre back.
        BWDart = GetBackDartWidth(BWaist, BHip)
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        ' The back style line starts on the back dart point's X, 2 below it.
        MidBStyleline.X = BUDartPoint.X
        MidBStyleline.Y = BUDartPoint.Y - 2
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ' The back armscye mark sits halfway from shoulder to arm depth, less 1, shifted by
        ' BChestLevel and lowered by Armdrop.
        BArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        BArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) - 1 + udtSetting.BChestLevel - udtSetting.Armdrop

        gActiveCAD.SetLayer((-1), Facing_SIDE_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingSideBack)
        If (gdFShLth / 2) - 0.25 < udtSetting.FacingWidth Then
            dFacingWidth = (gdFShLth / 2) - 0.25
        Else
            dFacingWidth = udtSetting.FacingWidth
        End If
        Locate(BNeckPt, ShoulderPt, dFacingWidth, FacingTopPt)
        AddLineBP(BNeckPt, FacingTopPt)
        FacingBotPt.X = -gdBodyWidth
        FacingBotPt.Y = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.FacingWidth
        FacingMidPt.X = FacingBotPt.X + 0.25
        FacingMidPt.Y = FacingBotPt.Y
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        'draw back facing
        gActiveCAD.SetLayer((-1), Facing_B_LAYER)
        gActiveCAD.SetColor((-1), colFacingBack)
        LegLength = LINELENGTH(BNeckPt, FacingTopPt) + LINELENGTH(FacingTopPt, ShoulderPt)
        If LegLength > gdFShLth Then
            '  DRAW AND MARK EASE IN TO SHLDR
            Locate(FacingTopPt, ShoulderPt, (LegLength - gdFShLth), dpP0)
            EaseCircleMarking(dpP0)
            EaseCircleMarking(FacingTopPt)
        Else
            'not longer
        End If
        AddLineBP(FacingTopPt, ShoulderPt)
        AddArcBP(FacingTopPt, FacingMidPt, FacingBotPt)

        ' Only the upper back armhole is drawn; the style line then arcs from the armscye mark
        ' through 0.25 above the dart point to the dart point itself.
        DrawUpperBackArmhole(ShoulderPt, UarmMid, BArmscyeTop)
        FilledCircleMarking(BArmscyeTop)
        dpP1.X = MidBStyleline.X
        dpP1.Y = BUDartPoint.Y + 0.25
        dpP2.X = MidBStyleline.X
        dpP2.Y = BUDartPoint.Y
        AddArcBP(BArmscyeTop, dpP1, dpP2)
        FilledCircleMarking(dpP2)
        ' From the dart point the edge runs down the left waist dart leg.
        AddLineBP(BUDartPoint, WaistLeftDart)
        FilledCircleMarking(WaistLeftDart)
        ' Same lower-dart rule as the front panel piece, with LBDartLength and BackFinLength;
        ' MidBStyleline.X equals BUDartPoint.X here, so both branches work on the same X.
        If BackFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            dpP1.X = BUDartPoint.X
            dpP1.Y = -udtSetting.LBDartLength
            FindInt(WaistLeftDart, dpP1, P0, P1, Int1)
            AddLineBP(WaistLeftDart, Int1)
            MidBStyleline.X = Int1.X
        Else
            dpP1.X = MidBStyleline.X
            dpP1.Y = -udtSetting.LBDartLength
            AddLineBP(WaistLeftDart, dpP1)
            If -udtSetting.LBDartLength <> BackFinLength Then
                dpP0.X = MidBStyleline.X
                dpP0.Y = -udtSetting.LBDartLength
                dpP1.X = MidBStyleline.X
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
            End If
        End If
        '----------------------------------------------------------------------------------
        Select Case udtStyleText.UStyle
            Case Is = "Peplum"
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = MidBStyleline.X
                dpP1.Y = BackFinLength
                AddLineBP(dpP0, dpP1)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = MidBStyleline.X
                dpP1.Y = BackFinLength
                DrawHemline(dpP0, dpP1)
                ' gdBHemline adds gdBHemlineExt to this piece's hem length.
                gdBHemline = LINELENGTH(dpP0, dpP1) + gdBHemlineExt
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = MidBStyleline.X + udtSetting.SeamAll
                    dpP0.Y = BackFinLength
                    dpP1.X = MidBStyleline.X + udtSetting.SeamAll
                    dpP1.Y = BackFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = -gdBodyWidth
                    dpP0.Y = BackFinLength - HemAllowance
                    dpP1.X = MidBStyleline.X + udtSetting.SeamAll
                    dpP1.Y = BackFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select
        If udtSetting.SeamAll > 0 Then
            AddSeams(Facing_B_LAYER, colFacingBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(Facing_SIDE_B_LAYER, colFacingSideBack, True)
        End If
        'draw back kick pleat
        If udtStyle.BKickPleat = True Then
            DrawBackKickPleat(BackFinLength)
        End If

        'add text to lining
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = FacingBotPt.Y + 2
        gsPieceName = "Facing Back"
        DrawText(dpP0, Facing_SIDE_B_LAYER)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth
        gsPieceName = "Lining Back"
        DrawText(dpP0, Facing_B_LAYER)
        ' The back is shifted left by gdBodyWidth / 1.5; the facing uses the same X with Y = 3.
        dpP0.X = -(gdBodyWidth / 1.5)
        dpP0.Y = 0
        SeparatePieces(Facing_B_LAYER, dpP0)
        dpP0.Y = 3
        SeparatePieces(Facing_SIDE_B_LAYER, dpP0)
        'draw underarm panel
        LiningUnderarmPanel()
    End Sub
    ''' <summary>
    ''' Lining side panel joining front and back: it reads MidFStyleline, MidSideTop, MidSideBottom,
    ''' XOffset, YOffset, FWDart, FArmDepth, SideTop and SideBottom from LiningPanelStyleFront and
    ''' BUDartPoint, BWDart, MidBStyleline and BArmscyeTop from LiningPanelStyleBack, so it must run
    ''' after both.
    ''' </summary>
    Friend Sub LiningUnderarmPanel()
        '******************************************************************
        giComponentFlag = 2
        ' The panel uses layer 101 and its own colour.
        gActiveCAD.SetLayer((-1), 101)
        gActiveCAD.SetColor((-1), colUCFront)
        HemAllowance = udtSetting.SeamAll
        'point 1 = narrow side panel
        'point 2 = wide side panel
        '*******************************************
        ' bottom panel
        WaistLeftDart.X = MidFStyleline.X - (FWDart / 2)
        ' The left front dart leg is set from MidFStyleline.X, which LiningPanelStyleFront may
        ' already have moved to the hem intersection.
        WaistLeftDart.Y = 0
        '*******************************************
        'draw side-side underarm seam
        dpP0.X = SideTop.X + XOffset
        dpP0.Y = SideTop.Y - YOffset
        ' SideTop is shifted by the style-line offsets, and dPanelAngle comes from CalcAngle with
        ' MidSideBottom, that shifted point and SideBottom.
        dPanelAngle = CalcAngle(MidSideBottom, dpP0, SideBottom)
        ArmscyeTop.X = ArmscyeTop.X + XOffset
        ArmscyeTop.Y = ArmscyeTop.Y - YOffset
        LArmMid.X = FArmDepth.X + 0.25 + XOffset
        LArmMid.Y = FArmDepth.Y - YOffset
        FArmDepth.X = FArmDepth.X + XOffset
        ' The armhole points are shifted by the same offsets and then swung about MidSideBottom by
        ' dPanelAngle.
        FArmDepth.Y = FArmDepth.Y - YOffset
        LegLength = LINELENGTH(MidSideBottom, ArmscyeTop)
        LinePt(MidSideBottom, ArmscyeTop, LegLength, dPanelAngle, ArmscyeTop)
        LegLength = LINELENGTH(MidSideBottom, LArmMid)
        LinePt(MidSideBottom, LArmMid, LegLength, dPanelAngle, LArmMid)
        LegLength = LINELENGTH(MidSideBottom, FArmDepth)
        LinePt(MidSideBottom, FArmDepth, LegLength, dPanelAngle, FArmDepth)
        'set dart and underarm correctly
        AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        ' gdFArmBot, the lower front armhole on this panel, completes gdFArmLength with gdFArmTop.
        gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
        gdFArmLength = gdFArmTop + gdFArmBot
        FilledRectangleMarking(ArmscyeTop)
        ' The panel's front edge arcs from the style point through MidSideBottom to the swung
        ' armscye mark.
        AddArcBP(MidFStyleline, MidSideBottom, ArmscyeTop)

        'draw lining side bust dart
        FilledRectangleMarking(MidFStyleline)
        AddLineBP(WaistLeftDart, MidFStyleline)
        FilledRectangleMarking(WaistLeftDart)
        ' Same lower-dart rule as the front lining piece, now for the panel's left front dart leg.
        If FrontFinLength > -udtSetting.LFDartLength Then
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = -FHip
            P1.Y = FrontFinLength
            dpP1.X = MidFStyleline.X
            dpP1.Y = -udtSetting.LFDartLength
            FindInt(WaistLeftDart, dpP1, P0, P1, Int1)
            AddLineBP(WaistLeftDart, Int1)
            MidFStyleline.X = Int1.X
        Else
            dpP1.X = MidFStyleline.X
            dpP1.Y = -udtSetting.LFDartLength
            AddLineBP(WaistLeftDart, dpP1)
            If -udtSetting.LFDartLength <> FrontFinLength Then
                dpP0.X = MidFStyleline.X
                dpP0.Y = -udtSetting.LFDartLength
                dpP1.X = MidFStyleline.X
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
            End If
        End If
        ' CalcBackArmDepth is given the front side-seam length stored by LiningPanelStyleFront.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
        ' XOffset is reused here: it now holds the gap that moves the back arm depth onto the
        ' front arm depth's X, and each back point below is shifted by it.
        XOffset = FArmDepth.X - BArmDepth.X
        BArmscyeTop.X = BArmscyeTop.X + XOffset
        BArmscyeTop.Y = BArmscyeTop.Y
        BArmDepth.X = BArmDepth.X + XOffset
        BUDartPoint.X = BUDartPoint.X + XOffset
        MidBStyleline.X = MidBStyleline.X + XOffset
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0
        dpP1.X = BArmscyeTop.X
        dpP1.Y = BArmscyeTop.Y - 0.25
        ' The back lower armhole arcs from the shifted back mark to FArmDepth, so both halves of
        ' the panel meet at one underarm point.
        AddArcBP(BArmscyeTop, dpP1, FArmDepth)
        gdBArmBot = LENGTHOFARC(BArmscyeTop, dpP1, FArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(BArmscyeTop)
        dpP1.X = MidBStyleline.X
        dpP1.Y = BUDartPoint.Y + 0.25
        dpP2.X = MidBStyleline.X
        dpP2.Y = BUDartPoint.Y
        AddArcBP(BArmscyeTop, dpP1, dpP2)
        FilledCircleMarking(dpP2)
        dpP0.X = MidBStyleline.X
        dpP0.Y = BUDartPoint.Y
        AddLineBP(dpP0, WaistRightDart)
        dpP0.X = BUDartPoint.X + (BWDart / 2)
        dpP0.Y = 0
        FilledCircleMarking(dpP0)
        ' The back dart leg is tested against FrontFinLength, the panel's hem level, with
        ' LBDartLength.
        If FrontFinLength > -udtSetting.LBDartLength Then
            P0.X = -gdBodyWidth
            P0.Y = FrontFinLength
            P1.X = -BHip
            P1.Y = FrontFinLength
            dpP1.X = MidBStyleline.X
            dpP1.Y = -udtSetting.LBDartLength
            FindInt(WaistRightDart, dpP1, P0, P1, Int1)
            AddLineBP(WaistRightDart, Int1)
            MidBStyleline.X = Int1.X
        Else
            dpP1.X = BUDartPoint.X
            dpP1.Y = -udtSetting.LBDartLength
            AddLineBP(WaistRightDart, dpP1)
            If -udtSetting.LBDartLength <> FrontFinLength Then
                dpP0.X = MidBStyleline.X
                dpP0.Y = -udtSetting.LBDartLength
                dpP1.X = MidBStyleline.X
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
            End If
        End If
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y - 2
        dpP1.X = FArmDepth.X
        dpP1.Y = FrontFinLength + 2
        ' The grainline runs vertically through the underarm point from 2 below it to 2 beyond
        ' FrontFinLength.
        DrawGrainline(dpP0, dpP1)
        'add text to top panels
        dpP0.X = FArmDepth.X + 1
        dpP0.Y = FArmDepth.Y - 2
        gsPieceName = "Lining Side Panel"
        DrawText(dpP0, 101)
        '------------------------------------------------------------------------------------
        Select Case udtStyleText.UStyle
            Case Is = "Peplum"
                dpP0.X = MidBStyleline.X
                dpP0.Y = FrontFinLength
                dpP1.X = MidFStyleline.X
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
            Case Else
                dpP0.X = MidBStyleline.X
                dpP0.Y = FrontFinLength
                dpP1.X = MidFStyleline.X
                dpP1.Y = FrontFinLength
                DrawHemline(dpP0, dpP1)
                ' gdFHemline becomes the panel hem plus the front piece's gdHemLength plus
                ' gdFHemlineExt.
                gdFHemline = LINELENGTH(dpP0, dpP1) + gdHemLength + gdFHemlineExt
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = MidFStyleline.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = MidFStyleline.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = MidBStyleline.X - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = MidBStyleline.X - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = MidBStyleline.X - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - HemAllowance
                    dpP1.X = MidFStyleline.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select
        If udtSetting.SeamAll > 0 Then
            AddSeams(101, colUCFront, True)
        End If
        '-------------------------------------------------
        dpP0.X = FSideHip.X + 3
        ' The panel is placed using the hip corner's X plus 3.
        dpP0.Y = 0
        SeparatePieces(101, dpP0)

    End Sub

End Module
