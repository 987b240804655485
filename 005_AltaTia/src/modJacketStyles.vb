' Drafts flat pattern pieces for several outer garments on the active CAD drawing: cape, jeans
' jacket, shrug and overlap shrug, bolero, hooded cover-up, hooded jacket, poncho and capelet.
' Each entry routine picks a layer and colour, builds key points from udtMeas, udtSetting and
' udtStyle, draws outlines with AddLineBP and AddArcBP, adds seam allowance only when SeamAll > 0,
' labels the piece, and moves it clear with SeparatePieces. Front routines then call their back
' routine. The back routine reads values the front left in module fields and globals, such as
' FChest, Depth, gdFShLth and gdFNeckLength, so it must run after its front. Back routines have no
' handler of their own and rely on the calling front's Try block.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraEditors
Imports AltaTia.modDefaultsStructures
Imports AltaTia.modStructures
Imports AltaTia.modGlobals
Imports AltaTia.modText

Module modJacketStyles
    ''' <summary>
    ''' Module-level scratch state shared by every routine below. Most fields are reassigned at the
    ''' start of each routine, but several, such as Depth, FChest, FHip, ShoulderPt and the dpP0 to
    ''' dpP2 and P0 to P2 temporaries, carry values from a front routine into the back routine it
    ''' calls.
    ''' </summary>
    Dim CfNeckPt As Point2d
    Dim TopWristPt As Point2d
    Dim BottomWristPt As Point2d
    Dim FTopWrist As Point2d
    Dim FMidNeck As Point2d
    Dim BMidNeck As Point2d
    Dim FLDartPoint As Point2d
    Dim CbWaist As Double
    Dim BustPt As Point2d
    Dim BodSideseam As Double
    Dim CfatNeck As Double
    Dim ShldNeck As Point2d
    Dim ShldArm As Point2d
    Dim Neck As Double
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double
    Dim FUDartPoint As Point2d
    Dim SideTopLength As Double
    Dim SideBottomLength As Double
    Dim FCenterHem As Point2d
    Dim BSideHem As Point2d
    Dim FSideHem As Point2d
    Dim BArmDepth As Point2d
    Dim RPanelPt As Point2d
    Dim LPanelPt As Point2d
    Dim YokeDepth As Double
    Dim BNeckPt As Point2d
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d
    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim LArmMid As Point2d
    Dim UarmMid As Point2d
    Dim DartPt As Point2d
    Dim SideHem As Point2d
    Dim SideDartAngle As Double
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim WaistDartPt As Point2d
    Dim WaistDartAngle As Double
    Dim WaistDartCenter As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim BCenterHem As Point2d
    Dim BSideWaist As Point2d
    Dim BWaistDart As Double
    Dim FSideseamLength As Double
    Dim BustAdj As Double
    Dim FExtension As Double
    Dim BExtension As Double
    Dim YokeCfLength As Double
    Dim nFWaistLen1 As Double
    Dim nFWaistLen2 As Double
    Dim nFWaistLen3 As Double
    Dim nBWaistLen1 As Double
    Dim nBWaistLen2 As Double
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim FShHt As Double
    Dim FChest As Double
    Dim BChest As Double
    Dim ArmShelf As Double
    Dim Cwd As Double
    Dim Ff As Double
    Dim FSw As Double
    Dim RiseA As Double
    Dim RiseB As Double
    Dim FShRise As Double
    Dim Depth As Double
    Dim HemAllowance As Double
    Dim Bsw As Double
    Dim Blade As Double
    Dim BladeLevel As Double
    Dim BShHt As Double
    Dim MidShlth As Point2d
    Dim BladeLevel2 As Double
    Dim BWaist As Double
    Dim Chest As Double
    Dim FWaist As Double
    Dim RiseC As Double
    Dim RiseD As Double
    Dim DartLength As Double
    Dim FSideWaist As Point2d
    Dim DartAngle As Double
    Dim DartPoint As Point2d
    Dim LegLength As Double
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim Cb As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim FinLength As Double
    Dim FWDart As Double
    Dim FWDart2 As Double
    Dim FHip As Double
    Dim dAngle As Double
    Dim FArmDepth As Point2d
    Dim Fb As Double
    Dim BHip As Double
    Dim MidChest As Point2d
    Dim DartWidth As Double
    ''' <summary>
    ''' Receives the Boolean returned by gActiveCAD.Last each time a mirror line's handle is fetched
    ''' into glEHandle0.
    ''' </summary>
    Dim bReturnVal As Boolean = False

#Region "Cape"
    ''' <summary>
    ''' Draws a cape front on layer 100 and a cape back on layer 104 from one widened width, then
    ''' offsets a copy of the back. Example: ChestCir 36 and ChestEase 4 give Chest = 40/4 + 0.5 =
    ''' 10.5 and Bust = 10.5 + 10.5/4 = 13.125. Cb 16 gives Depth = 16 × 0.44 − 2 = 5.04.
    ''' </summary>
    Friend Sub Cape()
        Dim Bust As Double = 0

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' Only FrontFinLength from this call is used afterwards, and the back piece's hem uses
            ' it as well. HemAllowance is overwritten a few lines later with the hem width.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call GetChest(FChest, BChest)
            Depth = udtMeas.Cb * 0.44 - 2
            Chest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 0.5
            ' Bust is Chest plus a quarter, so the cape hangs 25% wider than the quarter chest.
            Bust = Chest + (Chest / 4)
            ' HemAllowance must be set before DrawNecklineFront, which receives it.
            HemAllowance = udtSetting.HemWidth
            FArmDepth.X = -Bust
            FArmDepth.Y = Depth
            Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            ' The shoulder-to-arm curve runs from the front neck point to FArmDepth. It is bent by
            ' a point 0.25 inside Bust and 1 above Depth.
            dpP1.X = -(Bust - 0.25)
            dpP1.Y = Depth + 1
            AddArcBP(gdpFNeckPt, dpP1, FArmDepth)

            ' dpP1 sits 3 beyond Bust at hem level. FSideHem is derived from it with Locate toward
            ' FArmDepth, which gives the side line its outward flare.
            dpP1.X = -(Bust + 3)
            dpP1.Y = FrontFinLength
            Call Locate(dpP1, FArmDepth, 0.5, FSideHem)
            AddLineBP(FArmDepth, FSideHem)

            FCenterHem.X = 0
            FCenterHem.Y = FrontFinLength
            ' The hem curve passes a point 3 in from the centre front at hem level, so it flattens
            ' before reaching x = 0.
            dpP1.X = -3
            dpP1.Y = FrontFinLength
            Call DrawHemlineCurve(FSideHem, dpP1, FCenterHem)

            dpP0.X = -(Bust - 4)   'Draw Markings
            dpP0.Y = 4.5
            dpP1.X = -(Bust - 4)
            dpP1.Y = -3
            Call DrawMarkings(dpP0, dpP1)

            ' The flared-hem helper runs before AddSeams so the hem allowance exists when seams
            ' are added for the layer.
            If udtSetting.SeamAll > 0 Then
                Call DrawPantFlaredFrontHemline(FArmDepth, FSideHem, FCenterHem)
                Call AddSeams(100, colUFront, True)
            End If

            dpP0.X = -(Bust - 2)
            dpP0.Y = Depth
            gsPieceName = "Cape Front"
            Call DrawStyleText(dpP0, 100)

            Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            ' Back x values are measured from −gdBodyWidth, the centre-back line. The back arm
            ' point sits Bust − 0.5 in from it, so the back is 0.5 narrower than the front.
            BArmDepth.X = -(gdBodyWidth - (Bust - 0.5))
            BArmDepth.Y = Depth

            dpP1.X = -(gdBodyWidth - (Bust - 0.75))
            dpP1.Y = Depth + 1
            AddArcBP(gdpBNeckPt, dpP1, BArmDepth)

            ' Mirrors the front flare: 3 beyond the widened width at the same hem level, with the
            ' same 0.5 Locate step.
            dpP1.X = -(gdBodyWidth - (Bust + 3))
            dpP1.Y = FrontFinLength
            Call Locate(dpP1, BArmDepth, 0.5, BSideHem)
            AddLineBP(BArmDepth, BSideHem)

            BCenterHem.X = -gdBodyWidth
            BCenterHem.Y = FrontFinLength
            dpP1.X = -(gdBodyWidth - 3)
            dpP1.Y = FrontFinLength
            Call DrawHemlineCurve(BSideHem, dpP1, BCenterHem)

            ' The kick pleat is drawn only when the style asks for it. It uses the front length
            ' because the back shares that hem level.
            If udtStyle.BKickPleat = True Then
                Call DrawBackKickPleat(FrontFinLength)
            End If

            If udtSetting.SeamAll > 0 Then
                Call DrawPantFlaredBackHemline(BArmDepth, BSideHem, BCenterHem)
                Call AddSeams(104, colUBack, True)
            End If

            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = Depth
            gsPieceName = "Cape Back"
            Call DrawText(dpP0, 104)
            'copy of back pattern
            Call GetSeparatePiecesBackOffset(dpP0)
            Call SeparatePieces(104, dpP0)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
#End Region

#Region "JeansJacket"
    ''' <summary>
    ''' Builds a three-panel jeans jacket front. Layer 100 holds the centre-front strip, layer 102 a
    ''' tapered panel and layer 103 the side front with the armhole. It then calls JeansJacketBack,
    ''' which needs the shoulder length measured here.
    ''' </summary>
    Friend Sub JeansJacketFront()
        Try
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetExtensions(FExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints()

            ' The length below the waist is capped at 4 and stored as a negative y, because y = 0
            ' is the waistline. A setting of 6 gives −4, and a setting of 3 gives −3.
            If udtSetting.FinLength > 4 Then
                FrontFinLength = -4
            Else
                FrontFinLength = -udtSetting.FinLength
            End If
            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cf / 3 * 2
            ' The Cf term cancels, leaving Depth = Cb/2 − 0.625. For example, Cb 16 gives 7.375.
            ' The back routine uses plain Cb/2, so the front chest line sits 0.625 lower.
            Depth = Depth - (Depth + 1 - udtMeas.Cb / 2 - 0.375)

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' The arm-depth point is found by stepping Armdrop from the chest point at Depth
            ' toward the hip point at hem level, then raising it 0.5.
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5
            ' The side waist sits directly under FArmDepth, so the side seam is vertical.
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FrontFinLength
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' The shoulder end is raised 0.25 only when a shoulder length is set. Locate then
            ' adjusts it along the neck line by the negated setting.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.Y = gdpFShldPt.Y + 0.25
            End If
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' gdFShLth is measured after the adjustment. JeansJacketBack uses this value to give
            ' the back shoulder the same length.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' UarmMid sits 0.125 toward the centre front and 0.75 below the shoulder end.
            ' ArmscyeTop is then FChestWidth outward and halfway between shoulder and arm depth,
            ' shifted by FChestLevel. Example: a shoulder y of 17 and an arm y of 8 give 17 − 4.5
            ' = 12.5 before FChestLevel.
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' The yoke line starts at the armscye-top height. YokeDepth is passed to
            ' ArmscyeYokeFront and then used as the y of every panel's top corner.
            YokeDepth = ArmscyeTop.Y
            Call ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UarmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)

            ' CfNeck is used only to measure LegLength, the distance from the centre-front neck to
            ' the armscye top.
            Dim CfNeck As Point2d
            CfNeck.X = 0
            CfNeck.Y = udtMeas.Cf - udtSetting.FNeckDepth
            Dim CfYoke As Point2d
            Dim CfHem As Point2d
            CfHem.X = 0
            CfHem.Y = FrontFinLength - udtSetting.CfExtension
            CfYoke.X = 0
            CfYoke.Y = YokeDepth
            LegLength = LINELENGTH(CfNeck, ArmscyeTop)
            ' The panel seams straddle half of LegLength: 1.5 either side at yoke level, narrowing
            ' to 0.75 either side at the hem. With LegLength 10, the yoke corners are at x −6.5
            ' and −3.5, and the hem corners at −5.75 and −4.25.
            ShoulderLeft.X = -(LegLength / 2 + 1.5)
            ShoulderLeft.Y = CfYoke.Y
            ShoulderRight.X = -(LegLength / 2 - 1.5)
            ShoulderRight.Y = CfYoke.Y
            WaistRightDart.X = -(LegLength / 2 - 0.75)
            WaistRightDart.Y = CfHem.Y
            WaistLeftDart.X = -(LegLength / 2 + 0.75)
            WaistLeftDart.Y = CfHem.Y
            ' The front waist length is taken from the centre-front hem, including CfExtension, to
            ' the side waist.
            gdFWaistLength = LINELENGTH(CfHem, FSideWaist)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The centre-front edge is drawn from yoke level. The next three lines close layer 100
            ' along the yoke, the panel edge and the hem.
            Call DrawAlternateCenterFront(CfYoke, FrontFinLength, FExtension, HemAllowance, 100, colUFront)
            AddLineBP(CfYoke, ShoulderRight)
            AddLineBP(ShoulderRight, WaistRightDart)
            AddLineBP(CfHem, WaistRightDart)

            ' Layer 102 repeats the ShoulderRight to WaistRightDart edge so this panel has its own
            ' copy of the shared seam for AddSeams and SeparatePieces.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            AddLineBP(ShoulderRight, ShoulderLeft)
            AddLineBP(ShoulderRight, WaistRightDart)
            AddLineBP(ShoulderLeft, WaistLeftDart)
            AddLineBP(WaistRightDart, WaistLeftDart)

            'draw marking
            dpP0.X = ShoulderLeft.X + 1
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 3
            Call DrawGrainline(dpP0, dpP1)

            ' Layer 103 is the side front. Its inner edge repeats ShoulderLeft to WaistLeftDart
            ' from the panel on layer 102.
            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFront)

            AddLineBP(ShoulderLeft, ArmscyeTop)
            AddLineBP(ShoulderLeft, WaistLeftDart)

            ' The lower armhole arc bends 0.25 below ArmscyeTop. Its length is added to gdFArmTop,
            ' which this module never assigns, to give the whole front armhole length.
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            FilledRectangleMarking(ArmscyeTop)

            ' The side seam is measured from the side waist up to FArmDepth as they stand after
            ' the yoke helper has run.
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            AddLineBP(FSideWaist, FArmDepth)
            AddLineBP(WaistLeftDart, FSideWaist)

            'draw marking
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 3
            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = ShoulderRight.X + 0.5
            dpP0.Y = ShoulderRight.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            dpP0.X = ShoulderLeft.X + 0.5
            dpP0.Y = ShoulderRight.Y - 2
            gsPieceName = "Center Front"
            Call DrawText(dpP0, 102)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = ShoulderRight.Y - 2
            gsPieceName = "Side Front"
            Call DrawText(dpP0, 103)

            ' Seams are added separately for each of the three front layers, each under the same
            ' SeamAll test.
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(102, colUSFront, True)
            End If
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(103, colUSSFront, True)
            End If
            'separate pieces
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(102, dpP0)
            dpP0.X = dpP0.X - 3
            dpP0.Y = 0
            Call SeparatePieces(103, dpP0)

            ' The back must follow the front because it reads gdFShLth and the module's FChest and
            ' FHip.
            Call JeansJacketBack()
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the jeans jacket back on layer 104 and the side back on layer 105, then the waistband.
    ''' It has no handler of its own, so errors surface in JeansJacketFront's Catch when called from
    ''' there.
    ''' </summary>
    Friend Sub JeansJacketBack()
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        ' Uses the same cap as the front: at most 4 below the waist, stored as a negative y.
        If udtSetting.FinLength > 4 Then
            BackFinLength = -4
        Else
            BackFinLength = -udtSetting.FinLength
        End If
        HemAllowance = udtSetting.SeamAll
        Depth = udtMeas.Cb / 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' The back shoulder end is set from the back neck point using the front shoulder length
        ' gdFShLth, so the two shoulder seams match.
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ' These are the front formulas with mirrored signs: inward is −x and outward is +x on the
        ' back.
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        YokeDepth = ArmscyeTop.Y
        ' Despite its name, this point sits on the centre-back line at yoke depth, not at the
        ' neck.
        Dim CbNeckPt As New Point2d
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = YokeDepth
        Call GetExtensions(FExtension, BExtension)
        Call ArmscyeYokeBack(BNeckPt, ShoulderPt, UarmMid, ArmscyeTop, BArmDepth, YokeDepth)
        Dim CbHem As New Point2d
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        ' The back panel seam starts one third of LegLength in from the armscye top. Both waist
        ' points are the same point, halfway across LegLength from centre back, so the two back
        ' pieces meet at a single hem point. With LegLength 9, the seam starts 3 in from the
        ' armscye top and reaches the hem 4.5 from centre back.
        LegLength = LINELENGTH(CbNeckPt, ArmscyeTop)
        ShoulderLeft.X = ArmscyeTop.X - LegLength / 3
        ShoulderLeft.Y = YokeDepth
        WaistLeftDart.X = CbHem.X + LegLength / 2
        WaistLeftDart.Y = CbHem.Y
        WaistRightDart.X = WaistLeftDart.X
        WaistRightDart.Y = CbHem.Y

        ' BArmDepth.Y is restored to Depth − Armdrop after ArmscyeYokeBack has received the point,
        ' so the side seam starts from that level.
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BackFinLength
        gdBWaistLength = LINELENGTH(CbHem, BSideWaist)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)
        AddLineBP(CbNeckPt, ShoulderLeft)
        AddLineBP(ShoulderLeft, WaistLeftDart)
        AddLineBP(CbHem, WaistLeftDart)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(ShoulderLeft, ArmscyeTop)
        AddLineBP(ShoulderLeft, WaistRightDart)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        ' The back armhole uses the same 0.25 bend as the front. gdBArmTop must already hold the
        ' upper part for the total to be the full back armhole.
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        ' The back armhole notch is a filled circle, while the front uses a filled rectangle.
        FilledCircleMarking(ArmscyeTop)

        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(WaistRightDart, BSideWaist)
        'draw marking
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = ShoulderLeft.Y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)
        dpP0.X = ShoulderLeft.X + 0.5
        dpP0.Y = ShoulderLeft.Y - 2
        gsPieceName = "Side Back"
        Call DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(105, colUSBack, True)
        End If

        'separate pieces
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

        ' The user's waistband width is overwritten with 1.5 before the waistband is drafted.
        udtSetting.WaistbandWidth = 1.5
        Call JeansJacketWaistband()
    End Sub
#End Region

#Region "Shrug"
    ''' <summary>
    ''' Drafts a shrug front as one piece: curved front edge, a straight top line running out along
    ''' the shoulder and sleeve, the sleeve hem, and the underarm curving back to the body. It then
    ''' calls ShrugBack, which reuses FChest from here.
    ''' </summary>
    Friend Sub ShrugFront()
        Dim SleeveLength As Double = 0
        Dim ArmscyeDepth As Double = 0
        Dim SleeveHem As Double = 0

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call CalcNeckline()
            Call CalcNeckShoulderPoints()

            ' FChest here has no +0.5 extra, unlike the cape.
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            Depth = udtMeas.Cf / 3 * 2
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' The neck point is moved along the shoulder line by NeckWidth before anything is
            ' drawn from it.
            Call Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
            SleeveHem = udtSetting.SleeveHemCir / 2
            ' A zero sleeve length is replaced with the default and written back into udtSetting,
            ' so ShrugBack reads the same value.
            If udtSetting.SleeveLength = 0 Then
                udtSetting.SleeveLength = udtDefault.SleeveWristLen 'default value, 1" below the wrist
            End If
            SleeveLength = udtSetting.SleeveLength
            ' The body ends a quarter of the neck height above the waist. A neck point at y 16
            ' gives 4.
            ArmscyeDepth = NeckPt.Y / 4
            dpP1.X = NeckPt.X
            dpP1.Y = NeckPt.Y - 0.25
            dpP2.X = -FChest
            dpP2.Y = ArmscyeDepth
            ' The front edge curves from the neck point to the chest width at ArmscyeDepth, bent
            ' by a point 0.25 below the neck.
            Call AddArcBP(NeckPt, dpP1, dpP2)

            'draw CF line
            dpP1.X = NeckPt.X - (udtMeas.ShLth + SleeveLength)
            ' The line runs ShLth + SleeveLength outward at neck height. ShLth 5 and sleeve 18
            ' place its end 23 beyond the neck point.
            dpP1.Y = NeckPt.Y
            Call AddLineBP(NeckPt, dpP1)

            dpP0.X = NeckPt.X - (udtMeas.ShLth + SleeveLength)
            dpP0.Y = NeckPt.Y
            dpP1.X = NeckPt.X - (udtMeas.ShLth + SleeveLength)
            dpP1.Y = NeckPt.Y - SleeveHem
            Call AddLineBP(dpP0, dpP1) 'hem of sleeve

            dpP0.X = NeckPt.X - (udtMeas.ShLth + SleeveLength)
            dpP0.Y = NeckPt.Y - SleeveHem
            ' The underarm line stops FChest + 4 + SleeveHem from centre front, leaving room for
            ' the underarm curve.
            dpP1.X = -(FChest + 4 + SleeveHem)
            dpP1.Y = NeckPt.Y - SleeveHem
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = -(FChest + 4 + SleeveHem)
            dpP0.Y = NeckPt.Y - SleeveHem
            dpP1.X = -FChest
            dpP1.Y = ArmscyeDepth + 0.25
            dpP1.X = -(FChest + 4 + SleeveHem - 0.25)
            dpP1.Y = NeckPt.Y - SleeveHem
            dpP2.X = -FChest
            dpP2.Y = ArmscyeDepth
            ' The underarm curve joins the body corner (−FChest, ArmscyeDepth) to the underarm
            ' line end. It is bent by a point 0.25 inside that end, at the same height.
            Call AddArcBP(dpP2, dpP1, dpP0)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

            ' The label uses a fixed x of −8 and the back neck height, whatever those are for this
            ' wearer.
            dpP0.X = -8
            dpP0.Y = gdpBNeckPt.Y - 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            Call ShrugBack()
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the shrug back on layer 104 as the mirror of the front, measured from the centre-back
    ''' line at −gdBodyWidth. It uses the front's FChest, so it must follow ShrugFront or
    ''' OverlapShrugFront.
    ''' </summary>
    Friend Sub ShrugBack()
        Dim Cb As Double
        Dim SleeveLength As Double
        Dim SleeveHem As Double
        Dim ArmscyeDepth As Double = 0

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' The neck and shoulder points are recalculated, so gdpBNeckPt is fresh and not a value
        ' left by the front.
        Call CalcNeckline()
        Call CalcNeckShoulderPoints()

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ArmscyeDepth = NeckPt.Y / 4
        SleeveHem = udtSetting.SleeveHemCir / 2
        SleeveLength = udtSetting.SleeveLength
        Call Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)
        Dim SleeveHt As Double
        ' SleeveHt is always zero, so Cb equals the centre-back measurement.
        SleeveHt = NeckPt.Y - NeckPt.Y
        Cb = udtMeas.Cb - SleeveHt

        ' The centre-back line runs from the body bottom at ArmscyeDepth up to the back neck
        ' depth. The neck arc then starts there and bends 0.5 inside.
        dpP0.X = -gdBodyWidth
        dpP0.Y = ArmscyeDepth
        dpP1.X = -gdBodyWidth
        dpP1.Y = Cb - udtSetting.BNeckDepth
        AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = Cb - udtSetting.BNeckDepth
        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = Cb - udtSetting.BNeckDepth
        AddArcBP(dpP0, dpP1, NeckPt)

        ' The top line runs toward +x here, the opposite direction to the front, because the back
        ' is laid out from the centre-back line.
        dpP1.X = NeckPt.X + (udtMeas.ShLth + SleeveLength)
        dpP1.Y = NeckPt.Y
        AddLineBP(NeckPt, dpP1)

        dpP0.X = NeckPt.X + (udtMeas.ShLth + SleeveLength)
        dpP0.Y = NeckPt.Y
        dpP1.X = NeckPt.X + (udtMeas.ShLth + SleeveLength)
        dpP1.Y = NeckPt.Y - SleeveHem
        AddLineBP(dpP0, dpP1)

        dpP0.X = NeckPt.X + (udtMeas.ShLth + SleeveLength)
        dpP0.Y = NeckPt.Y - SleeveHem
        ' FChest is the module value set by the calling front routine. The underarm line and curve
        ' mirror the front's FChest + 4 + SleeveHem.
        dpP1.X = -(gdBodyWidth - (FChest + 4 + SleeveHem))
        dpP1.Y = NeckPt.Y - SleeveHem
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - (FChest + 4 + SleeveHem))
        dpP0.Y = NeckPt.Y - SleeveHem
        dpP1.X = -(gdBodyWidth - (FChest + 4 + SleeveHem - 0.25))
        dpP1.Y = NeckPt.Y - SleeveHem
        dpP2.X = -(gdBodyWidth - FChest)
        dpP2.Y = ArmscyeDepth
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -(gdBodyWidth - FChest)
        dpP0.Y = ArmscyeDepth
        dpP1.X = -gdBodyWidth
        dpP1.Y = ArmscyeDepth
        ' Closes the body along the ArmscyeDepth level back to centre back.
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = NeckPt.Y - 4
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        ' The back moves left by the body width plus the sleeve length plus 3, clear of the
        ' front's sleeve.
        dpP0.X = -(gdBodyWidth + (SleeveLength + 3))
        dpP0.Y = 0
        Call SeparatePieces(104, dpP0)
    End Sub

    ''' <summary>
    ''' A shrug front with an overlapping closure. The front edge is pushed beyond centre front by
    ''' ClosureAdjustment, and the rest follows ShrugFront before the shared ShrugBack runs.
    ''' </summary>
    Friend Sub OverlapShrugFront()
        Dim SleeveLength As Double = 0
        Dim ArmscyeDepth As Double = 0
        Dim SleeveHem As Double = 0

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call CalcNeckline()
            Call CalcNeckShoulderPoints()

            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            Depth = udtMeas.Cf / 3 * 2

            SleeveHem = udtSetting.SleeveHemCir / 2
            If udtSetting.SleeveLength = 0 Then
                udtSetting.SleeveLength = udtDefault.SleeveWristLen 'default value, 1" below the wrist
            End If
            SleeveLength = udtSetting.SleeveLength

            ArmscyeDepth = gdpFNeckPt.Y / 4
            Dim ClosureAdjustment As Double = 0
            ' A snap (1) adds 2, a button (2) adds 4, and any other closure adds nothing, leaving
            ' the edge at centre front.
            Select Case udtStyle.UClosure
                Case 1 'snap
                    ClosureAdjustment = 2   '1" reveal plus snap width
                Case 2 'button
                    ClosureAdjustment = 4   '2" reveal plus button width
            End Select

            'front fold
            CfNeckPt.X = 0
            ' BustAdj is not set in this routine. The centre-front neck height takes whatever the
            ' module field holds, doubled.
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y 'marking
            dpP1.X = 0
            dpP1.Y = CfNeckPt.Y - 5
            ' Marks 5 down from the centre-front neck along x = 0.
            Call DrawMarkings(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            dpP2.X = NeckPt.X + 0.6875
            dpP2.Y = CfNeckPt.Y + 0.8125
            Call AddArcBP(dpP0, dpP1, NeckPt)
            ' The neckline arc from centre front to the neck point is measured into gdFNeckLength.
            gdFNeckLength = LENGTHOFARC(dpP0, dpP1, NeckPt)

            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            ' The overlap step goes from the centre-front neck out to +ClosureAdjustment and 0.75
            ' lower. With a button, the edge sits 4 past centre front before curving down to the
            ' chest width.
            dpP1.X = ClosureAdjustment
            dpP1.Y = CfNeckPt.Y - 0.75
            AddLineBP(dpP0, dpP1)
            dpP0.X = ClosureAdjustment
            dpP0.Y = CfNeckPt.Y - 0.75
            dpP1.X = -(FChest - 0.25)
            dpP1.Y = ArmscyeDepth
            dpP2.X = -FChest
            dpP2.Y = ArmscyeDepth
            AddArcBP(dpP0, dpP1, dpP2)

            dpP1.X = NeckPt.X - (udtMeas.ShLth + SleeveLength)
            dpP1.Y = NeckPt.Y
            AddLineBP(NeckPt, dpP1)

            dpP0.X = NeckPt.X - (udtMeas.ShLth + SleeveLength)
            dpP0.Y = NeckPt.Y
            dpP1.X = NeckPt.X - (udtMeas.ShLth + SleeveLength)
            dpP1.Y = NeckPt.Y - SleeveHem
            AddLineBP(dpP0, dpP1)

            dpP0.X = NeckPt.X - (udtMeas.ShLth + SleeveLength)
            dpP0.Y = NeckPt.Y - SleeveHem
            dpP1.X = -(FChest + 4 + SleeveHem)
            dpP1.Y = NeckPt.Y - SleeveHem
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(FChest + 4 + SleeveHem)
            dpP0.Y = NeckPt.Y - SleeveHem
            dpP1.X = -FChest
            dpP1.Y = ArmscyeDepth + 0.25
            dpP1.X = -(FChest + 4 + SleeveHem - 0.25)
            dpP1.Y = NeckPt.Y - SleeveHem
            dpP2.X = -FChest
            dpP2.Y = ArmscyeDepth
            AddArcBP(dpP2, dpP1, dpP0)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

            dpP0.X = -8
            dpP0.Y = gdpBNeckPt.Y - 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            Call ShrugBack()
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
#End Region

#Region "BoleroJacket"
    ''' <summary>
    ''' Drafts a waist-length bolero front on layer 100 with a cut-away curved front edge and
    ''' armhole. It then passes its side-seam length to BoleroJacketBack so the back side seam
    ''' matches.
    ''' </summary>
    Friend Sub BoleroJacketFront()
        'front bodice

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)

            ' A zero finished length puts the hem on the waistline, y = 0.
            FrontFinLength = 0
            Depth = udtMeas.Cb * 0.44
            ' SideDartPt takes its x from the bust point at chest depth. Only its y is used below,
            ' as the height where the front edge turns.
            SideDartPt.X = -udtMeas.BustPoint
            SideDartPt.Y = Depth
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5

            Call CalcNeckShoulderPoints()

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

            ' The upper front edge curves from the neck point down to (−0.5, Depth). Its bend
            ' point is derived 2 from that end toward the neck, then nudged 0.25 toward centre
            ' front.
            dpP0.X = -0.5
            dpP0.Y = SideDartPt.Y
            Call Locate(dpP0, gdpFNeckPt, 2, dpP1)
            dpP1.X = dpP1.X + 0.25
            AddArcBP(gdpFNeckPt, dpP1, dpP0)

            AddLineBP(gdpFNeckPt, ShoulderPt)
            gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop)

            ' The side waist is 1 in from the arm point, so the side seam leans inward toward the
            ' waist.
            FSideWaist.X = FArmDepth.X + 1
            FSideWaist.Y = 0
            AddLineBP(FArmDepth, FSideWaist)
            ' The lower front edge sweeps from (−0.5, Depth) to the side waist, bent by a point
            ' 0.25 beyond it. This cuts the front away below the chest.
            dpP0.X = -0.5
            dpP0.Y = SideDartPt.Y
            dpP1.X = FSideWaist.X + 0.25
            dpP1.Y = FSideWaist.Y
            AddArcBP(dpP0, dpP1, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = -2
            dpP0.Y = ShoulderPt.Y - 1
            dpP1.X = dpP0.X
            dpP1.Y = 2
            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = ShoulderPt.X + 1
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

            ' Passes the front side-seam length explicitly. Inside BoleroJacketBack, the parameter
            ' of the same name hides the global.
            Call BoleroJacketBack(gdFSideseamLength)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the bolero back on layer 104 and ties its side-seam length to the front value passed
    ''' in.
    ''' </summary>
    Friend Sub BoleroJacketBack(ByVal gdFSideseamLength As Double)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        'back bodice
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        BackFinLength = 0
        Depth = udtMeas.Cb * 0.44
        Call CalcNeckline()
        Call CalcNeckShoulderPoints()

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The arm-depth height here is measured from Cf rather than from the chest depth. It is
        ' replaced a few lines below.
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        Call DrawNecklineBack(0, 0, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        AddLineBP(BNeckPt, ShoulderPt)

        ' The earlier BSideWaist value is replaced. The side waist sits 1 outward of the arm point
        ' on the waistline.
        BSideWaist.X = BArmDepth.X - 1
        BSideWaist.Y = 0
        ' BArmDepth is re-derived from BSideWaist using the front side-seam length, so both side
        ' seams are the same length.
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ' ArmscyeTop is computed after BArmDepth moves, so its halfway height follows the adjusted
        ' arm point.
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        Call DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop)

        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        ' The back hem runs along y = 0 from centre back to the side waist.
        AddLineBP(dpP0, BSideWaist)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If

        'separate pieces
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
#End Region

#Region "HoodedCoverup"
    ''' <summary>
    ''' Drafts a boxy hooded cover-up front: a V neck stepping to centre front, a horizontal
    ''' shoulder, a straight armhole slit and a straight side. The back and the hood follow and use
    ''' lengths recorded here.
    ''' </summary>
    Friend Sub HoodedCoverupFront()
        Dim W As Double

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Ff = udtMeas.Cf + 2.75
            FSw = udtMeas.FWidth / 2
            ' The shoulder slope is the hypotenuse over half the front width. gdFSlope 17 and FSw
            ' 8 give sqrt(289 − 64) = 15. If gdFSlope is below FSw, Math.Sqrt returns NaN and the
            ' points built from it are NaN as well.
            FShHt = Math.Sqrt((gdFSlope ^ 2) - (FSw ^ 2))
            RiseA = Ff - FShHt
            ' Cf 15 gives Ff 17.75 and RiseA 2.75. ShLth 5 then gives RiseB = 25 − 7.5625 =
            ' 17.4375, and FShRise = 8 − 4.176 ≈ 3.824. A negative RiseB also gives NaN.
            RiseB = (udtMeas.ShLth ^ 2) - (RiseA ^ 2)
            FShRise = FSw - Math.Sqrt(RiseB)

            Depth = udtMeas.Cb * 0.44
            FinLength = -udtSetting.FinLength
            ' Both widths get 3 extra over the quarter measurement for a loose fit.
            FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 + 3
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 3
            ' W is taken from the neck height before gdpFNeckPt is reassigned below, so it uses
            ' the value set by earlier code.
            W = gdpFNeckPt.Y / 2
            ' S is the horizontal shoulder run. ChestCir 36, ChestEase 4 and NeckWidth 1 give
            ' FChest 13 and S 9.5.
            Dim S As Double = FChest - 2.5 - udtSetting.NeckWidth
            ' The neck point sits FShRise from centre front at height Ff. The shoulder point is S
            ' farther out at the same height, so the shoulder is horizontal.
            gdpFNeckPt.X = -FShRise
            gdpFNeckPt.Y = Ff
            gdpFShldPt.X = gdpFNeckPt.X - S
            gdpFShldPt.Y = gdpFNeckPt.Y

            dpP0.X = 0
            ' The centre-front line reaches SeamAll beyond the neck bottom and below the hem so it
            ' spans the seam allowance.
            dpP0.Y = (udtMeas.Cf / 3) + udtSetting.SeamAll 'marking
            dpP1.X = 0
            dpP1.Y = FinLength - udtSetting.SeamAll
            Call DrawCF(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            ' The handle of the line just drawn is tagged as the mirror line for this piece.
            Call SetMirrorLineXData(glEHandle0)

            dpP0.X = -0.125
            dpP0.Y = 1
            Call DrawPlaceOnFoldText(dpP0, gdRAngle)

            dpP1.X = -2
            dpP1.Y = (udtMeas.Cf / 3)
            ' The V neck runs from the neck point to a point 2 from centre front at Cf/3. A short
            ' horizontal line then closes it at centre front. That notched length becomes
            ' gdFNeckLength, which the hood uses.
            AddLineBP(gdpFNeckPt, dpP1)
            gdFNeckLength = LINELENGTH(gdpFNeckPt, dpP1)
            Call DrawTriangleMarking(dpP1)
            dpP0.X = -2
            dpP0.Y = (udtMeas.Cf / 3)
            dpP1.X = 0
            dpP1.Y = (udtMeas.Cf / 3)
            AddLineBP(dpP0, dpP1)

            dpP1.X = gdpFNeckPt.X - S
            dpP1.Y = gdpFNeckPt.Y
            AddLineBP(gdpFNeckPt, dpP1)
            CircleMarking(gdpFNeckPt)

            ' The armhole is a vertical slit of length W straight down from the shoulder end,
            ' recorded as gdFArmLength.
            dpP0.X = gdpFNeckPt.X - S
            dpP0.Y = gdpFNeckPt.Y
            dpP1.X = gdpFNeckPt.X - S
            dpP1.Y = gdpFNeckPt.Y - W
            AddLineBP(dpP0, dpP1)
            gdFArmLength = LINELENGTH(dpP0, dpP1)

            dpP0.X = gdpFNeckPt.X - S
            dpP0.Y = gdpFNeckPt.Y - W
            dpP1.X = gdpFNeckPt.X - S
            dpP1.Y = FinLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = gdpFNeckPt.X - S
            dpP0.Y = FinLength
            dpP1.X = 0
            dpP1.Y = FinLength
            AddLineBP(dpP0, dpP1)
            ' The hem width runs from the side to centre front. HoodedCoverupBack later overwrites
            ' gdFHemline with the back width.
            gdFHemline = LINELENGTH(dpP0, dpP1)

            dpP1.X = gdpFNeckPt.X - S
            dpP1.Y = gdpFNeckPt.Y - W
            Call FilledRectangleMarking(dpP1)

            dpP0.X = -8
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If
            ' The order matters: the back sets gdBNeckLength, and the hood needs both it and
            ' gdFNeckLength from here.
            Call HoodedCoverupBack()
            Call CoverUpHood()
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the cover-up back on layer 104 as the mirror of the front, using the front neck height
    ''' and the module Depth left by HoodedCoverupFront.
    ''' </summary>
    Friend Sub HoodedCoverupBack()
        Dim W As Double
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' This simplifies to Depth + Cb/2 + 0.375. Depth 7.04 and Cb 16 give 15.415.
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1.625
        ' Half of the half neck, less 1. NeckCir 14 gives (7.5 − 1)/2 = 3.25.
        Dim N As Double = ((udtMeas.NeckCir + 1) / 2 - 1) / 2
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4 + 3

        Dim S As Double
        BHip = gdpBNeckPt.X + S
        FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 3
        ' gdpFNeckPt.Y is now Ff as set by the front, so W is Ff/2.
        W = gdpFNeckPt.Y / 2

        FinLength = -udtSetting.FinLength
        S = FChest - 2.5 - udtSetting.NeckWidth
        ' The back neck point sits N + 0.25 from centre back, at the front neck height. The
        ' shoulder extends S outward in +x.
        gdpBNeckPt.X = -(gdBodyWidth - N - 0.25)
        gdpBNeckPt.Y = gdpFNeckPt.Y
        gdpBShldPt.X = gdpBNeckPt.X + S
        gdpBShldPt.Y = gdpBNeckPt.Y

        dpP0.X = -gdBodyWidth
        dpP0.Y = gdpBNeckPt.Y - 1 + udtSetting.SeamAll 'marking
        dpP1.X = -gdBodyWidth
        dpP1.Y = FinLength - udtSetting.SeamAll
        Call DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = gdpBNeckPt.Y - 5
        Call DrawPlaceOnFoldText(dpP0, gdRAngle)

        dpP0.X = -gdBodyWidth
        dpP0.Y = gdpBNeckPt.Y - 1
        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = gdpBNeckPt.Y - 1
        ' The back neck arc starts 1 below neck height at centre back. Its length becomes
        ' gdBNeckLength for the hood.
        Call AddArcBP(dpP0, dpP1, gdpBNeckPt)
        gdBNeckLength = LENGTHOFARC(dpP0, dpP1, gdpBNeckPt)

        dpP1.X = gdpBNeckPt.X + S
        dpP1.Y = gdpBNeckPt.Y
        AddLineBP(gdpBNeckPt, dpP1)

        dpP0.X = gdpBNeckPt.X + S
        dpP0.Y = gdpBNeckPt.Y
        dpP1.X = gdpBNeckPt.X + S
        dpP1.Y = gdpBNeckPt.Y - W
        AddLineBP(dpP0, dpP1)
        gdBArmLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = FinLength
        dpP1.X = gdpBNeckPt.X + S
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)
        gdFHemline = LINELENGTH(dpP0, dpP1)

        dpP0.X = gdpBNeckPt.X + S
        dpP0.Y = gdpBNeckPt.Y - W
        dpP1.X = gdpBNeckPt.X + S
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)

        dpP1.X = gdpBNeckPt.X + S
        dpP1.Y = gdpBNeckPt.Y - W
        Call FilledCircleMarking(dpP1)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If
        'separate pieces
        dpP0.X = -(12 + Math.Abs(FChest - FHip))
        dpP0.Y = 0
        Call SeparatePieces(104, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts the hood on layer 116 from fixed dimensions: W 12 tall and h 10 deep. Its neck seam
    ''' is sized from gdBNeckLength and gdFNeckLength, so both the cover-up front and back must run
    ''' first.
    ''' </summary>
    Friend Sub CoverUpHood()

        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)
        Dim W As Double = 12
        Dim h As Double = 10

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -0.5
        dpP1.Y = W / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = gdBNeckLength
        dpP1.Y = 0
        ' P0 is placed with LinePt at gdBNeckLength from the origin at −30°. That part of the hood
        ' neck is curved to P0 and notched with a circle, like the back neck.
        LinePt(dpP0, dpP1, gdBNeckLength, DEG2RAD(-30), P0)
        Locate(dpP0, P0, 0.25, dpP1)
        dpP1.X = dpP1.X + 0.1
        AddArcBP(dpP0, dpP1, P0)
        CircleMarking(P0)

        dpP1.X = h - 4
        dpP1.Y = P0.Y - gdFNeckLength

        ' P1 continues gdFNeckLength from P0 toward a point at x = h − 4. The triangle notch there
        ' matches the triangle at the front V-neck corner.
        Locate(P0, dpP1, gdFNeckLength, P1)
        AddLineBP(P0, P1)
        DrawTriangleMarking(P1)

        dpP0.X = h
        dpP0.Y = P1.Y
        dpP1.X = h
        dpP1.Y = W
        ' The hood's front edge runs vertically at x = h from the neck seam up to the top.
        DrawCF(dpP0, dpP1)

        dpP0.X = h
        dpP0.Y = W
        dpP1.X = h / 2
        dpP1.Y = W
        AddLineBP(dpP0, dpP1)

        ' The crown curves from halfway along the top down to (−0.5, W/2), the top of the short
        ' back line drawn first.
        dpP0.X = h / 2
        dpP0.Y = W
        dpP1.X = h / 2 - 0.25
        dpP1.Y = W
        dpP2.X = -0.5
        dpP2.Y = W / 2
        AddArcBP(dpP0, dpP1, dpP2)

        ' Adds a strip 1 wide beyond the x = h edge, from the top down to the neck seam level,
        ' closed back to P1.
        dpP0.X = h
        dpP0.Y = W
        dpP1.X = h + 1
        dpP1.Y = W
        AddLineBP(dpP0, dpP1)

        dpP0.X = h + 1
        dpP0.Y = W
        dpP1.X = h + 1
        dpP1.Y = P1.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = h + 1
        dpP0.Y = P1.Y
        AddLineBP(P1, dpP0)

        dpP0.X = 4
        dpP0.Y = W / 2
        gsPieceName = "Hood"
        Call DrawText(dpP0, 116)

        If udtSetting.SeamAll > 0 Then
            AddSeams(116, colUCollar, True)
        End If

        ' The hood moves 2.5 body widths left and 6 up.
        dpP0.X = -(gdBodyWidth * 2.5)
        dpP0.Y = 6
        Call SeparatePieces(116, dpP0)
    End Sub
#End Region

#Region "HoodedJacket"
    ''' <summary>
    ''' Drafts a hooded jacket front on layer 100 with the lower hood attached above the neck, a
    ''' sleeve continuing the shoulder line, and a curved underarm. It then calls HoodedJacketBack,
    ''' which reuses gdFShLth and the front neck and shoulder heights.
    ''' </summary>
    Friend Sub HoodedJacketFront()
        Dim SleeveEnd As Point2d
        Dim SleeveHemPt As Point2d

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call CalcNeckline()
            Call CalcNeckShoulderPoints()

            FinLength = -udtSetting.FinLength
            HemAllowance = udtSetting.HemWidth
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
            Depth = udtMeas.Cb * 0.44
            ' Chest and hip are set to the larger of the two, so the side drops straight from the
            ' arm point to the hem.
            If FChest > FHip Then
                FHip = FChest
            Else
                FChest = FHip
            End If
            ' The shoulder end is raised 0.5 and the shoulder length remeasured. The back adds
            ' 0.75 to this value.
            gdpFShldPt.Y = gdpFShldPt.Y + 0.5
            gdFShLth = LINELENGTH(gdpFNeckPt, gdpFShldPt)
            FArmDepth.X = -FHip
            FArmDepth.Y = Depth
            dpP0.X = 0
            dpP0.Y = udtMeas.Cf + 17 'marking
            dpP1.X = 0
            dpP1.Y = FinLength
            Call DrawCF(dpP0, dpP1) 'mark

            ' The front extends 5 past centre front, from the hood top at Cf + 17.25 down to the
            ' hem.
            dpP0.X = 5
            dpP0.Y = udtMeas.Cf + 17.25
            dpP1.X = 5
            dpP1.Y = FinLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = -2.25
            dpP0.Y = udtMeas.Cf + 17
            dpP1.X = 5
            dpP1.Y = udtMeas.Cf + 17.25
            AddLineBP(dpP0, dpP1)

            dpP0.X = -2.25
            dpP0.Y = udtMeas.Cf + 17
            dpP1.X = gdpFNeckPt.X
            dpP1.Y = gdpFNeckPt.Y + 8.25
            dpP2.X = gdpFNeckPt.X
            dpP2.Y = gdpFNeckPt.Y + 8
            AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = gdpFNeckPt.X
            dpP0.Y = gdpFNeckPt.Y + 2
            dpP1.X = gdpFNeckPt.X
            dpP1.Y = gdpFNeckPt.Y + 8
            AddLineBP(dpP0, dpP1)

            dpP0.X = gdpFNeckPt.X
            dpP0.Y = gdpFNeckPt.Y + 2
            dpP1.X = gdpFNeckPt.X
            dpP1.Y = gdpFNeckPt.Y + 1.75
            Locate(gdpFNeckPt, gdpFShldPt, 2, dpP2)
            AddArcBP(dpP0, dpP1, dpP2)

            AddLineBP(dpP2, gdpFShldPt)

            ' The notches at neck + 2 and neck + 8 are 6 apart, the same spacing as the two
            ' notches on the back hood piece.
            dpP0.X = gdpFNeckPt.X
            dpP0.Y = gdpFNeckPt.Y + 2
            DrawTriangleMarking(dpP0)

            dpP0.X = gdpFNeckPt.X
            dpP0.Y = gdpFNeckPt.Y + 8
            DrawTriangleMarking(dpP0)

            RectangleMarking(gdpFShldPt)

            ' The sleeve continues the shoulder line for gdFShLth + SleeveLength from the neck
            ' point.
            Locate(gdpFNeckPt, gdpFShldPt, gdFShLth + udtSetting.SleeveLength, SleeveEnd)
            AddLineBP(gdpFShldPt, SleeveEnd)

            ' The sleeve hem is half the hem circumference, turned a right angle from the shoulder
            ' line. A hem circumference of 12 gives 6.
            Locate(SleeveEnd, gdpFShldPt, udtSetting.SleeveHemCir / 2, SleeveHemPt)
            LinePt(SleeveEnd, SleeveHemPt, udtSetting.SleeveHemCir / 2, -gdRAngle, SleeveHemPt)
            AddLineBP(SleeveEnd, SleeveHemPt)

            LinePt(SleeveHemPt, SleeveEnd, udtSetting.SleeveHemCir / 2, -gdRAngle, P0)
            dpP1.X = -FHip
            dpP1.Y = FinLength
            FindInt(SleeveHemPt, P0, FArmDepth, dpP1, P1)

            ' The underarm bend point is 2.5 from FArmDepth down the side, turned by half a right
            ' angle. The arc joins points 6 along the side and 6 along the sleeve underarm,
            ' rounding the corner between them.
            Locate(FArmDepth, dpP1, 2.5, P0)
            LinePt(FArmDepth, P0, 2.5, -gdRAngle / 2, P0)

            Locate(FArmDepth, dpP1, 6, P1)
            Locate(FArmDepth, SleeveHemPt, 6, P2)
            AddArcBP(P1, P0, P2)
            AddLineBP(dpP1, P1)
            AddLineBP(SleeveHemPt, P2)

            dpP0.X = 5
            dpP0.Y = FinLength
            dpP1.X = -FHip
            dpP1.Y = FinLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(FHip - 2)
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If
            Call HoodedJacketBack()
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the hooded jacket back on layer 104 and the back hood panel on layer 132. Neck and
    ''' shoulder heights are forced to the front values so the shoulder seams align.
    ''' </summary>
    Friend Sub HoodedJacketBack()
        FinLength = -udtSetting.FinLength
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4

        Depth = udtMeas.Cb * 0.44
        If BChest > BHip Then
            BHip = BChest
        Else
            BChest = BHip
        End If

        ' Same form as the cover-up: Depth + Cb/2 + 0.375.
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625
        Fb = Cb + 1.625
        Bsw = udtMeas.BWidth / 2 + gdDesignEase
        Blade = Bsw - 0.5 + udtSetting.BChestWidth

        ' Same right-triangle rule as the cover-up front, using the back slope over half the back
        ' width plus design ease. A slope below Bsw gives NaN.
        BShHt = Math.Sqrt((gdBSlope ^ 2) - (Bsw ^ 2))
        Neck = ((udtMeas.NeckCir + 1) / 2 - 1) / 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        ShldNeck.X = -(gdBodyWidth - (Neck - 0.25))
        ShldNeck.Y = Fb
        ShldArm.X = -(gdBodyWidth - Bsw)
        ShldArm.Y = BShHt
        Call Locate(ShldNeck, ShldArm, udtSetting.NeckWidth, gdpBNeckPt)
        ' The back shoulder is 0.75 longer than the front's gdFShLth.
        Call Locate(gdpBNeckPt, ShldArm, gdFShLth + 0.75, gdpBShldPt)

        ' Forcing the y values to the front's makes both shoulder lines start and end at the same
        ' heights. The neck point then moves 0.75 toward the shoulder.
        gdpBNeckPt.Y = gdpFNeckPt.Y
        gdpBShldPt.Y = gdpFShldPt.Y

        Call Locate(gdpBNeckPt, gdpBShldPt, 0.75, gdpBNeckPt)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        dpP0.X = -gdBodyWidth
        dpP0.Y = Cb + udtSetting.SeamAll 'marking
        dpP1.X = -gdBodyWidth
        dpP1.Y = FinLength - udtSetting.SeamAll
        Call DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        dpP0.X = -(gdBodyWidth - 0.25)
        dpP0.Y = Cb / 2
        Call DrawCBText(dpP0)

        ' The back neck arc ends 0.5 above the neck point. Its length is gdBNeckLength, which also
        ' sets the width of the hood panel's base.
        dpP0.X = -gdBodyWidth
        dpP0.Y = Cb
        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = Cb
        dpP2.X = gdpBNeckPt.X
        dpP2.Y = gdpBNeckPt.Y + 0.5
        AddArcBP(dpP0, dpP1, dpP2)
        gdBNeckLength = LENGTHOFARC(dpP0, dpP1, dpP2)

        dpP0.X = gdpBNeckPt.X
        dpP0.Y = gdpBNeckPt.Y + 0.5
        Locate(gdpBShldPt, gdpBNeckPt, 0.25, dpP1)
        AddArcBP(dpP0, dpP1, gdpBShldPt)

        RectangleMarking(gdpBShldPt)
        Dim SleeveEnd As Point2d
        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth + udtSetting.SleeveLength, SleeveEnd)
        AddLineBP(gdpBShldPt, SleeveEnd)

        Dim SleeveHemPt As Point2d
        Locate(SleeveEnd, gdpBShldPt, udtSetting.SleeveHemCir / 2, SleeveHemPt)
        ' A positive right angle turns the back sleeve hem in the direction opposite to the front.
        LinePt(SleeveEnd, SleeveHemPt, udtSetting.SleeveHemCir / 2, gdRAngle, SleeveHemPt)
        AddLineBP(SleeveEnd, SleeveHemPt)

        LinePt(SleeveHemPt, SleeveEnd, udtSetting.SleeveHemCir / 2, gdRAngle, P0)
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = FinLength
        FindInt(SleeveHemPt, P0, BArmDepth, dpP1, P1)

        Locate(BArmDepth, dpP1, 2.5, P0)
        LinePt(BArmDepth, P0, 2.5, gdRAngle / 2, P0)

        Locate(BArmDepth, dpP1, 6, P1)
        Locate(BArmDepth, SleeveHemPt, 6, P2)
        AddArcBP(P1, P0, P2)
        AddLineBP(dpP1, P1)
        AddLineBP(SleeveHemPt, P2)

        dpP0.X = -gdBodyWidth
        dpP0.Y = FinLength
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)

        '   Draw CB neck
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)
        'cb neck
        dpP0.X = -gdBodyWidth
        dpP0.Y = Cb
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = Cb
        dpP2.X = -(gdBodyWidth - gdBNeckLength)
        dpP2.Y = Cb + 0.5
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -gdBodyWidth
        dpP0.Y = Cb
        dpP1.X = -gdBodyWidth
        dpP1.Y = Cb + 0.25
        dpP2.X = -(gdBodyWidth + 0.75)
        dpP2.Y = Cb + 8
        AddArcBP(dpP0, dpP1, dpP2)
        'CF hood
        dpP0.X = -(gdBodyWidth + 0.75)
        dpP0.Y = Cb + 8
        dpP1.X = -(gdBodyWidth - 5.25)
        dpP1.Y = Cb + 14.5
        dpP2.X = -(gdBodyWidth - 5.5)
        dpP2.Y = Cb + 14.5
        AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -(gdBodyWidth - 5.5)
        dpP0.Y = Cb + 14.5
        dpP1.X = -(gdBodyWidth - 5.5)
        dpP1.Y = Cb + 8
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 5.5)
        dpP0.Y = Cb + 8
        DrawTriangleMarking(dpP0)

        dpP0.X = -(gdBodyWidth - 5.5)
        dpP0.Y = Cb + 8
        dpP1.X = -(gdBodyWidth - 5.5)
        dpP1.Y = Cb + 7.75
        dpP2.X = -(gdBodyWidth - gdBNeckLength)
        dpP2.Y = Cb + 0.5
        AddArcBP(dpP0, dpP1, dpP2)
        ' The second notch is 6 along the inner arc from the Cb + 8 notch, matching the 6 spacing
        ' of the front hood notches.
        LocatePtArc(dpP0, dpP1, dpP2, 6, P0)
        DrawTriangleMarking(P0)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Cb / 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Cb + 7.75
        gsPieceName = "Hood"
        Call DrawText(dpP0, 132)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(132, colYBack, True)
        End If

        'separate pieces
        dpP0.X = -(udtSetting.SleeveLength * 2)
        dpP0.Y = 0
        Call SeparatePieces(104, dpP0)

        dpP0.X = -(gdShWrist * 2)
        dpP0.Y = 2
        Call SeparatePieces(132, dpP0)
    End Sub
#End Region

#Region "Poncho"
    ''' <summary>
    ''' Drafts poncho front and back in one routine: a shoulder line extended to a wrist point, a
    ''' lower-half side seam, and two arcs from the side and the wrist meeting at a common point.
    ''' The back reuses the front's shoulder length, wrist height and meeting-point distance.
    ''' </summary>
    Friend Sub PonchoFront()
        Dim GlWristLth As Double
        Dim PonchoSlope As Double
        Dim bd As Double
        Dim FExt As Double

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call GetHip(FHip, BHip)
            FrontFinLength = -udtSetting.FinLength
            ' The wrist reaches 6 beyond the sleeve length.
            GlWristLth = udtSetting.SleeveLength + 6
            ' The length is negative, so the arm arcs meet 10% of the length below the waist. A
            ' length of 20 gives −2.
            PonchoSlope = FrontFinLength * 0.1

            HemAllowance = udtSetting.HemWidth

            Dim BExt As Double = 0
            Call GetExtensions(FExt, BExt)
            Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            AddLineBP(gdpFNeckPt, gdpFShldPt)
            gdFShLth = LINELENGTH(gdpFNeckPt, gdpFShldPt)

            Locate(gdpFNeckPt, gdpFShldPt, GlWristLth + gdFShLth, P0)
            AddLineBP(gdpFShldPt, P0) 'draw wrist line

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Call DrawHemline(dpP0, dpP1)

            '   draw side seam & arm curve
            dpP0.X = -FHip
            dpP0.Y = FrontFinLength * 0.5
            FSideHem.X = -FHip
            FSideHem.Y = FrontFinLength
            AddLineBP(dpP0, FSideHem) 'side seam marking

            FilledRectangleMarking(dpP0)

            dpP0.X = -FHip
            dpP0.Y = FrontFinLength * 0.5
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength * 0.5 + 0.25
            ' The arcs meet at three quarters of (P0.X + FHip). For example, P0.X −30 and FHip 12
            ' give −13.5. bd keeps the absolute distance for the back.
            dpP2.X = (P0.X + FHip) * 0.75
            dpP2.Y = PonchoSlope
            AddArcBP(dpP0, dpP1, dpP2)
            FilledCircleMarking(dpP2)
            dpP2.X = (P0.X + FHip) * 0.75
            dpP2.Y = PonchoSlope
            dpP1.X = P0.X + 0.25
            dpP1.Y = P0.Y - 0.5
            AddArcBP(P0, dpP1, dpP2)
            bd = Math.Abs(dpP2.X)
            '   DrawMarkings
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -2
            dpP1.Y = 0
            Call DrawMarkings(dpP0, dpP1)

            ' Style 29 adds a line from the front extension at the waist to the centre-front hem,
            ' plus two marks at the hem-width corner.
            If udtStyle.FNeckline = 29 Then
                dpP0.X = FExt
                dpP0.Y = 0
                dpP1.X = 0
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = udtSetting.SeamAll
                dpP0.Y = FrontFinLength
                dpP1.X = udtSetting.SeamAll
                dpP1.Y = FrontFinLength - udtSetting.HemWidth
                Call DrawMarkings(dpP0, dpP1)

                dpP0.X = 0
                dpP0.Y = FrontFinLength - udtSetting.HemWidth
                dpP1.X = udtSetting.SeamAll
                dpP1.Y = FrontFinLength - udtSetting.HemWidth
                Call DrawMarkings(dpP0, dpP1)

            End If

            If udtSetting.SeamAll > 0 Then
                ' The straight hem allowance is drawn before AddSeams, as in the other pieces.
                Call DrawStraightFrontHemline(FSideHem)
                Call AddSeams(100, colUFront, True)
            End If
            dpP0.X = -(FHip - 2)
            dpP0.Y = Depth
            gsPieceName = "Poncho Front"
            Call DrawStyleText(dpP0, 100)

            Call DrawNecklineBack(FrontFinLength, HemAllowance, 104, colUBack)

            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)

            ' The back shoulder end is set at the front's shoulder length from the back neck
            ' point.
            Call Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, gdpBShldPt)
            AddLineBP(gdpBNeckPt, gdpBShldPt)

            Call Locate(gdpBNeckPt, gdpBShldPt, GlWristLth + gdFShLth, P1)

            ' P1 is given the front wrist's height before the second Locate. This ties the back
            ' wrist line's direction to the front wrist level.
            P1.Y = P0.Y
            Call Locate(gdpBNeckPt, P1, GlWristLth + gdFShLth, P1)
            AddLineBP(gdpBShldPt, P1) 'wrist line

            dpP0.X = -gdBodyWidth
            dpP0.Y = FrontFinLength
            BSideHem.X = -(gdBodyWidth - BHip)
            BSideHem.Y = FrontFinLength
            Call DrawHemline(dpP0, BSideHem)

            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = FrontFinLength * 0.5
            dpP1.X = -(gdBodyWidth - BHip)
            dpP1.Y = FrontFinLength
            AddLineBP(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - BHip)
            dpP0.Y = FrontFinLength * 0.5
            dpP1.X = -(gdBodyWidth - BHip)
            dpP1.Y = FrontFinLength * 0.5 + 0.25
            ' The back meeting point is bd in from centre back, mirroring the front's distance
            ' from centre front.
            dpP2.X = -(gdBodyWidth - bd)
            dpP2.Y = PonchoSlope
            AddArcBP(dpP0, dpP1, dpP2)
            FilledRectangleMarking(dpP0)
            FilledCircleMarking(dpP2)
            dpP2.X = -(gdBodyWidth - bd)
            dpP2.Y = PonchoSlope
            dpP1.X = P1.X - 0.25
            dpP1.Y = P1.Y - 0.5
            AddArcBP(P1, dpP1, dpP2)

            If udtSetting.SeamAll > 0 Then
                Call DrawStraightBackHemline(BSideHem)
                Call AddSeams(104, colUBack, True)
            End If

            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = Depth
            gsPieceName = "Poncho Back"
            Call DrawText(dpP0, 104)

            ' The back moves a fixed 50 to the left.
            dpP0.X = -50
            dpP0.Y = 0
            Call SeparatePieces(104, dpP0)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
#End Region

#Region "Capelet"
    ''' <summary>
    ''' Drafts a short capelet that ends at arm depth. It uses the cape's widened Bust and shoulder
    ''' arcs, with FrontFinLength set to Depth so the hem is at the arm point.
    ''' </summary>
    Friend Sub Capelet()
        Dim Bust As Double = 0

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Depth = udtMeas.Cb * 0.44 - 2
            Chest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 0.5
            Bust = Chest + (Chest / 4)
            ' Example: Cb 16 gives Depth 5.04, so both hems sit at y 5.04, the same level as the
            ' arm points.
            FrontFinLength = Depth
            BackFinLength = FrontFinLength
            FArmDepth.X = -Bust
            FArmDepth.Y = Depth
            HemAllowance = udtSetting.HemWidth
            Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)

            dpP1.X = -(Bust - 0.25)
            dpP1.Y = Depth + 1
            AddArcBP(gdpFNeckPt, dpP1, FArmDepth)

            ' Hem shape 1 runs the front hem to centre front. Shape 6 stops it 3 short at x −3.
            ' Any other value draws no front hemline, but the straight hem allowance below is
            ' still added when SeamAll > 0.
            Select Case udtStyle.HemShape
                Case 1
                    FCenterHem.X = 0
                    FCenterHem.Y = FrontFinLength
                    Call DrawHemline(FArmDepth, FCenterHem)

                Case 6
                    FCenterHem.X = -3
                    FCenterHem.Y = FrontFinLength
                    Call DrawHemline(FArmDepth, FCenterHem)
            End Select

            If udtSetting.SeamAll > 0 Then
                Call DrawStraightFrontHemline(FArmDepth)
                Call AddSeams(100, colUFront, True)
            End If

            dpP0.X = -(Bust - 2)
            dpP0.Y = Depth + 3
            gsPieceName = "Capelet Front"
            Call DrawStyleText(dpP0, 100)

            Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            ' As in the cape, the back arm point is 0.5 narrower than the front, measured from
            ' centre back.
            BArmDepth.X = -(gdBodyWidth - (Bust - 0.5))
            BArmDepth.Y = Depth

            dpP1.X = -(gdBodyWidth - (Bust - 0.75))
            dpP1.Y = Depth + 1
            AddArcBP(gdpBNeckPt, dpP1, BArmDepth)

            ' The back hem is always drawn to centre back, whatever the HemShape.
            BCenterHem.X = -gdBodyWidth
            BCenterHem.Y = FrontFinLength
            Call DrawHemline(BArmDepth, BCenterHem)

            If udtSetting.SeamAll > 0 Then
                Call DrawStraightBackHemline(BArmDepth)
                Call AddSeams(104, colUBack, True)
            End If

            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = Depth + 3
            gsPieceName = "Capelet Back"
            Call DrawText(dpP0, 104)

            'copy of back pattern
            Call GetSeparatePiecesBackOffset(dpP0)
            Call SeparatePieces(104, dpP0)
        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
#End Region

End Module
