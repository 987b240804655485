' Drafts shirt, caftan, tie-top, waistband-top, twist-top, sheath and tie-blouse bodice pieces on
' the active CAD drawing as lines, arcs, markings, labels and seam allowances. Each style is a
' pair of Friend Subs. The front routine works out widths from udtMeas and udtSetting, draws the
' front, and in most styles ends by calling its back routine. The back routine then relies on
' values the front left behind, such as gdFShLth, gdFSideseamLength, FArmDepth, Depth and the fin
' lengths. Points and measurements are module-level fields shared by all routines, so values carry
' from one call to the next and many fields double as scratch. Front pieces put centre front at X
' = 0 with the piece at negative X, back pieces measure from centre back at X = -gdBodyWidth, and
' side waist points sit at Y = 0.
Option Strict Off
Option Explicit On

Imports System.Math
Imports CADEngineCameo.NET

Module modShirtStyles
    ''' <summary>
    ''' Layer colour filled by each GetLayer call together with iLayerNum, and passed on to the
    ''' skirt routines so skirt lines land on the same layer as the bodice.
    ''' </summary>
    Private colLayerColor As Color

    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' The point fields from here down are shared by every routine in the module and are not reset
    ''' between calls. A back routine or DressShirtYoke that reads NeckPt, ShoulderPt, FYokeNeck,
    ''' FYokeArm, FArmDepth or Depth gets whatever the last front routine stored there.
    ''' </summary>
    Dim NeckPt As Point2d = New Point2d()
    Dim BNeckPt As Point2d = New Point2d()
    Dim ArmscyeBottom As Point2d = New Point2d()
    Dim ShoulderRight As Point2d = New Point2d()
    Dim ShoulderLeft As Point2d = New Point2d()
    Dim FSideHem As Point2d = New Point2d()
    Dim BSideHem As Point2d = New Point2d()
    Dim WaistRightDart As Point2d = New Point2d()
    Dim WaistLeftDart As Point2d = New Point2d()
    ''' <summary>
    ''' Full waist dart widths from GetFrontDartWidth and GetBackDartWidth. The princess routines
    ''' place half of this width on each side of the dart point's X to get the two waist dart legs.
    ''' </summary>
    Dim FWDart As Double = 0
    Dim BWDart As Double = 0
    Dim CfNeckPt As Point2d = New Point2d()
    Dim ShoulderPt As Point2d = New Point2d()
    Dim BShoulderPt As Point2d = New Point2d()
    Dim FUDartPoint As Point2d = New Point2d()
    Dim FLDartPoint As Point2d = New Point2d()
    Dim BUDartPoint As Point2d = New Point2d()
    Dim BLDartPoint As Point2d = New Point2d()
    Dim SideTop As Point2d = New Point2d()
    Dim SideBottom As Point2d = New Point2d()
    Dim SideDartCenter As Point2d = New Point2d()
    Dim SideDartPt As Point2d = New Point2d()
    Dim SideDartAngle As Double = 0
    ''' <summary>
    ''' Intermediate value in the Depth formula of the waistband-top and tie-blouse routines. It
    ''' holds the amount Depth is lowered by.
    ''' </summary>
    Dim CbWaist As Double = 0
    ''' <summary>
    ''' Filled by BustCupAdjustment or CalcNeckShoulderPoints. Where it shifts a Y value it is
    ''' doubled, so 0.25 moves a point by 0.5.
    ''' </summary>
    Dim BustAdj As Double = 0



    ''' <summary>
    ''' Centre extensions returned by GetExtensions. They are passed to DrawAlternateCenterFront and
    ''' DrawAlternateCenterBack, and OversizedShirtFront uses FExtension as the start of its angled
    ''' front edge.
    ''' </summary>
    Dim FExtension As Double = 0
    Dim BExtension As Double = 0
    Dim ArmscyeTop As Point2d = New Point2d()
    Dim UarmMid As Point2d = New Point2d()
    Dim LArmMid As Point2d = New Point2d()
    Dim BYokeArmPt As Point2d = New Point2d()
    Dim BArmDepth As Point2d = New Point2d()
    Dim BSideWaist As Point2d = New Point2d()
    Dim FSideWaist As Point2d = New Point2d()
    ''' <summary>
    ''' Absolute horizontal distance between the front and back shoulder points, set in
    ''' DressShirtYoke and used there to move front yoke points into back coordinates.
    ''' </summary>
    Dim FXOffset As Double = 0
    Dim FYokeNeck As Point2d = New Point2d()
    Dim FYokeNeck2 As Point2d = New Point2d()
    Dim FYokeArm As Point2d = New Point2d()
    Dim FYokeArm2 As Point2d = New Point2d()
    Dim FArmDepth As Point2d = New Point2d()

    ''' <summary>
    ''' Scratch points. They are reassigned before almost every drawing call and also receive
    ''' outputs such as the separation offset from GetSeparatePiecesBackOffset.
    ''' </summary>
    Dim dpP0 As Point2d = New Point2d()
    Dim dpP1 As Point2d = New Point2d()
    Dim dpP2 As Point2d = New Point2d()


    ''' <summary>
    ''' Half-body widths filled by the GetChest, GetWaist, GetHip and GetTShirtChest helpers, or
    ''' computed directly in the caftan and oversized styles.
    ''' </summary>
    Dim FChest As Double = 0
    Dim BChest As Double = 0
    Dim Depth As Double = 0
    Dim FWaist As Double = 0
    Dim BWaist As Double = 0
    Dim FHip As Double = 0
    Dim BHip As Double = 0
    ''' <summary>
    ''' Angle and distance used only by DressShirtYoke to carry the front yoke points onto the back
    ''' shoulder.
    ''' </summary>
    Dim dAngle As Double = 0
    Dim LegLength As Double = 0
    ''' <summary>
    ''' Further scratch points. They hold intermediate results such as hem-curve meeting points,
    ''' marking positions and located points on curves.
    ''' </summary>
    Dim P0 As Point2d = New Point2d()
    Dim P1 As Point2d = New Point2d()
    Dim P2 As Point2d = New Point2d()
    ''' <summary>
    ''' Hem levels relative to the waist. Depending on the style they are filled by
    ''' GetSkirtFinLength, GetDressWaistLength or GetEmpireFinLength, or set directly from
    ''' udtSetting.FinLength or fixed values.
    ''' </summary>
    Dim FrontFinLength As Double = 0
    Dim BackFinLength As Double = 0
    Dim HemAllowance As Double = 0
    Dim SideFrontFinLength As Double = 0
    Dim SideBackFinLength As Double = 0
    ''' <summary>
    ''' Layer number filled by GetLayer. The -1 start value is replaced on the first GetLayer call
    ''' in every drawing routine.
    ''' </summary>
    Private iLayerNum As Integer = -1

    ''' <summary>
    ''' Draws a casual shirt front with a straight horizontal shoulder, a vertical 10-unit drop to
    ''' the underarm and a side seam to the waist. It then adds optional darts and skirt, the label
    ''' and seams, and calls CasualShirtBack. An exception in any step, including the back routine
    ''' called last, is caught here and reported through GeneralError with this method's name.
    ''' </summary>
    Friend Sub CasualShirtFront()

        Try

            ' All four fin lengths come back by reference. This routine passes only the front and
            ' back values to OversizedShirtNecklines.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            ' Gives chest and hip halves. FHip may be replaced by the real hip or by the chest
            ' width, depending on WaistFit.
            Call GetTShirtChest(FChest, BChest, FHip, BHip)

            ' Simplifies to udtMeas.Cf - udtMeas.BustDepth + 4.75, so Cf 15 and BustDepth 10 give
            ' 9.75. In this method Depth only positions the label, but the value stays in the
            ' module field for later routines.
            Depth = udtMeas.Cf + 2.75 - udtMeas.BustDepth + 2
            SideDartAngle = 0
            ' WaistFit 1 uses the real hip and pulls the side waist 0.75 in from it, so FHip 10
            ' puts the side waist at X -9.25. Any other value keeps the side at the chest width
            ' and sets FHip to FChest, so the skirt continues straight down.
            If udtStyle.WaistFit = 1 Then
                Call GetWaist(FWaist, BWaist)
                Call GetHip(FHip, BHip)
                FSideWaist.X = -(FHip - 0.75)
                FSideWaist.Y = 0
            Else
                FSideWaist.X = -FChest
                FSideWaist.Y = 0
                FHip = FChest
            End If

            ' gdFrontWaist is taken from the side waist X actually used, not from FWaist, so it
            ' equals the hip-based or chest-based width chosen above.
            gdFrontChest = FChest
            gdFrontWaist = Abs(FSideWaist.X)
            gdFrontHip = FHip

            ' Must run before the shoulder is drawn, because the lines below start from gdpFNeckPt
            ' and gdpFShldPt.
            Call OversizedShirtNecklines(FrontFinLength, BackFinLength)
            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)
            ' Moves the shoulder end 5 further out and levels it with the neck point, making a
            ' horizontal shoulder line. Its length goes into gdFShLth, which CasualShirtBack uses
            ' to size the back shoulder.
            gdpFShldPt.X = gdpFShldPt.X - 5
            gdpFShldPt.Y = gdpFNeckPt.Y


            Call AddLineBP(gdpFNeckPt, gdpFShldPt)
            gdFShLth = LINELENGTH(gdpFNeckPt, gdpFShldPt)

            ' The underarm point is exactly 10 below the shoulder end, so gdFArmLength is always
            ' 10 in this style.
            dpP0.X = gdpFShldPt.X
            dpP0.Y = gdpFShldPt.Y - 10
            Call AddLineBP(gdpFShldPt, dpP0)
            gdFArmLength = LINELENGTH(gdpFShldPt, dpP0)
            Call FilledRectangleMarking(dpP0)

            ' Rebuilds the underarm point in dpP0 before the side seam. The arc guide sits at the
            ' side waist X, 0.25 above the waist.
            dpP0.X = gdpFShldPt.X
            dpP0.Y = gdpFShldPt.Y - 10
            dpP1.X = FSideWaist.X
            dpP1.Y = 0.25
            ' Exact equality of X values picks a straight side seam. Any difference, however
            ' small, draws the arc instead.
            If dpP0.X = FSideWaist.X Then 'Straight Line from Armdepth to Waist
                Call AddLineBP(dpP0, FSideWaist)
            Else
                Call AddArcBP(dpP0, dpP1, FSideWaist)
            End If

            Call DrawDiamondMarking(FSideWaist)

            ' With WaistFit 2 the skirt starts from the distance of the side waist from centre
            ' front. Here that equals FChest, because WaistFit is not 1.
            If udtStyle.WaistFit = 2 Then
                FHip = Abs(FSideWaist.X)
            End If
            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()

            End If

            ' The skirt extension is skipped for the HEM_BLOUSE_US garment type, which leaves the
            ' piece ending at the waist.
            If giGarmentType <> HEM_BLOUSE_US Then
                Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If


            ' Places the label half the chest width in from centre front and 2 above Depth.
            dpP0.X = -(FChest / 2)
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT)

            ' Seams are added only for a positive SeamAll. NAME_TEXT is the id that ties the
            ' front's label and seams together.
            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT, colUFront, True)

            ' The back is drafted inside this Try, after gdFShLth has been set above.
            Call CasualShirtBack()

        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Mirrors the casual front in back coordinates, where each width is subtracted from
    ''' gdBodyWidth because centre back lies at X = -gdBodyWidth. It has no handler of its own, so
    ''' when called from CasualShirtFront its exceptions reach that method's Catch.
    ''' </summary>
    Friend Sub CasualShirtBack()

        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)


        Call GetTShirtChest(FChest, BChest, FHip, BHip)

        ' Same Depth formula as the front, so the two labels sit at matching heights.
        Depth = udtMeas.Cf + 2.75 - udtMeas.BustDepth + 2
        ' With gdBodyWidth 20 and BHip 10, WaistFit 1 puts the side waist at X -10.75, which is
        ' 9.25 from centre back. Other fits use the chest width and set BHip to BChest.
        If udtStyle.WaistFit = 1 Then
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = 0
        Else
            BSideWaist.X = -(gdBodyWidth - BChest)
            BSideWaist.Y = 0
            BHip = BChest
        End If

        gdBackChest = BChest
        ' The back waist total is given BHip, the same value as the back hip.
        gdBackWaist = BHip
        gdBackHip = BHip


        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        ' Levels the back shoulder with the back neck, then Locate sets it gdFShLth along that
        ' line, so the back shoulder is as long as the front one drawn earlier.
        gdpBShldPt.Y = gdpBNeckPt.Y

        Call Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, gdpBShldPt)
        Call AddLineBP(gdpBNeckPt, gdpBShldPt)


        ' 10-unit underarm drop as on the front. A filled circle marks it where the front used a
        ' filled rectangle.
        dpP1.X = gdpBShldPt.X
        dpP1.Y = gdpBShldPt.Y - 10
        Call AddLineBP(gdpBShldPt, dpP1)
        gdBArmLength = LINELENGTH(gdpBShldPt, dpP1)

        Call FilledCircleMarking(dpP1)

        ' Rebuilds the underarm point in dpP0 for the side seam. The guide point again sits 0.25
        ' above the waist at the side waist X.
        dpP0.X = gdpBShldPt.X
        dpP0.Y = gdpBShldPt.Y - 10

        dpP1.X = BSideWaist.X
        dpP1.Y = 0.25
        If dpP0.X = BSideWaist.X Then 'Straight Line from Armdepth to Waist
            Call AddLineBP(dpP0, BSideWaist)
        Else
            Call AddArcBP(dpP0, dpP1, BSideWaist)
        End If


        Call DrawDiamondMarking(BSideWaist)

        ' Under WaistFit 2 the back skirt starts from the absolute side waist X, measured from X =
        ' 0 rather than from centre back.
        If udtStyle.WaistFit = 2 Then
            BHip = Abs(BSideWaist.X)
        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()

        End If

        If giGarmentType <> HEM_BLOUSE_US Then
            Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End If

        ' Places the label 2 in from centre back at Depth.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, NAME_TEXT + 4)

        If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 4, colUBack, True)
        ' GetSeparatePiecesBackOffset writes an offset into dpP0, and SeparatePieces moves the
        ' piece tagged NAME_TEXT + 4 by it.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(NAME_TEXT + 4, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a caftan front as one straight-sided shape. It has a horizontal shoulder, a 10-unit
    ''' vertical edge with a notch, a side line to a curved lower corner, and a straight hem to
    ''' centre front, and it then calls CaftanBack.
    ''' </summary>
    Friend Sub CaftanFront()

        Dim FinLength As Double

        Try

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)


            ' A quarter of chest plus ease, plus 3. Chest 36 and ease 4 give 13, and that one
            ' value serves as chest, waist and hip.
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 3
            FHip = FChest

            gdFrontChest = FChest
            gdFrontWaist = FChest
            gdFrontHip = FChest
            ' Local drop of 10 for the vertical edge at the shoulder end. gdFArmLength reports
            ' exactly this value.
            FinLength = 10
            SideDartAngle = 0
            Dim dArmDepth As Double
            ' Horizontal run of the shoulder. With FChest 13 and NeckWidth 2.5 it is 8.
            dArmDepth = FChest - 2.5 - udtSetting.NeckWidth

            gdFArmLength = FinLength


            Call OversizedShirtNecklines(FrontFinLength, BackFinLength)

            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)
            ' The shoulder ends dArmDepth to the left of the neck point at neck height. The edge
            ' then runs 10 straight down from there.
            gdpFShldPt.X = gdpFNeckPt.X - dArmDepth
            gdpFShldPt.Y = gdpFNeckPt.Y

            Call AddLineBP(gdpFNeckPt, gdpFShldPt)
            dpP1.X = gdpFNeckPt.X - dArmDepth
            dpP1.Y = gdpFNeckPt.Y - FinLength
            Call AddLineBP(gdpFShldPt, dpP1)
            dpP0.X = gdpFNeckPt.X - dArmDepth
            dpP0.Y = gdpFNeckPt.Y - FinLength

            ' The side runs from the bottom of that edge to the side 6 above the hem. An arc then
            ' turns the corner to a point 6 in from the side on the hem, and a circle marks where
            ' the curve starts.
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength + 6
            Call AddLineBP(dpP0, dpP1)
            dpP0.X = -FHip
            dpP0.Y = FrontFinLength + 6
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength + 5.75
            dpP2.X = -FHip + 6
            dpP2.Y = FrontFinLength
            Call AddArcBP(dpP0, dpP1, dpP2)
            Call CircleMarking(dpP0)

            ' Straight hem from the end of the corner curve to centre front.
            dpP0.X = -FHip + 6
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = FrontFinLength
            Call AddLineBP(dpP0, dpP1)

            ' Notch 0.25 long, pointing inward from the bottom of the vertical edge.
            dpP0.X = gdpFNeckPt.X - dArmDepth + 0.25
            dpP0.Y = gdpFNeckPt.Y - FinLength
            dpP1.X = gdpFNeckPt.X - dArmDepth
            dpP1.Y = gdpFNeckPt.Y - FinLength

            Call DrawNotch(dpP0, dpP1)

            ' Depth is not set in this method, so the label height comes from whatever value an
            ' earlier routine left in the module field.
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT)


            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT, colUFront, True)

            ' The back is drafted inside the front's Try.
            Call CaftanBack()

        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back caftan. It uses the same quarter-chest-plus-3 width, but takes the hem from the negated
    ''' udtSetting.FinLength instead of GetSkirtFinLength.
    ''' </summary>
    Friend Sub CaftanBack()
        Dim dArmDepth, FinLength As Double
        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 + 3
        BHip = BChest


        gdBackChest = BChest
        gdBackWaist = BChest
        gdBackHip = BChest
        FinLength = 10
        BackFinLength = -udtSetting.FinLength
        dArmDepth = BChest - 2.5 - udtSetting.NeckWidth


        gdBArmLength = FinLength

        ' Adds dArmDepth to the back neck X where the front subtracted it, so the shoulder runs in
        ' the opposite X direction from the neck point.
        gdpBShldPt.X = gdpBNeckPt.X + dArmDepth
        gdpBShldPt.Y = gdpBNeckPt.Y

        Call AddLineBP(gdpBNeckPt, gdpBShldPt)
        dpP1.X = gdpBNeckPt.X + dArmDepth
        dpP1.Y = gdpBNeckPt.Y - FinLength
        Call AddLineBP(gdpBShldPt, dpP1)
        dpP0.X = gdpBNeckPt.X + dArmDepth
        dpP0.Y = gdpBNeckPt.Y - FinLength

        ' The side is placed BHip from centre back. Its corner curve ends 6 closer to centre back
        ' on the hem line, at X -(gdBodyWidth - (BHip - 6)).
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength + 6
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - BHip)
        dpP0.Y = BackFinLength + 6
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength + 5.75
        dpP2.X = -(gdBodyWidth - (BHip - 6))
        dpP2.Y = BackFinLength
        Call AddArcBP(dpP0, dpP1, dpP2)
        Call CircleMarking(dpP0)

        ' Hem from centre back out to the end of the corner curve.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -(gdBodyWidth - (BHip - 6))
        dpP1.Y = BackFinLength
        Call AddLineBP(dpP0, dpP1)

        ' The notch points 0.25 the other way from the front's.
        dpP0.X = gdpBNeckPt.X + dArmDepth - 0.25
        dpP0.Y = gdpBNeckPt.Y - FinLength
        dpP1.X = gdpBNeckPt.X + dArmDepth
        dpP1.Y = gdpBNeckPt.Y - FinLength

        Call DrawNotch(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, NAME_TEXT + 4)


        If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 4, colUBack, True)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(NAME_TEXT + 4, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a loose shirt front whose side line is a straight slant from a raised shoulder to the
    ''' hip. The underarm point is found by intersecting that slant with the waist line, and the hem
    ''' shape depends on the closure style. It then calls OversizedShirtBack, which reuses the front
    ''' shoulder length and height.
    ''' </summary>
    Friend Sub OversizedShirtFront()

        Try

            Call GetExtensions(FExtension, BExtension)


            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)


            ' A quarter of hip plus chest ease. Hip 40 and ease 8 give 12, which puts the side hem
            ' at X -12.
            FHip = (udtMeas.HipCir + udtSetting.ChestEase) / 4


            HemAllowance = udtSetting.SeamAll
            FSideHem.X = -FHip
            FSideHem.Y = FrontFinLength


            gdFrontHip = FHip
            Call OversizedShirtNecklines(FrontFinLength, BackFinLength)

            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)

            ' Takes a point 6 from the shoulder end along the line to the neck (the distance is
            ' negative) and raises it 2. P0, 0.5 further with a negative distance, ends the
            ' shoulder line, and its distance from the neck is gdFShLth.
            Call Locate(gdpFShldPt, gdpFNeckPt, -6, ShoulderPt)
            ShoulderPt.Y = ShoulderPt.Y + 2
            Call Locate(ShoulderPt, gdpFNeckPt, -0.5, P0)
            Call AddLineBP(gdpFNeckPt, P0)

            gdFShLth = LINELENGTH(gdpFNeckPt, P0)

            ' FindInt intersects the waist line Y = 0, taken from X 0 to -20, with the line from
            ' the raised shoulder point to the side hem. The result is where the slanted side
            ' crosses the waist.
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -20
            dpP1.Y = 0
            Call FindInt(dpP0, dpP1, ShoulderPt, FSideHem, FSideWaist)

            ' Moves that crossing point 5 along the side line (negative distance) to the underarm
            ' point. Its absolute X is reported as both front chest and front waist.
            Call Locate(FSideWaist, FSideHem, -5, FSideWaist)
            Call AddLineBP(FSideWaist, FSideHem)
            gdFrontChest = Abs(FSideWaist.X)
            gdFrontWaist = gdFrontChest
            ' The arm edge runs straight from the shoulder end P0 to the underarm point, and its
            ' length is gdFArmLength.
            Call AddLineBP(P0, FSideWaist)

            gdFArmLength = LINELENGTH(P0, FSideWaist)


            ' UClosure 11 draws an angled front edge from (FExtension, 0) down to a point
            ' udtMeas.BustPoint left of centre, udtSetting.FrontHemDepth below the fin length, and
            ' joins the side hem to that point. Every other closure draws a level hem to centre
            ' front.
            Select Case udtStyle.UClosure
                Case 11
                    dpP0.X = FExtension
                    dpP0.Y = 0
                    dpP1.X = -udtMeas.BustPoint
                    dpP1.Y = FrontFinLength - udtSetting.FrontHemDepth
                    Call AddLineBP(dpP0, dpP1)
                    Call AddLineBP(FSideHem, dpP1)
                Case Else
                    dpP1.X = 0
                    dpP1.Y = FrontFinLength
                    Call AddLineBP(FSideHem, dpP1)
            End Select


            Call FilledRectangleMarking(FSideWaist)

            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT)


            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT, colUFront, True)

            Call OversizedShirtBack()

        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back of the oversized shirt. It takes the hip width from the same formula and the hem from
    ''' the negated udtSetting.FinLength, and uses the front's shoulder length and height so the two
    ''' shoulders match.
    ''' </summary>
    Friend Sub OversizedShirtBack()

        BHip = (udtMeas.HipCir + udtSetting.ChestEase) / 4


        BackFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = BackFinLength

        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        ' The back shoulder point is taken gdFShLth along the existing back shoulder line and then
        ' forced to the front shoulder's Y. P0 is then placed gdFShLth from the neck toward it, so
        ' the back shoulder has the front's length and end height.
        Call Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, ShoulderPt)

        ShoulderPt.Y = gdpFShldPt.Y


        Call Locate(gdpBNeckPt, ShoulderPt, gdFShLth, P0)


        Call AddLineBP(gdpBNeckPt, P0)

        dpP0.X = -gdBodyWidth
        dpP0.Y = 0

        dpP1.X = 0
        dpP1.Y = 0
        ' Same waist-line intersection as the front, across the full back width from centre back
        ' to X 0. The result is then moved 5 along the side line.
        Call FindInt(dpP0, dpP1, ShoulderPt, BSideHem, BSideWaist)

        Call Locate(BSideWaist, BSideHem, -5, BSideWaist)

        ' The back chest and waist totals copy the front chest, so both halves report the same
        ' width.
        gdBackChest = gdFrontChest
        gdBackWaist = gdBackChest
        gdBackHip = BHip
        Call AddLineBP(BSideWaist, BSideHem)
        Call AddLineBP(P0, BSideWaist)
        gdBArmLength = LINELENGTH(P0, BSideWaist)


        ' Hem from centre back to the side hem.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        Call AddLineBP(dpP0, BSideHem)

        Call FilledRectangleMarking(BSideWaist)

        ' A back kick pleat is drawn at the back hem level only when udtStyle.BKickPleat is set.
        If udtStyle.BKickPleat = True Then
            Call DrawBackKickPleat(BackFinLength)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, NAME_TEXT + 4)

        If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 4, colUBack, True)
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(NAME_TEXT + 4, dpP0)

    End Sub


    ''' <summary>
    ''' Draws a dress shirt front with a yoke seam 1 below the shoulder and a shirt-tail hem that
    ''' rises 2 at the side. It draws shoulder-level points that DressShirtYoke reads later, but it
    ''' does not call the back routine itself.
    ''' </summary>
    Friend Sub DressShirtFront()

        Dim dArmDepth, FinLength, dFExtension As Double


        Try


            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)

            ' HIP_FIT takes its widths from GetTShirtChest. Other fits measure chest, waist and
            ' hip separately.
            Select Case udtStyle.WaistFit
                Case HIP_FIT
                    Call GetTShirtChest(FChest, BChest, FHip, BHip)
                Case Else
                    Call GetChest(FChest, BChest)
                    Call GetWaist(FWaist, BWaist)
                    Call GetHip(FHip, BHip)
            End Select

            ' GetFrontSideWaist fills FSideWaist from the three widths. The side seam is drawn to
            ' it only when the fit is not HIP_FIT.
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Call GetExtensions(dFExtension, BExtension)
            ' The neckline and neck-shoulder calculations run before CalcFrontShoulderPt and
            ' CalcFrontArmhole below.
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            ' Cf 15 and Cb 16 give 15 - 5.33 - 1 = 8.67. The back routine reads this module value
            ' without setting its own.
            Depth = udtMeas.Cf - udtMeas.Cb / 3 - 1

            '' sleeve settings
            FArmDepth.X = -FChest
            ' The underarm point sits at the chest width from centre front, udtSetting.Armdrop
            ' below Depth.
            FArmDepth.Y = Depth - udtSetting.Armdrop


            ' The hem is the negated fin length, and the side hem sits 2 above it. That 2 is the
            ' rise of the shirt tail toward the side.
            FrontFinLength = -udtSetting.FinLength
            HemAllowance = udtSetting.SeamAll
            FSideHem.X = -FHip
            FSideHem.Y = FrontFinLength + 2

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            dpP1.X = gdpFNeckPt.X + 0.25
            dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1.75
            dpP2.X = gdpFNeckPt.X + 0.6875
            dpP2.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.8125
            ' Rebuilds the front neck curve from FNeckDepth using the guide points. FYokeNeck is
            ' the point 1 along it from gdpFNeckPt, and DrawShirtYokeFrontNeckline draws the
            ' neckline from there.
            Call LocatePtArc(gdpFNeckPt, dpP1, dpP2, 1, FYokeNeck)
            Call DrawShirtYokeFrontNeckline(FYokeNeck, FrontFinLength)

            ' FYokeArm is 1 along the upper armhole from ShoulderPt. Only the armhole from
            ' FYokeArm down is drawn on this piece, and the strip above belongs to the yoke.
            Call LocatePtArc(ShoulderPt, UarmMid, ArmscyeTop, 1, FYokeArm)
            Call AddLineBP(FYokeArm, ArmscyeTop)

            Call DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            ' Armhole length is measured over the full curve from the shoulder, including the part
            ' above the yoke seam, as two arcs added together.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            ' Straight yoke seam across the top of the front. DressShirtYoke later moves both of
            ' its ends onto the back shoulder.
            Call AddLineBP(FYokeNeck, FYokeArm)
            Call FilledRectangleMarking(ArmscyeTop)

            ' Fits other than HIP_FIT get a straight line to the side waist, then an arc to the
            ' side hem with its guide 0.25 above the hem. HIP_FIT draws one straight line from the
            ' underarm to the hem.
            If udtStyle.WaistFit <> HIP_FIT Then
                Call AddLineBP(FArmDepth, FSideWaist)

                dpP0.X = FSideHem.X
                dpP0.Y = FSideHem.Y + 0.25
                Call AddArcBP(FSideWaist, dpP0, FSideHem)
            Else
                Call AddLineBP(FArmDepth, FSideHem)
            End If

            Call DrawDiamondMarking(FSideWaist)

            ' The hem runs straight from centre front to a third of the chest width, then two arcs
            ' meet at P0. With FChest 12 the straight part ends at X -4, and P0 is the midpoint of
            ' (-4, hem) and (-11.5, hem + 2), so it lies at (-7.75, hem + 1).
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = -(FChest / 3)
            dpP1.Y = FrontFinLength
            Call AddLineBP(dpP0, dpP1)
            dpP0.X = -(FChest / 3)
            dpP0.Y = FrontFinLength
            dpP1.X = -(FChest - 0.5)
            dpP1.Y = FrontFinLength + 2
            Call LocateMid(dpP0, dpP1, P0)
            dpP1.X = -(FChest / 3 + 0.25)
            dpP1.Y = FrontFinLength
            dpP2.X = -(FChest / 3)
            dpP2.Y = FrontFinLength
            Call AddArcBP(P0, dpP1, dpP2)
            dpP1.X = FSideHem.X + 0.25
            dpP1.Y = FSideHem.Y
            Call AddArcBP(P0, dpP1, FSideHem)


            ' Extra torso darts are drawn only when the style asks for any.
            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If


            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT, colUFront, True)

            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT)

        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Draws the dress shirt back below its yoke seam, with a shirt-tail hem 2 lower at centre
    ''' back, and then calls DressShirtYoke. It reads Depth and the front yoke and shoulder fields
    ''' from the module, so it depends on a front routine having drafted first.
    ''' </summary>
    Friend Sub DressShirtBack()

        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        Select Case udtStyle.WaistFit
            Case HIP_FIT
                Call GetTShirtChest(FChest, BChest, FHip, BHip)
            Case Else
                Call GetChest(FChest, BChest)
                Call GetWaist(FWaist, BWaist)
                Call GetHip(FHip, BHip)
        End Select


        ' GetBackSideWaist fills the side waist from the three back widths.
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)


        ' The side hem sits 2 above the back fin level and centre back reaches 2 below it, a
        ' 4-unit drop across the tail.
        BackFinLength = -udtSetting.FinLength
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = BackFinLength + 2

        ' Copies the global back neck and shoulder points into module fields so DressShirtYoke can
        ' reuse them.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        BShoulderPt.X = gdpBShldPt.X
        BShoulderPt.Y = gdpBShldPt.Y

        ' Sets the back shoulder to the front shoulder length. A positive ShoulderLength then
        ' raises its end by half, so 1 lifts it 0.5.
        Call Locate(BNeckPt, BShoulderPt, gdFShLth, BShoulderPt)
        If udtSetting.ShoulderLength > 0 Then
            BShoulderPt.Y = BShoulderPt.Y + udtSetting.ShoulderLength / 2
        End If
        Call CalcBackArmhole(BShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        ' The back yoke seam meets the armhole udtSetting.BYokeDepth along the curve from the
        ' shoulder. If that point falls below the armhole top, it is clamped up to the armhole
        ' top's height.
        Call LocatePtArc(BShoulderPt, UarmMid, ArmscyeTop, udtSetting.BYokeDepth, BYokeArmPt)
        If BYokeArmPt.Y < ArmscyeTop.Y Then
            BYokeArmPt.Y = ArmscyeTop.Y
        End If

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - 2
        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y
        ' Draws centre back from the yoke seam level down to 2 below the back fin level.
        Call DrawAlternateCenterBack(dpP1, dpP0.Y, 0, NAME_TEXT + 4, colUBack)

        ' Reselects the back layer before the outline lines, because the centre-back call above
        ' receives its own id and colour.
        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y

        ' Horizontal yoke seam from the armhole to centre back.
        Call AddLineBP(BYokeArmPt, dpP1)
        ' The short armhole piece between the armhole top and the yoke point is drawn only when
        ' the yoke point is more than 0.125 above the armhole top. Otherwise the two are treated
        ' as the same point.
        If BYokeArmPt.Y > ArmscyeTop.Y + 0.125 Then Call AddLineBP(ArmscyeTop, BYokeArmPt)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        ' Lower armhole arc with its guide 0.25 below the armhole top. The same guide point is
        ' used for the gdBArmBot length.
        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)

        ' The upper length is measured from the shoulder, so it includes the part of the armhole
        ' that is cut off into the yoke.
        gdBArmTop = LENGTHOFARC(BShoulderPt, UarmMid, ArmscyeTop)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        Call FilledCircleMarking(ArmscyeTop)

        ' Same side-shape choice as the front: a line plus hem arc for fitted waists, one straight
        ' line for HIP_FIT.
        If udtStyle.WaistFit <> HIP_FIT Then
            Call AddLineBP(BArmDepth, BSideWaist)
            dpP0.X = BSideHem.X
            dpP0.Y = BSideHem.Y + 0.25
            Call AddArcBP(BSideWaist, dpP0, BSideHem)
        Else
            Call AddLineBP(BArmDepth, BSideHem)
        End If

        Call DrawDiamondMarking(BSideWaist)


        ' Tail hem: straight from centre back to a third of BChest at the lowered hem level. Two
        ' arcs then meet at P0, the midpoint between a point 0.25 beyond the underarm X at the
        ' side hem height and that third-of-chest point.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - 2
        dpP1.X = -(gdBodyWidth - BChest / 3)
        dpP1.Y = BackFinLength - 2
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = BArmDepth.X - 0.25
        dpP0.Y = BackFinLength + 2
        dpP1.X = -(gdBodyWidth - BChest / 3)
        dpP1.Y = BackFinLength - 2

        Call LocateMid(dpP0, dpP1, P0)
        dpP1.X = BSideHem.X - 0.5
        dpP1.Y = BSideHem.Y

        Call AddArcBP(BSideHem, dpP1, P0)

        dpP0.X = -(gdBodyWidth - BChest / 3)
        dpP0.Y = BackFinLength - 2
        dpP1.X = -(gdBodyWidth - (BChest / 3 + 0.25))
        dpP1.Y = BackFinLength - 2

        Call AddArcBP(dpP0, dpP1, P0)

        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()
        End If


        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, NAME_TEXT + 4)


        If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 4, colUBack, True)
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(NAME_TEXT + 4, dpP0)

        ' Records the back separation X offset in gdBackXOffset before the yoke is drafted, since
        ' the yoke overwrites dpP0.
        gdBackXOffset = dpP0.X

        Call DressShirtYoke(BYokeArmPt)



    End Sub

    ''' <summary>
    ''' Draws the back yoke. It keeps the back neckline and the shoulder-to-yoke armhole, and moves
    ''' the front yoke seam ends FYokeNeck and FYokeArm into back coordinates so the outline spans
    ''' both sides of the shoulder. It overwrites BShoulderPt, FYokeNeck, FYokeArm and UarmMid, so
    ''' the front values of those fields are gone once it returns.
    ''' </summary>
    Friend Sub DressShirtYoke(ByVal BYokeArmPt As Point2d)

        Dim Endingpt As New Point2d()
        Call GetLayer(iLayerNum, colLayerColor, 10)

        ' Resets the back shoulder to length gdFShLth along its current direction. This changes
        ' the length the caller had after raising the end by ShoulderLength.
        Call Locate(BNeckPt, BShoulderPt, gdFShLth, BShoulderPt)

        Call DrawMarkings(BNeckPt, BShoulderPt)

        ' Using the absolute difference means the front points are always moved by subtracting
        ' FXOffset, whichever shoulder X is larger. The Y shift used below puts the front shoulder
        ' exactly at the back shoulder's height.
        FXOffset = Abs(ShoulderPt.X - BShoulderPt.X)

        ' Centre back of the yoke at the back neck depth. The neck arc starts here.
        Endingpt.X = -gdBodyWidth
        Endingpt.Y = udtMeas.Cb - udtSetting.BNeckDepth


        Call GetLayer(iLayerNum, colLayerColor, 10)

        ' Draws centre back from SeamAll above the neck depth to SeamAll below the yoke seam
        ' level, extending past both ends by the seam allowance.
        dpP0.X = Endingpt.X
        dpP0.Y = Endingpt.Y + udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y - udtSetting.SeamAll

        Call DrawCB(dpP0, dpP1)

        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y
        Call AddLineBP(BYokeArmPt, dpP1)


        ' The front neck point, moved by the same X and Y shift, sets the angle CalcAngle returns
        ' between it and BNeckPt around BShoulderPt. Each moved yoke point is then placed with
        ' LinePt at its own distance from BShoulderPt using PI - dAngle.
        dpP2.X = NeckPt.X - FXOffset
        dpP2.Y = NeckPt.Y - (ShoulderPt.Y - BShoulderPt.Y)

        dAngle = CalcAngle(BShoulderPt, BNeckPt, dpP2)

        dpP1.X = FYokeNeck.X - FXOffset
        dpP1.Y = FYokeNeck.Y - (ShoulderPt.Y - BShoulderPt.Y)

        ' The distance of the moved FYokeNeck from the back shoulder is kept, so only the
        ' direction changes when LinePt places it.
        LegLength = LINELENGTH(BShoulderPt, dpP1)
        Call LinePt(BShoulderPt, dpP1, LegLength, PI - dAngle, FYokeNeck)

        ' Back neck arc from centre back, guided 0.5 in from centre back, to the back neck point.
        ' gdBNeckLength adds the straight part from the neck point to the moved FYokeNeck.
        dpP1.X = -gdBodyWidth + 0.5
        dpP1.Y = udtMeas.Cb - udtSetting.BNeckDepth
        dpP2.X = -gdBodyWidth
        dpP2.Y = udtMeas.Cb - udtSetting.BNeckDepth

        Call AddArcBP(dpP2, dpP1, BNeckPt)
        gdBNeckLength = LENGTHOFARC(dpP2, dpP1, BNeckPt)

        Call AddLineBP(BNeckPt, FYokeNeck)
        gdBNeckLength = gdBNeckLength + LINELENGTH(BNeckPt, FYokeNeck)


        ' FYokeArm is moved the same way as FYokeNeck, with its own distance from the back
        ' shoulder.
        dpP1.X = FYokeArm.X - FXOffset
        dpP1.Y = FYokeArm.Y - (ShoulderPt.Y - BShoulderPt.Y)

        LegLength = LINELENGTH(BShoulderPt, dpP1)
        Call LinePt(BShoulderPt, dpP1, LegLength, PI - dAngle, FYokeArm)

        dpP0.X = FYokeArm.X - 0.05
        dpP0.Y = FYokeArm.Y - 0.25

        Call AddLineBP(FYokeArm, BShoulderPt)
        ' UarmMid is reused as the arc guide 0.125 left of and 0.75 below the back shoulder for
        ' the yoke armhole. This overwrites the armhole midpoint the back routine computed.
        UarmMid.X = BShoulderPt.X - 0.125
        UarmMid.Y = BShoulderPt.Y - 0.75
        Call AddArcBP(BShoulderPt, UarmMid, BYokeArmPt)

        ' Closes the yoke along the moved front yoke seam.
        Call AddLineBP(FYokeNeck, FYokeArm)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = udtMeas.Cb - 1
        gsPieceName = "Yoke"
        Call DrawText(dpP0, NAME_TEXT + 32)


        If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 32, colYBack, True)
        Call GetSeparatePiecesBackOffset(dpP0)
        ' Keeps the back separation X but forces the Y offset to 5 before moving the yoke piece
        ' NAME_TEXT + 32.
        dpP0.Y = 5
        Call SeparatePieces(NAME_TEXT + 32, dpP0)



    End Sub

    ''' <summary>
    ''' Draws a dress shirt front split by a princess seam that runs from the middle of the yoke
    ''' seam through the dart point to the waist dart and down to the hem. It draws the centre
    ''' panel, switches layer, then draws the side panel. It adds grainline, labels and seams, and
    ''' moves only the side front piece.
    ''' </summary>
    Friend Sub DressShirtShoulderPrincessFront()

        Dim dArmDepth, FinLength, dFExtension As Double


        Try

            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)
            Select Case udtStyle.WaistFit
                Case HIP_FIT
                    Call GetTShirtChest(FChest, BChest, FHip, BHip)
                Case Else
                    Call GetChest(FChest, BChest)
                    Call GetWaist(FWaist, BWaist)
                    Call GetHip(FHip, BHip)
            End Select

            ' FWDart is the full dart width. With the dart point at X -4 and width 1, the waist
            ' legs fall at X -3.5 and -4.5 at the waist.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Call GetExtensions(dFExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            ''' sleeve and waist settings
            Depth = udtMeas.Cf - udtMeas.Cb / 3 - 1
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FrontFinLength = -udtSetting.FinLength
            HemAllowance = udtSetting.SeamAll
            ' The side hem sits directly below the underarm, so this panel's side is vertical
            ' under HIP_FIT.
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength + 2

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            dpP1.X = gdpFNeckPt.X + 0.25
            dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1.75
            dpP2.X = gdpFNeckPt.X + 0.6875
            dpP2.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.8125
            Call LocatePtArc(gdpFNeckPt, dpP1, dpP2, 1, FYokeNeck)
            Call DrawShirtYokeFrontNeckline(FYokeNeck, FrontFinLength)

            Call LocatePtArc(ShoulderPt, UarmMid, ArmscyeTop, 1, FYokeArm)
            ' After FYokeArm is found, UarmMid is moved just beside it. gdFArmTop below is then
            ' measured through this new guide point.
            UarmMid.X = FYokeArm.X + 0.05
            UarmMid.Y = FYokeArm.Y - 0.25
            ' The princess seam starts at the midpoint of the yoke seam.
            Call LocateMid(FYokeNeck, FYokeArm, ShoulderLeft)

            ' Centre panel: half the yoke seam, the princess seam down to the dart point, then the
            ' dart leg nearer centre front to the waist, with a 0.25 notch toward centre front.
            Call AddLineBP(FYokeNeck, ShoulderLeft)
            Call AddLineBP(ShoulderLeft, FUDartPoint)
            Call AddLineBP(FUDartPoint, WaistRightDart)
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            Call DrawNotch(WaistRightDart, dpP1)
            ' Filled rectangles 2 from the dart point along both seam lines serve as matching
            ' marks. The same marks are repeated on the side panel.
            Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            ' Below the waist the seam runs from the dart leg to the dart X at 1 above the hem,
            ' then straight down. The dart's waist width therefore closes to nothing before the
            ' hem.
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength + 1
            Call AddLineBP(WaistRightDart, dpP1)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength + 1
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            Call AddLineBP(dpP0, dpP1)
            ' Hem of the centre panel, from centre front to the dart X.
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength

            Call AddLineBP(dpP0, dpP1)
            ' Layer 7 is selected for the side panel's outline, including its part of the yoke
            ' seam and the lower armhole.
            Call GetLayer(iLayerNum, colLayerColor, 7)
            Call AddLineBP(ShoulderLeft, FYokeArm)
            Call AddLineBP(FYokeArm, ArmscyeTop)
            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            ' The upper length uses UarmMid as moved above, not the midpoint CalcFrontArmhole
            ' returned.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            Call FilledRectangleMarking(ArmscyeTop)

            If udtStyle.WaistFit <> HIP_FIT Then
                Call AddLineBP(FArmDepth, FSideWaist)

                dpP0.X = FSideHem.X
                dpP0.Y = FSideHem.Y + 0.25
                Call AddArcBP(FSideWaist, dpP0, FSideHem)
            Else
                Call AddLineBP(FArmDepth, FSideHem)
            End If


            Call DrawDiamondMarking(FSideWaist)
            ' Side panel princess seam. It shares the yoke midpoint and dart point, but uses the
            ' dart leg farther from centre front, with the notch pointing away from centre front.
            Call AddLineBP(ShoulderLeft, FUDartPoint)
            Call AddLineBP(FUDartPoint, WaistLeftDart)
            Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            Call DrawNotch(WaistLeftDart, dpP1)

            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength + 1
            Call AddLineBP(WaistLeftDart, dpP1)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength + 1
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            Call AddLineBP(dpP0, dpP1)

            ' The side panel hem runs in two arcs that meet at P0. P0 is the midpoint of the
            ' dart's hem point and a point 0.5 short of the chest width at 2 above the hem.
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength

            dpP1.X = -(FChest - 0.5)
            dpP1.Y = FrontFinLength + 2
            Call LocateMid(dpP0, dpP1, P0)
            dpP1.X = FUDartPoint.X - 0.25
            dpP1.Y = FrontFinLength
            dpP2.X = FUDartPoint.X
            dpP2.Y = FrontFinLength
            Call AddArcBP(P0, dpP1, dpP2)

            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FSideHem.Y
            Call AddArcBP(P0, dpP1, FSideHem)


            'GRAINLINE
            dpP0.X = FArmDepth.X + 3
            ' Grainline 3 in from the underarm, running from underarm height to 3 above the hem.
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            Call DrawGrainline(dpP0, dpP1)


            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If

            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT)
            ' The side front gets its own label, id NAME_TEXT + 2 and seam colour.
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            Call DrawText(dpP0, NAME_TEXT + 2)
            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 2, colUSFront, True)

            ' Get Sep Offset for Preview
            Call GetSeparatePiecesFrontOffset(dpP0)
            ' Only the side front is moved by the front separation offset. The centre panel stays
            ' at the drafting position.
            Call SeparatePieces(NAME_TEXT + 2, dpP0)

        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Back version of the shoulder princess. A vertical seam drops from the yoke seam at the dart
    ''' X through the back dart point. It draws the centre back panel and then the side back panel
    ''' on layer 8, moves both apart, and finishes with the yoke.
    ''' </summary>
    Friend Sub DressShirtShoulderPrincessBack()

        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)
        Select Case udtStyle.WaistFit
            Case HIP_FIT
                Call GetTShirtChest(FChest, BChest, FHip, BHip)
            Case Else
                Call GetChest(FChest, BChest)
                Call GetWaist(FWaist, BWaist)
                Call GetHip(FHip, BHip)
        End Select
        ' Back dart width and point. The waist legs are placed half the width on each side of the
        ' dart point's X.
        BWDart = GetBackDartWidth(BWaist, BHip)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)


        BackFinLength = -udtSetting.FinLength
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop

        ' The side waist returned by GetBackSideWaist is replaced by the back waist width at Y 0.
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0

        ' The side hem sits directly below the underarm, 2 above the back fin level.
        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength + 2

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        BShoulderPt.X = gdpBShldPt.X
        BShoulderPt.Y = gdpBShldPt.Y
        Call Locate(BNeckPt, BShoulderPt, gdFShLth, BShoulderPt)
        If udtSetting.ShoulderLength > 0 Then
            BShoulderPt.Y = BShoulderPt.Y + udtSetting.ShoulderLength / 2
        End If
        Call CalcBackArmhole(BShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call LocatePtArc(BShoulderPt, UarmMid, ArmscyeTop, udtSetting.BYokeDepth, BYokeArmPt)
        If BYokeArmPt.Y < ArmscyeTop.Y Then
            BYokeArmPt.Y = ArmscyeTop.Y
        End If

        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - 2
        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y

        Call DrawAlternateCenterBack(dpP1, dpP0.Y, 0, NAME_TEXT + 4, colUBack)
        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y
        ' The princess seam starts where the yoke seam crosses the dart X, so it runs straight
        ' down from the yoke.
        ShoulderLeft.X = BUDartPoint.X
        ShoulderLeft.Y = BYokeArmPt.Y
        Call AddLineBP(dpP1, ShoulderLeft)

        Call AddLineBP(ShoulderLeft, BUDartPoint)
        Call AddLineBP(BUDartPoint, WaistLeftDart)
        Call FilledCircleMarking(BUDartPoint)
        dpP1.X = WaistLeftDart.X - 0.25
        dpP1.Y = WaistLeftDart.Y
        Call DrawNotch(WaistLeftDart, dpP1)

        ' Below the waist the leg runs to the dart X at the fin level, then 2 further down to the
        ' centre-back hem level.
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength
        Call AddLineBP(WaistLeftDart, dpP1)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BackFinLength
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength - 2
        Call AddLineBP(dpP0, dpP1)
        ' Centre back hem at 2 below the fin level, drawn to the dart X.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - 2
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength - 2
        Call AddLineBP(dpP0, dpP1)

        ' Layer 8 is selected for the side back panel's outline.
        Call GetLayer(iLayerNum, colLayerColor, 8)
        Call AddLineBP(ShoulderLeft, BYokeArmPt)
        If BYokeArmPt.Y > ArmscyeTop.Y + 0.125 Then Call AddLineBP(ArmscyeTop, BYokeArmPt)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)

        gdBArmTop = LENGTHOFARC(BShoulderPt, UarmMid, ArmscyeTop)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        Call FilledCircleMarking(ArmscyeTop)

        If udtStyle.WaistFit <> HIP_FIT Then
            Call AddLineBP(BArmDepth, BSideWaist)
            dpP0.X = BSideHem.X
            dpP0.Y = BSideHem.Y + 0.25
            Call AddArcBP(BSideWaist, dpP0, BSideHem)
        Else
            Call AddLineBP(BArmDepth, BSideHem)
        End If

        Call DrawDiamondMarking(BSideWaist)
        Call AddLineBP(ShoulderLeft, BUDartPoint)
        Call AddLineBP(BUDartPoint, WaistRightDart)
        Call FilledCircleMarking(BUDartPoint)
        dpP1.X = WaistRightDart.X - 0.25
        dpP1.Y = WaistRightDart.Y
        Call DrawNotch(WaistRightDart, dpP1)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength
        Call AddLineBP(WaistRightDart, dpP1)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BackFinLength
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength - 2
        Call AddLineBP(dpP0, dpP1)


        ' The side back hem arcs meet at P0, the midpoint between a point 0.25 beyond the underarm
        ' X at the side hem height and the dart's lowered hem point.
        dpP0.X = BArmDepth.X - 0.25
        dpP0.Y = BackFinLength + 2
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength - 2


        Call LocateMid(dpP0, dpP1, P0)

        ' The arc from the side hem to P0 starts at the chest-width side point, with its guide 0.5
        ' farther along X.
        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = BackFinLength + 2
        dpP1.X = -(gdBodyWidth - BChest + 0.5)
        dpP1.Y = BackFinLength + 2

        Call AddArcBP(dpP0, dpP1, P0)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BackFinLength - 2
        dpP1.X = BUDartPoint.X + 0.25
        dpP1.Y = BackFinLength - 2
        Call AddArcBP(dpP0, dpP1, P0)

        'GRAINLINE
        dpP0.X = BArmDepth.X - 3
        ' Back grainline 3 in from the underarm toward centre back.
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3
        Call DrawGrainline(dpP0, dpP1)


        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, NAME_TEXT + 4)
        ' Side back label at 2 right of and 1 above the dart point.
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call DrawText(dpP0, NAME_TEXT + 5)

        If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 4, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 5, colUSBack, True)
        ' Get Sep Offset for Preview
        Call GetSeparatePiecesBackOffset(dpP0)
        ' The side back is moved by the back offset, and its X is kept in gdSideBackXOffset. The
        ' centre back panel is then moved 3 further left and that X goes to gdBackXOffset.
        Call SeparatePieces(NAME_TEXT + 5, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        Call SeparatePieces(NAME_TEXT + 4, dpP0)
        gdBackXOffset = dpP0.X

        ' The yoke is drawn last, from the clamped yoke point.
        Call DressShirtYoke(BYokeArmPt)


    End Sub


    ''' <summary>
    ''' Same construction as the shoulder princess front, but the princess seam runs from the
    ''' armhole top through the dart point rather than from the yoke seam. The yoke seam stays whole
    ''' on the front panel.
    ''' </summary>
    Friend Sub DressShirtArmscyePrincessFront()

        Dim dArmDepth, FinLength, dFExtension As Double


        Try


            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)
            Select Case udtStyle.WaistFit
                Case HIP_FIT
                    Call GetTShirtChest(FChest, BChest, FHip, BHip)
                Case Else
                    Call GetChest(FChest, BChest)
                    Call GetWaist(FWaist, BWaist)
                    Call GetHip(FHip, BHip)
            End Select

            ' Dart width and point for the waist dart legs, placed half the width each side of the
            ' dart X.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Call GetExtensions(dFExtension, BExtension)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cf - udtMeas.Cb / 3 - 1
            '' sleeve settings
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop


            FrontFinLength = -udtSetting.FinLength
            HemAllowance = udtSetting.SeamAll
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength + 2

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0

            ' The neck curve for the yoke point starts from NeckPt, as filled by
            ' CalcFrontShoulderPt, rather than from gdpFNeckPt.
            dpP1.X = NeckPt.X + 0.25
            dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 1.75
            dpP2.X = NeckPt.X + 0.6875
            dpP2.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.8125
            Call LocatePtArc(NeckPt, dpP1, dpP2, 1, FYokeNeck)
            Call DrawShirtYokeFrontNeckline(FYokeNeck, FrontFinLength)

            Call LocatePtArc(ShoulderPt, UarmMid, ArmscyeTop, 1, FYokeArm)

            ' On the centre panel layer: the armhole stub above the princess seam, the yoke seam,
            ' and the princess seam from the armhole top to the dart point and waist.
            Call AddLineBP(FYokeArm, ArmscyeTop)
            Call AddLineBP(FYokeNeck, FYokeArm)
            Call AddLineBP(ArmscyeTop, FUDartPoint)
            Call AddLineBP(FUDartPoint, WaistRightDart)
            ' Filled rectangles 2 from the dart point along both seam lines act as matching marks
            ' on each panel.
            Call Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            Call DrawNotch(WaistRightDart, dpP1)

            ' Below the waist the seam meets the dart X 1 above the hem and then drops straight to
            ' it.
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength + 1
            Call AddLineBP(WaistRightDart, dpP1)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength + 1
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            Call AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength

            Call AddLineBP(dpP0, dpP1)

            ' Layer 7 is selected for the side panel, starting with the lower armhole.
            Call GetLayer(iLayerNum, colLayerColor, 7)
            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            Call FilledRectangleMarking(ArmscyeTop)

            If udtStyle.WaistFit <> HIP_FIT Then
                Call AddLineBP(FArmDepth, FSideWaist)
                dpP0.X = FSideHem.X
                dpP0.Y = FSideHem.Y + 0.25
                Call AddArcBP(FSideWaist, dpP0, FSideHem)
            Else
                Call AddLineBP(FArmDepth, FSideHem)
            End If
            Call DrawDiamondMarking(FSideWaist)

            ' The side panel repeats the princess seam with the dart leg farther from centre
            ' front.
            Call AddLineBP(ArmscyeTop, FUDartPoint)
            Call AddLineBP(FUDartPoint, WaistLeftDart)
            Call Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)

            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)

            dpP1.X = WaistLeftDart.X - 0.25
            dpP1.Y = WaistLeftDart.Y
            Call DrawNotch(WaistLeftDart, dpP1)

            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength + 1
            Call AddLineBP(WaistLeftDart, dpP1)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength + 1
            dpP1.X = FUDartPoint.X
            dpP1.Y = FrontFinLength
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength

            ' The side panel hem arcs meet halfway between the dart's hem point and a point 0.5
            ' short of the chest width, 2 above the hem.
            dpP1.X = -(FChest - 0.5)
            dpP1.Y = FrontFinLength + 2
            Call LocateMid(dpP0, dpP1, P0)
            dpP1.X = FUDartPoint.X - 0.25
            dpP1.Y = FrontFinLength
            dpP2.X = FUDartPoint.X
            dpP2.Y = FrontFinLength

            Call AddArcBP(P0, dpP1, dpP2)

            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FSideHem.Y
            Call AddArcBP(P0, dpP1, FSideHem)

            'GrainLine
            dpP0.X = FArmDepth.X + 3
            ' Grainline 3 in from the underarm.
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            Call DrawGrainline(dpP0, dpP1)

            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If


            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            ' Side front label, seams and separation use the NAME_TEXT + 2 id. The centre front
            ' panel is not moved.
            Call DrawText(dpP0, NAME_TEXT + 2)
            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 2, colUSFront, True)

            ' Get Sep Offset for Preview
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(NAME_TEXT + 2, dpP0)


        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try

    End Sub


    ''' <summary>
    ''' Back version of the armhole princess. The seam runs from the armhole top through the back
    ''' dart point. The full-width yoke seam stays on the centre back panel, the side back is drawn
    ''' on layer 8, and the yoke follows.
    ''' </summary>
    Friend Sub DressShirtArmscyePrincessBack()

        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)


        Select Case udtStyle.WaistFit
            Case HIP_FIT
                Call GetTShirtChest(FChest, BChest, FHip, BHip)
            Case Else
                Call GetChest(FChest, BChest)
                Call GetWaist(FWaist, BWaist)
                Call GetHip(FHip, BHip)
        End Select
        BWDart = GetBackDartWidth(BWaist, BHip)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)


        BackFinLength = -udtSetting.FinLength
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop

        ' The side waist is replaced by the back waist width at Y 0.
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0

        BSideHem.X = BArmDepth.X
        BSideHem.Y = BackFinLength + 2

        BShoulderPt.X = gdpBShldPt.X
        BShoulderPt.Y = gdpBShldPt.Y
        ' BNeckPt is refreshed from the back neck point of this draft.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ' Back shoulder set to the front shoulder length, and raised by half of a positive
        ' ShoulderLength.
        Call Locate(BNeckPt, BShoulderPt, gdFShLth, BShoulderPt)
        If udtSetting.ShoulderLength > 0 Then
            BShoulderPt.Y = BShoulderPt.Y + udtSetting.ShoulderLength / 2
        End If
        Call CalcBackArmhole(BShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        ' Yoke point BYokeDepth along the armhole, clamped so it is never below the armhole top.
        Call LocatePtArc(BShoulderPt, UarmMid, ArmscyeTop, udtSetting.BYokeDepth, BYokeArmPt)
        If BYokeArmPt.Y < ArmscyeTop.Y Then
            BYokeArmPt.Y = ArmscyeTop.Y
        End If

        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - 2
        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y

        Call DrawAlternateCenterBack(dpP1, dpP0.Y, 0, NAME_TEXT + 4, colUBack)

        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y
        ' Yoke seam across the full back from centre back to the armhole.
        Call AddLineBP(dpP1, BYokeArmPt)
        dpP1.X = -gdBodyWidth
        dpP1.Y = BYokeArmPt.Y
        LegLength = LINELENGTH(BYokeArmPt, ArmscyeTop)
        ' The stub is drawn only when the yoke point is more than 0.125 above the armhole top.
        If BYokeArmPt.Y > ArmscyeTop.Y + 0.125 Then Call AddLineBP(ArmscyeTop, BYokeArmPt)


        ' The upper armhole length uses the yoke point as the middle point of the arc, not
        ' UarmMid.
        gdBArmTop = LENGTHOFARC(BShoulderPt, BYokeArmPt, ArmscyeTop)

        ' Princess seam from the armhole top to the dart point, then the leg nearer centre back to
        ' the waist.
        Call AddLineBP(ArmscyeTop, BUDartPoint)

        Call AddLineBP(BUDartPoint, WaistLeftDart)

        dpP1.X = WaistLeftDart.X - 0.25
        dpP1.Y = WaistLeftDart.Y
        Call DrawNotch(WaistLeftDart, dpP1)

        Call FilledCircleMarking(BUDartPoint)
        ' Below the waist the seam goes to the dart X at the fin level, then 2 down to the centre
        ' back hem.
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength
        Call AddLineBP(WaistLeftDart, dpP1)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BackFinLength
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength - 2
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - 2
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength - 2
        Call AddLineBP(dpP0, dpP1)

        ' Layer 8 is selected for the side back's lower armhole and side.
        Call GetLayer(iLayerNum, colLayerColor, 8)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)

        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        Call FilledCircleMarking(ArmscyeTop)

        If udtStyle.WaistFit <> HIP_FIT Then
            Call AddLineBP(BArmDepth, BSideWaist)
            dpP0.X = BSideHem.X
            dpP0.Y = BSideHem.Y + 0.25
            Call AddArcBP(BSideWaist, dpP0, BSideHem)
        Else
            Call AddLineBP(BArmDepth, BSideHem)
        End If

        Call DrawDiamondMarking(BSideWaist)

        Call AddLineBP(ArmscyeTop, BUDartPoint)
        Call AddLineBP(BUDartPoint, WaistRightDart)

        Call FilledCircleMarking(BUDartPoint)
        dpP1.X = WaistRightDart.X - 0.25
        dpP1.Y = WaistRightDart.Y
        Call DrawNotch(WaistRightDart, dpP1)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength
        Call AddLineBP(WaistRightDart, dpP1)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BackFinLength
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength - 2
        Call AddLineBP(dpP0, dpP1)

        ' Side back hem arcs meet at the midpoint of the point 0.25 beyond the underarm X at the
        ' side hem height and the dart's lowered hem point.
        dpP0.X = BArmDepth.X - 0.25
        dpP0.Y = BackFinLength + 2
        dpP1.X = BUDartPoint.X
        dpP1.Y = BackFinLength - 2

        Call LocateMid(dpP0, dpP1, P0)

        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = BackFinLength + 2
        dpP1.X = -(gdBodyWidth - BChest + 0.5)
        dpP1.Y = BackFinLength + 2

        Call AddArcBP(dpP0, dpP1, P0)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BackFinLength - 2
        dpP1.X = BUDartPoint.X + 0.25
        dpP1.Y = BackFinLength - 2
        Call AddArcBP(dpP0, dpP1, P0)

        ' The grainline here sits 2 in from the underarm, where the shoulder princess back used 3.
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3
        Call DrawGrainline(dpP0, dpP1)

        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()

        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, NAME_TEXT + 4)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        Call DrawText(dpP0, NAME_TEXT + 5)

        If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 4, colUBack, True)
        If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 5, colUSBack, True)
        ' Get Sep Offset for Preview
        Call GetSeparatePiecesBackOffset(dpP0)
        ' The side back is moved by the back offset and recorded. The centre back panel is moved 4
        ' further left, where the shoulder version used 3.
        Call SeparatePieces(NAME_TEXT + 5, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 4
        Call SeparatePieces(NAME_TEXT + 4, dpP0)
        gdBackXOffset = dpP0.X

        Call DressShirtYoke(BYokeArmPt)

    End Sub


    ''' <summary>
    ''' Draws a tie-top sheath front: a bodice top that curves from centre front to a point 2 in
    ''' from the armhole top, with a 2 by 10 strip rising from it. Below that come the sheath side
    ''' seam, optional darts and skirt, seams and label, and then TieTopSheathBack. The front side
    ''' seam length it stores is used by the back to place its underarm.
    ''' </summary>
    Friend Sub TieTopSheathFront()
        Dim Shldpt As Point2d = New Point2d()

        Dim HemLength As Double

        Try

            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            ' Chest, hip and waist halves. GetChest runs before the neckline calculations below.
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)

            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            ' These three lines reduce to udtMeas.Cb / 2 - 0.625 whatever udtMeas.Cf is, so Cb 16
            ' gives Depth 7.375.
            Depth = udtMeas.Cf / 3 * 2
            HemLength = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (HemLength - 0.375)

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' The underarm point is placed udtSetting.Armdrop along the line from the chest point
            ' at Depth toward the hip point at the fin length. It is then raised 0.5, and that
            ' height is published in gdpFArmDepth.Y.
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            ' WaistFit 2 keeps the side straight below the underarm. Otherwise the side waist sits
            ' 0.75 in from the hip, so FHip 10 gives X -9.25.
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = -(FHip - 0.75)
            End If
            FSideWaist.Y = 0
            FArmDepth.Y = FArmDepth.Y + 0.5
            gdpFArmDepth.Y = FArmDepth.Y

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            Shldpt.X = gdpFShldPt.X
            Shldpt.Y = gdpFShldPt.Y

            ' The armhole top is offset in by udtSetting.FChestWidth from the shoulder, less
            ' 0.375, and set halfway between shoulder and underarm heights plus FChestLevel minus
            ' Armdrop. Shoulder at 16 and underarm at 8 give 12 + FChestLevel - Armdrop.
            ArmscyeTop.X = Shldpt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = Shldpt.Y - (Shldpt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop

            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25


            ' The top edge starts at centre front, 2 below the armhole top. Centre front runs from
            ' there to the fin length less CfExtension, with FExtension applied.
            CfNeckPt.X = 0
            CfNeckPt.Y = ArmscyeTop.Y - 2
            Call GetExtensions(FExtension, BExtension)
            Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength - udtSetting.CfExtension, FExtension, NAME_TEXT, colUFront)

            gdCFLength = CfNeckPt.Y + FrontFinLength - udtSetting.CfExtension


            ' Top edge arc from centre front, guided 0.25 in from centre front, to 2 in from the
            ' armhole top. That point is the inner side of the strip.
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            dpP2.X = ArmscyeTop.X + 2
            dpP2.Y = ArmscyeTop.Y
            Call AddArcBP(CfNeckPt, dpP1, dpP2)

            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            ' Stored before the back is drafted. TieTopSheathBack passes it to CalcBackArmDepth so
            ' both side seams line up.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            ' The strip: two verticals 10 tall from the armhole top and from 2 in from it, closed
            ' across the top.
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = ArmscyeTop.X + 2
            dpP1.Y = ArmscyeTop.Y + 10
            Call AddLineBP(dpP0, dpP1)
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            Call AddLineBP(ArmscyeTop, dpP1)
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y + 10
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            Call AddLineBP(dpP0, dpP1)
            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If

            If giGarmentType <> HEM_BLOUSE_US Then
                Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If

            ' Seams are skipped for HEM_BLOUSE_US here even when SeamAll is positive.
            If giGarmentType <> HEM_BLOUSE_US And udtSetting.SeamAll > 0 Then
                Call AddSeams(NAME_TEXT, colUFront, True)
            End If



            ' Label 1 right of the shoulder point X and 2 below the underarm.
            dpP0.X = Shldpt.X + 1
            dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT + 0)

            Call TieTopSheathBack()


        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try


    End Sub
    ''' <summary>
    ''' Back of the tie-top sheath. Its underarm is moved to match the front side seam length, and
    ''' it mirrors the front's strip and top edge from centre back.
    ''' </summary>
    Friend Sub TieTopSheathBack()
        Dim Shldpt As Point2d = New Point2d()

        Dim HemLength As Double
        Dim CbNeckPt As Point2d = New Point2d()

        ' giBBodySide is cleared before drawing. Its effect lies in code outside this module.
        giBBodySide = 0
        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        ' Same reduction as the front: Depth = udtMeas.Cb / 2 - 0.625.
        Depth = udtMeas.Cf / 3 * 2
        HemLength = Depth + 1 - udtMeas.Cb / 2
        Depth = Depth - (HemLength - 0.375)

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        ' Moves the back underarm so the back side seam matches gdFSideseamLength from the front.
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        Shldpt.X = gdpBShldPt.X
        Shldpt.Y = gdpBShldPt.Y

        ' Mirrors the front armhole top, with BChestWidth added and no Armdrop term in the height.
        ArmscyeTop.X = Shldpt.X - 0.375 + udtSetting.BChestWidth
        ArmscyeTop.Y = Shldpt.Y - (Shldpt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        ' Centre back top edge 2 below the armhole top. Centre back runs down to the back fin
        ' length less CbExtension.
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = ArmscyeTop.Y - 2
        Call GetExtensions(FExtension, BExtension)

        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength - udtSetting.CbExtension, BExtension, NAME_TEXT + 4, colUBack)

        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        ' Top edge arc from centre back, guided 0.25 in, to 2 in from the armhole top on the
        ' centre back side.
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = CbNeckPt.Y
        dpP2.X = ArmscyeTop.X - 2
        dpP2.Y = ArmscyeTop.Y

        Call AddArcBP(CbNeckPt, dpP1, dpP2)

        Call AddArcBP(ArmscyeTop, LArmMid, BArmDepth)

        Call DrawSheathBackSideseam(BArmDepth, BSideWaist)

        ' Back strip, 2 wide toward centre back and 10 tall.
        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y
        dpP1.X = ArmscyeTop.X - 2
        dpP1.Y = ArmscyeTop.Y + 10
        Call AddLineBP(dpP0, dpP1)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        Call AddLineBP(ArmscyeTop, dpP1)
        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y + 10
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        Call AddLineBP(dpP0, dpP1)


        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()
        End If

        If giGarmentType <> HEM_BLOUSE_US Then
            Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End If


        ' As on the front, seams are skipped for HEM_BLOUSE_US.
        If giGarmentType <> HEM_BLOUSE_US And udtSetting.SeamAll > 0 Then
            Call AddSeams(NAME_TEXT + 4, colUBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, NAME_TEXT + 4)
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(NAME_TEXT + 4, dpP0)
        gdBackXOffset = dpP0.X

    End Sub


    ''' <summary>
    ''' Draws a dress tie-top front: the same top edge, strip and underarm as the tie-top sheath,
    ''' with empire darts and waistline, optional belt front, and then DressTieTopBack.
    ''' </summary>
    Friend Sub DressTieTopFront()
        Dim HemLength As Double
        Dim Shldpt As Point2d = New Point2d()

        Try

            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)

            ' The dress waist length sets the fin lengths used to place the underarm and the
            ' empire darts.
            Call GetDressWaistLength(FrontFinLength, BackFinLength)


            ' dpP0 only catches the second output here and is overwritten before it is read.
            Call GetFrontDartPoint(FUDartPoint, dpP0)

            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            HemAllowance = udtSetting.SeamAll
            Depth = udtMeas.Cf / 3 * 2
            HemLength = Depth + 1 - udtMeas.Cb / 2
            ' Reduces to udtMeas.Cb / 2 - 0.625, as in the tie-top sheath.
            Depth = Depth - (HemLength - 0.375)

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' Underarm Armdrop along the chest-to-hip line, then raised 0.5 and published.
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            Else
                FSideWaist.X = -(FHip - 0.75)
            End If
            FSideWaist.Y = 0
            FArmDepth.Y = FArmDepth.Y + 0.5
            gdpFArmDepth.Y = FArmDepth.Y

            ' Empire darts are worked out with the dress waist length. GetEmpireFinLength then
            ' replaces the fin lengths used for centre front and the waistline.
            Call CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)

            Call GetEmpireFinLength(FrontFinLength, BackFinLength)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            Shldpt.X = gdpFShldPt.X
            Shldpt.Y = gdpFShldPt.Y

            ' Same armhole top formula as the tie-top sheath front.
            ArmscyeTop.X = Shldpt.X + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.Y = Shldpt.Y - (Shldpt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel - udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25

            CfNeckPt.X = 0
            CfNeckPt.Y = ArmscyeTop.Y - 2
            Call GetExtensions(FExtension, BExtension)
            Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength - udtSetting.CfExtension, FExtension, NAME_TEXT, colUFront)

            ' Centre front length from the top edge point down to the empire fin length less
            ' CfExtension.
            gdCFLength = CfNeckPt.Y + FrontFinLength - udtSetting.CfExtension

            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            dpP2.X = ArmscyeTop.X + 2
            dpP2.Y = ArmscyeTop.Y
            Call AddArcBP(CfNeckPt, dpP1, dpP2)

            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)

            Call AddLineBP(FArmDepth, FSideWaist)
            ' Stored for DressTieTopBack, which sizes its underarm from it.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' 2-wide, 10-tall strip rising from the armhole top.
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y
            dpP1.X = ArmscyeTop.X + 2
            dpP1.Y = ArmscyeTop.Y + 10
            Call AddLineBP(dpP0, dpP1)
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            Call AddLineBP(ArmscyeTop, dpP1)
            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = ArmscyeTop.Y + 10
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y + 10
            Call AddLineBP(dpP0, dpP1)

            Call EmpireFrontWaistline()



            ' A belted front or a PEPLUM length records the front waist width for the belt pieces.
            If udtStyle.BeltedFront = True Or udtStyle.ULength = PEPLUM Then
                gdFWaistLength = FWaist
            End If


            If udtSetting.SeamAll > 0 Then
                Call AddSeams(NAME_TEXT, colUFront, True)
            End If

            ' The belt front is drawn after the bodice seams, only for PEPLUM.
            If udtStyle.ULength = PEPLUM Then
                Call BeltFront()
            End If


            ' Label 3 in from the underarm and 1 below it.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT + 0)

            Call DressTieTopBack()
        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Back of the dress tie-top, following the front's steps in back coordinates. It adds empire
    ''' back darts and waistline, reuses the front side seam length for its underarm, separates the
    ''' piece, and adds a belt back for PEPLUM.
    ''' </summary>
    Friend Sub DressTieTopBack()
        Dim Shldpt As Point2d = New Point2d()

        Dim HemLength As Double
        Dim CbNeckPt As Point2d = New Point2d()

        giBBodySide = 0
        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        Call GetDressWaistLength(FrontFinLength, BackFinLength)

        ' dpP0 only receives the second dart point here and is overwritten below.
        Call GetBackDartPoint(BUDartPoint, dpP0)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        ' Reduces to udtMeas.Cb / 2 - 0.625.
        Depth = udtMeas.Cf / 3 * 2
        HemLength = Depth + 1 - udtMeas.Cb / 2
        Depth = Depth - (HemLength - 0.375)


        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0


        ' Back empire darts are calculated from the underarm before CalcBackArmDepth moves it.
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)

        Call GetEmpireFinLength(FrontFinLength, BackFinLength)

        ' Moves the back underarm so the back side seam matches the front's length.
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        Shldpt.X = gdpBShldPt.X
        Shldpt.Y = gdpBShldPt.Y

        ' Mirror of the front armhole top, with BChestWidth added and no Armdrop term.
        ArmscyeTop.X = Shldpt.X - 0.375 + udtSetting.BChestWidth
        ArmscyeTop.Y = Shldpt.Y - (Shldpt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = ArmscyeTop.Y - 2
        Call GetEmpireFinLength(FrontFinLength, BackFinLength)
        Call GetExtensions(FExtension, BExtension)

        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength - udtSetting.CbExtension, BExtension, NAME_TEXT + 4, colUBack)

        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = CbNeckPt.Y
        dpP2.X = ArmscyeTop.X - 2
        dpP2.Y = ArmscyeTop.Y

        Call AddArcBP(CbNeckPt, dpP1, dpP2)

        Call AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        ' WaistFit 2 puts the side waist straight below the underarm and publishes that X in
        ' gdpBSideWaist.
        If udtStyle.WaistFit = 2 Then
            BSideWaist.X = BArmDepth.X
            gdpBSideWaist.X = BSideWaist.X
        End If

        Call AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y
        dpP1.X = ArmscyeTop.X - 2
        dpP1.Y = ArmscyeTop.Y + 10
        Call AddLineBP(dpP0, dpP1)
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        Call AddLineBP(ArmscyeTop, dpP1)
        dpP0.X = ArmscyeTop.X - 2
        dpP0.Y = ArmscyeTop.Y + 10
        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y + 10
        Call AddLineBP(dpP0, dpP1)


        ' The label is drawn before the waistline and seams are added.
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, NAME_TEXT + 4)


        Call EmpireBackWaistline()

        ' A belted back or a PEPLUM length records the back waist width.
        If udtStyle.BeltedBack = True Or udtStyle.ULength = PEPLUM Then
            gdBWaistLength = BWaist
        End If


        If udtSetting.SeamAll > 0 Then
            Call AddSeams(NAME_TEXT + 4, colUBack, True)
        End If


        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(NAME_TEXT + 4, dpP0)

        ' The separation X offset is recorded before the optional belt back is drawn.
        gdBackXOffset = dpP0.X
        If udtStyle.ULength = PEPLUM Then
            Call BeltBack()
        End If
    End Sub


    ''' <summary>
    ''' Draws a short top ending half the hip depth below the waist, with straight sides from the
    ''' underarm. It then drafts the back and a rectangular waistband.
    ''' </summary>
    Friend Sub WaistbandTopFront()
        Try

            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)

            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)


            HemAllowance = udtSetting.SeamAll
            ' Both pieces end at half the hip depth below the waist, so a HipDepth of 8 puts both
            ' hems at -4. WaistbandTopBack reads BackFinLength from here.
            FrontFinLength = -(udtSetting.HipDepth / 2)
            BackFinLength = -(udtSetting.HipDepth / 2)
            ' Reduces to udtMeas.Cb / 2 - 0.625.
            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)
            SideDartAngle = 0


            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' Underarm Armdrop along the line from chest at Depth to hip at the hem. Side waist
            ' and side hem sit straight below it.
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0
            ' Front side seam length, measured from underarm to waist on the straight side.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' SideDartAngle is 0 here, so the neckline is drafted without a side dart.
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, NAME_TEXT, colUFront)

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            Call AddLineBP(FArmDepth, FSideHem)

            dpP0.X = 0
            dpP0.Y = FSideHem.Y
            Call AddLineBP(dpP0, FSideHem)

            ' Circle marking on the side seam 4 above the hem.
            dpP0.X = FSideHem.X
            dpP0.Y = FSideHem.Y + 4
            Call CircleMarking(dpP0)

            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT, colUFront, True)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT)

            ' Back, then waistband. Both run inside this Try.
            Call WaistbandTopBack()

            Call TopWaistband()

        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Back of the waistband top. It has a straight side from the underarm to half the hip depth
    ''' below the waist, and its underarm height comes from gdpFArmDepth.
    ''' </summary>
    Friend Sub WaistbandTopBack()
        Dim Shldpt As Point2d = New Point2d()

        giBBodySide = 0
        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        ' Reduces to udtMeas.Cb / 2 - 0.625.
        Depth = udtMeas.Cf / 3 * 2
        CbWaist = Depth + 1 - udtMeas.Cb / 2
        Depth = Depth - (CbWaist - 0.375)


        ' Uses the BackFinLength the front set.
        Call DrawNecklineBack(BackFinLength, NAME_TEXT + 4, colUBack)

        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth


        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        ' The underarm is reset to the chest position at gdpFArmDepth.Y. That replaces the
        ' Depth-based height and the side waist point above.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = gdpFArmDepth.Y

        ' Side hem straight below the underarm, half the hip depth below the waist.
        BSideHem.X = BArmDepth.X
        BSideHem.Y = -(udtSetting.HipDepth / 2)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Call DrawBackShoulderLine(NeckPt, ShoulderPt)
        Call CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        Call AddLineBP(BArmDepth, BSideHem)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideHem.Y
        Call AddLineBP(dpP0, BSideHem)

        ' Circle marking on the side 4 above the hem, as on the front.
        dpP0.X = BSideHem.X
        dpP0.Y = BSideHem.Y + 4
        Call CircleMarking(dpP0)

        If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT + 4, colUBack, True)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, NAME_TEXT + 4)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(NAME_TEXT + 4, dpP0)
        gdBackXOffset = dpP0.X
    End Sub


    ''' <summary>
    ''' Draws the waistband as a rectangle laid on centre front. It is half the hip depth tall and
    ''' runs from X 0 to the full front plus back hip width plus 15. Filled circles mark the hip
    ''' width on both long edges, and the piece gets a label, seams and a downward move.
    ''' </summary>
    Friend Sub TopWaistband()
        ' This local shadows the module's bReturnVal, so the handle lookup below does not touch
        ' the module field.
        Dim bReturnVal As Boolean
        Dim dWidth As Double
        Dim dLength As Double
        Dim HipLength As Double
        Dim WaistBand As Double

        ' Layer and colour are set directly on the CAD object rather than through GetLayer.
        Call gActiveCAD.SetLayer(-1, LAYWAISTBAND)
        Call gActiveCAD.SetColor(-1, colWaistband)

        Call GetHip(FHip, BHip)

        dWidth = udtSetting.HipDepth / 2

        ' Negative so the band runs left from centre front. FHip 10 and BHip 10 give -35, with the
        ' markings at -20.
        dLength = -(FHip + BHip + 15)


        dpP0.X = 0
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = dWidth + udtSetting.SeamAll
        ' The centre front line extends SeamAll past both edges. Its handle is fetched with
        ' gActiveCAD.Last and tagged by SetMirrorLineXData.
        Call DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        dpP0.X = -0.25
        dpP0.Y = 1
        ' Place-on-fold text just inside centre front, 1 above the lower edge.
        Call DrawPlaceOnFoldText(dpP0, DARTANGLE)

        ' Upper edge, far end and lower edge of the rectangle. Centre front forms the fourth side.
        dpP0.X = 0
        dpP0.Y = dWidth
        dpP1.X = dLength
        dpP1.Y = dWidth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = dLength
        dpP0.Y = dWidth
        dpP1.X = dLength
        dpP1.Y = 0

        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = dLength
        dpP1.Y = 0

        Call AddLineBP(dpP0, dpP1)


        dpP0.X = -(FHip + BHip)
        dpP0.Y = 0
        Call FilledCircleMarking(dpP0)

        dpP0.X = -(FHip + BHip)
        dpP0.Y = dWidth
        Call FilledCircleMarking(dpP0)

        gsPieceName = "Waistband"

        dpP0.X = dLength / 2
        dpP0.Y = dWidth / 2
        Call DrawText(dpP0, NAME_TEXT + 33)


        If udtSetting.SeamAll > 0 Then
            Call AddSeams(NAME_TEXT + 33, colWaistband, True)
        End If

        ' Moves the waistband to HipDepth + 3 below its drafted position.
        dpP0.X = 0
        dpP0.Y = -(udtSetting.HipDepth + 3)
        Call SeparatePieces(NAME_TEXT + 33, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a twist-top front. A side bust dart is calculated, the underarm is lowered by the cup
    ''' adjustment, and empire darts and waistline go below a full neckline, shoulder and armhole.
    ''' It adds an optional belt front and then calls DressBack.
    ''' </summary>
    Friend Sub TwistTopFront()

        Try


            ' giFBodySide is cleared before drawing. Its effect lies outside this module.
            giFBodySide = 0
            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)

            Call GetDressWaistLength(FrontFinLength, BackFinLength)


            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)


            HemAllowance = udtSetting.SeamAll
            ' Two thirds of udtMeas.Cf, not reduced further as in the tie tops.
            Depth = udtMeas.Cf / 3 * 2

            ' The side bust dart fills SideTop, SideBottom, FSideWaist, FArmDepth and the dart
            ' points by reference. Its angle is measured at the front dart point.
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Lowers the underarm height by twice the cup adjustment, so BustAdj 0.25 moves it by
            ' 0.5.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            ' Empire darts start from the lower side dart point. The fin lengths are then replaced
            ' by the empire values.
            Call CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            Call GetEmpireFinLength(FrontFinLength, BackFinLength)

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, NAME_TEXT, colUFront)

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            ' Upper front darts take the side dart angle and adjust the shoulder and armhole
            ' points before they are drawn.
            Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            Call AddLineBP(FArmDepth, FSideWaist)
            Call EmpireFrontWaistline()

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 1


            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT + 0)

            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT, colUFront, True)


            ' The belt front is drawn only for PEPLUM.
            If udtStyle.ULength = PEPLUM Then
                Call BeltFront()
            End If

            Call DressBack()

        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Twist-top variant with a sheath body. It uses the skirt fin lengths and the side bust dart,
    ''' but draws the full sheath side seam, optional darts and skirt, and ends by calling
    ''' SheathBack.
    ''' </summary>
    Friend Sub SheathTwistTopFront()

        Try


            giFBodySide = 0
            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)


            ' Two thirds of udtMeas.Cf.
            Depth = udtMeas.Cf / 3 * 2

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' Dart angle measured at the front dart point between the two side dart ends. It feeds
            ' the neckline and upper dart calculations.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, NAME_TEXT, colUFront)

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Call CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)


            ' The side seam runs through both side dart ends down to the side waist.
            Call DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                Call SheathFrontWaistDarts()
            End If

            If giGarmentType <> HEM_BLOUSE_US Then
                Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            End If


            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT, colUFront, True)


            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y - 1


            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT + 0)

            Call SheathBack()

        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a sheath front whose side flares 8 beyond the hip at both waist and hem. The fitted
    ''' side seam length is recorded before the flare is applied, and the skirt hem shape, seams and
    ''' optional kick pleat follow before SheathSlantedSideseamBack.
    ''' </summary>
    Friend Sub SheathSlantedSideseamFront()

        Dim Shldpt As Point2d = New Point2d()

        Try

            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)


            Call BustCupAdjustment(BustAdj)

            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)

            Depth = udtMeas.Cf / 3 * 2

            ' Shldpt here holds the centre front hem point, at the fin length less CfExtension,
            ' for SkirtFrontHemShapes.
            Shldpt.X = 0
            Shldpt.Y = FrontFinLength - udtSetting.CfExtension


            ' Side hem 8 beyond the hip, so FHip 10 places it at X -18.
            FSideHem.X = -(FHip + 8)
            FSideHem.Y = FrontFinLength

            ' Underarm at the chest width, Armdrop below Depth. The back copies its height.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop


            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, NAME_TEXT, colUFront)

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' The side seam length is measured to the fitted side waist at 0.75 inside the hip,
            ' before the waist point moves out to the flare.
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' Flared side waist, level with the side hem X. Both side lines are drawn from it.
            FSideWaist.X = -(FHip + 8)
            FSideWaist.Y = 0
            Call AddLineBP(FArmDepth, FSideWaist)
            Call AddLineBP(FSideHem, FSideWaist)


            Call DrawDiamondMarking(FSideWaist)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT + 0)

            Call SkirtFrontHemShapes(Shldpt, FSideHem)
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(NAME_TEXT, colUFront, True)
            End If

            ' The front kick pleat is drawn at the side hem's height.
            If udtStyle.FKickPleat = True Then
                Call DrawFrontKickPleat(FSideHem.Y)

            End If

            Call SheathSlantedSideseamBack()


        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back of the slanted-side sheath. It reuses the front underarm height and the back fin length
    ''' left by the front, and flares the side 8 beyond the back hip.
    ''' </summary>
    Friend Sub SheathSlantedSideseamBack()
        Dim Shldpt As Point2d = New Point2d()

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)


        Depth = udtMeas.Cf / 3 * 2


        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Taken from the front's FArmDepth, so this routine depends on the front having run first.
        BArmDepth.Y = FArmDepth.Y


        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        ' Shldpt holds the centre back hem point, at the back fin length less CbExtension.
        Shldpt.X = -gdBodyWidth
        Shldpt.Y = BackFinLength - udtSetting.CbExtension

        BSideHem.X = -(gdBodyWidth - (BHip + 8))
        BSideHem.Y = BackFinLength

        BShoulderPt.X = gdpBShldPt.X
        BShoulderPt.Y = gdpBShldPt.Y


        Call DrawNecklineBack(BackFinLength, NAME_TEXT + 4, colUBack)



        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        Call DrawBackShoulderLine(NeckPt, ShoulderPt)

        Call CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        ' The fitted side waist set above is replaced by the flared one before any line is drawn.
        BSideWaist.X = -(gdBodyWidth - (BHip + 8))
        BSideWaist.Y = 0


        Call AddLineBP(BArmDepth, BSideWaist)
        Call AddLineBP(BSideWaist, BSideHem)

        Call DrawDiamondMarking(BSideWaist)

        ' Hem shape between centre back and the flared side hem.
        Call SkirtBackHemShapes(Shldpt, BSideHem)

        If udtStyle.BKickPleat = True Then
            Call DrawBackKickPleat(BSideHem.Y)

        End If


        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, NAME_TEXT + 4)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(NAME_TEXT + 4, colUBack, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(NAME_TEXT + 4, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws a tie blouse front that ends 2 below the waist, with a tie extension curving down to
    ''' centre front 15 further down. It then calls TieBlouseBack with the front side seam length.
    ''' </summary>
    Friend Sub TieBlouseFront()

        Try


            ' Fixed hem 2 below the waist for this style.
            FrontFinLength = -2


            HemAllowance = udtSetting.SeamAll


            Call GetLayer(iLayerNum, colLayerColor, LAYCOLOR)

            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)

            ' Reduces to udtMeas.Cb / 2 - 0.625.
            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' Underarm Armdrop along the line from chest at Depth toward hip at the hem.
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            FArmDepth.Y = FArmDepth.Y

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, NAME_TEXT, colUFront)

            Call CalcFrontShoulderPt(NeckPt, ShoulderPt)
            Call CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Call AddLineBP(NeckPt, ShoulderPt)


            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' The side seam length is measured to the waist at Y 0, before the side point moves
            ' down to the hem at -2.
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)


            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FrontFinLength
            Call AddLineBP(FArmDepth, FSideWaist)


            ' Centre front edge of the tie: an arc from the hem down to 15 below it, bowing 0.5
            ' out from centre front. A hem at -2 ends it at -17.
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            dpP1.X = -0.5
            dpP1.Y = FrontFinLength - 10
            dpP2.X = 0
            dpP2.Y = FrontFinLength - 15
            Call AddArcBP(dpP0, dpP1, dpP2)

            ' Outer edge of the tie: an arc from the side hem to 3 in and 6 down, then a second
            ' arc to the same centre front point 15 below the hem.
            dpP0.X = FSideWaist.X
            dpP0.Y = FrontFinLength
            dpP1.X = FSideWaist.X + 1.5
            dpP1.Y = FrontFinLength - 2
            dpP2.X = FSideWaist.X + 3
            dpP2.Y = FrontFinLength - 6
            Call AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = FSideWaist.X + 3
            dpP0.Y = FrontFinLength - 6

            dpP1.X = FSideWaist.X + 4
            dpP1.Y = FrontFinLength - 10
            dpP2.X = 0
            dpP2.Y = FrontFinLength - 15
            Call AddArcBP(dpP0, dpP1, dpP2)


            dpP0.X = ArmscyeTop.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, NAME_TEXT + 0)

            If udtSetting.SeamAll > 0 Then Call AddSeams(NAME_TEXT, colUFront, True)

            ' Passes the length measured above. TieBlouseBack declares a parameter with the same
            ' name as the global.
            Call TieBlouseBack(gdFSideseamLength)
        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try
    End Sub


    ''' <summary>
    ''' Draws the front facing for the tie blouse. It keeps FacingWidth along the shoulder and up
    ''' the side from the hem, and has the same tie outline as the front. The hem level is held in
    ''' BackFinLength, which this routine sets to -2.
    ''' </summary>
    Friend Sub TieBlouseFrontFacing()

        Try


            BackFinLength = -2


            HemAllowance = udtSetting.SeamAll


            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)

            ' Reduces to udtMeas.Cb / 2 - 0.625.
            Depth = udtMeas.Cf / 3 * 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (CbWaist - 0.375)

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = BackFinLength
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            ' Underarm raised 0.5 after being placed along the chest-to-hip line. The front blouse
            ' does not add this 0.5.
            FArmDepth.Y = FArmDepth.Y + 0.5


            ' The facing's neckline is drawn before the facing layer is selected.
            Call NoDartNecklineFacings()

            Call GetLayer(iLayerNum, colLayerColor, 13)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' Shortens the shoulder to FacingWidth from the neck. The side is then cut to
            ' FacingWidth up from the hem at the side.
            Call Locate(NeckPt, ShoulderPt, udtSetting.FacingWidth, ShoulderPt)

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = BackFinLength

            Call Locate(FSideWaist, FArmDepth, udtSetting.FacingWidth, FArmDepth)

            Call AddLineBP(FArmDepth, FSideWaist)

            ' Inner facing edge, straight across from the cut side to FacingWidth from centre
            ' front.
            dpP1.X = -udtSetting.FacingWidth
            dpP1.Y = FArmDepth.Y
            Call AddLineBP(FArmDepth, dpP1)
            ' Same tie curves as the front: a centre front arc to 15 below the hem, and an outer
            ' edge that passes 3 in and 6 down.
            dpP0.X = 0
            dpP0.Y = BackFinLength
            dpP1.X = -0.5
            dpP1.Y = BackFinLength - 10
            dpP2.X = 0
            dpP2.Y = BackFinLength - 15
            Call AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = FSideWaist.X
            dpP0.Y = BackFinLength
            dpP1.X = FSideWaist.X + 1.5
            dpP1.Y = BackFinLength - 2
            dpP2.X = FSideWaist.X + 3
            dpP2.Y = BackFinLength - 6
            Call AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = FSideWaist.X + 3
            dpP0.Y = BackFinLength - 6

            dpP1.X = FSideWaist.X + 4
            dpP1.Y = BackFinLength - 10
            dpP2.X = 0
            dpP2.Y = BackFinLength - 15
            Call AddArcBP(dpP0, dpP1, dpP2)

            ' Facing seams use the id NAME_TEXT + 29.
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(NAME_TEXT + 29, colFacingFront, True)
            End If


        Catch ex As Exception
            Dim sProc = System.Reflection.MethodBase.GetCurrentMethod().Name()
            GeneralError(sProc, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the tie blouse back ending 2 below the waist, with a full back neckline, shoulder,
    ''' armhole, straight side, hemline and hem seam lines. It then moves the piece.
    ''' </summary>
    Friend Sub TieBlouseBack(ByVal gdFSideseamLength As Double)
        Dim HemLength As Double

        ' Fixed back hem 2 below the waist. The neckline routine receives 2 less, so -4.
        BackFinLength = -2


        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)


        ' Reduces to udtMeas.Cb / 2 - 0.625.
        Depth = udtMeas.Cf / 3 * 2
        HemLength = Depth + 1 - udtMeas.Cb / 2
        Depth = Depth - (HemLength - 0.375)

        Call DrawNecklineBack(BackFinLength - 2, NAME_TEXT + 4, colUBack)

        Call GetLayer(iLayerNum, colLayerColor, LAYCOLORBACK)
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth


        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y


        Call DrawBackShoulderLine(NeckPt, ShoulderPt)

        Call CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        ' Side straight down from the underarm to the hem at -2.
        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BackFinLength
        Call AddLineBP(BArmDepth, BSideWaist)


        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        ' Hemline from centre back to the side. The hem seam lines run HemWidth below it and stop
        ' SeamAll past the side X, where a vertical closes the hem.
        Call DrawHemline(dpP0, BSideWaist)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - udtSetting.HemWidth
        dpP1.X = BSideWaist.X + udtSetting.SeamAll
        dpP1.Y = BackFinLength - udtSetting.HemWidth
        Call DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = BSideWaist.X + udtSetting.SeamAll
        dpP0.Y = BackFinLength
        dpP1.X = BSideWaist.X + udtSetting.SeamAll
        dpP1.Y = BackFinLength - udtSetting.HemWidth
        Call DrawHemlineSeam(dpP0, dpP1)


        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, NAME_TEXT + 4)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(NAME_TEXT + 4, colUBack, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(NAME_TEXT + 4, dpP0)

        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws the outer edge of a front facing for the chosen front neckline and closure. It first
    ''' sets the centre front neck height for the neckline style, then picks a line, arc or corner
    ''' path from the given shoulder point down to the facing's centre-front end. Neckline codes
    ''' that appear only in the first selection, such as 8, 23 and 31, set a height but draw
    ''' nothing.
    ''' </summary>
    Friend Sub DrawTieFacingOutsideEdge(ByVal FShldPt As Point2d)

        ' Stays 0, so closures 3, 0 and 5 end the facing at centre front. Closures 1 and 2 end it
        ' FacingWidth in from centre front.
        Dim dCfX As Double = 0
        ' Twice this adjustment is added to every centre front neck height below.
        Call BustCupAdjustment(BustAdj)

        NeckPt.X = gdpFNeckPt.X
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y


        ' Codes 7, 4, 23, 8 and 31 use fixed offsets from udtMeas.Cf. All others use
        ' udtSetting.FNeckDepth. With Cf 15 and BustAdj 0.25, code 8 gives 11.5.
        Select Case udtStyle.FNeckline
            Case 7
                CfNeckPt.Y = udtMeas.Cf + 1 + BustAdj * 2
            Case 4
                CfNeckPt.Y = udtMeas.Cf + 0.5 + BustAdj * 2
            Case 23
                CfNeckPt.Y = udtMeas.Cf + 0.5 + BustAdj * 2
            Case 8
                CfNeckPt.Y = udtMeas.Cf - 4 + BustAdj * 2
            Case 31
                CfNeckPt.Y = udtMeas.Cf - 1 + BustAdj * 2

            Case Else
                CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2
        End Select
        Select Case udtStyle.FNeckline

            Case 1
                ' Closures 1 and 2 draw a single arc from the shoulder, with its guide 0.25 below,
                ' to FacingWidth in from and below the neck point.
                Select Case udtStyle.UClosure
                    Case 1, 2
                        dpP0.X = -udtSetting.FacingWidth
                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                        dpP1.X = FShldPt.X
                        dpP1.Y = FShldPt.Y - 0.25
                        Call AddArcBP(FShldPt, dpP1, dpP0)

                    Case 3

                        dpP0.X = -udtSetting.FacingWidth

                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth

                        dpP1.X = FShldPt.X
                        dpP1.Y = FShldPt.Y - 0.25
                        ' Splits the curve at FacingWidth along it from the shoulder. A second
                        ' arc, guided 0.25 in from centre front, carries the edge to centre front.
                        Call LocatePtArc(FShldPt, dpP1, dpP0, udtSetting.FacingWidth, P0)

                        Call AddArcBP(FShldPt, dpP1, P0)


                        dpP0.X = dCfX

                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth

                        dpP1.X = dpP0.X - 0.25

                        dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth

                        Call AddArcBP(P0, dpP1, dpP0)

                    Case 0, 5

                        dpP0.X = -udtSetting.FacingWidth

                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth

                        dpP1.X = FShldPt.X
                        dpP1.Y = FShldPt.Y - 0.25
                        ' Same two-arc edge as closure 3, ending at centre front.
                        Call LocatePtArc(FShldPt, dpP1, dpP0, udtSetting.FacingWidth, P0)

                        Call AddArcBP(FShldPt, dpP1, P0)


                        dpP0.X = dCfX

                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth

                        dpP1.X = dpP0.X - 0.25

                        dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth

                        Call AddArcBP(P0, dpP1, dpP0)


                End Select

            ' These necklines get a straight edge from the shoulder to FacingWidth in from and
            ' below the centre front neck point.
            Case 3, 11, 12, 16, 19, 28
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call AddLineBP(FShldPt, dpP1)

            Case 2, 27
                Select Case udtStyle.UClosure
                    Case 1, 2

                        ' Finds a point 0.25 along the neck curve from the point near the shoulder
                        ' end. If it lands higher than that point, it searches the other way along
                        ' the curve.
                        dpP0.X = 0
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = -0.25
                        dpP1.Y = CfNeckPt.Y
                        dpP2.X = NeckPt.X + 0.6875
                        dpP2.Y = CfNeckPt.Y + 1.8125
                        Call LocatePtArc(dpP2, dpP1, dpP0, 0.25, P2)
                        If P2.Y > dpP2.Y Then Call LocatePtArc(dpP2, dpP1, dpP0, -0.25, P2)
                        ' Turns the found direction by -gdRAngle, then moves FacingWidth from the
                        ' neck point that way. The outer edge runs parallel to the neckline at
                        ' facing width from there to the shoulder.
                        Call LinePt(dpP2, P2, 0.25, -gdRAngle, P2)
                        Call Locate(dpP2, P2, udtSetting.FacingWidth, P2)
                        Call AddLineBP(P2, FShldPt)

                        dpP0.X = -udtSetting.FacingWidth

                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth

                        dpP1.X = P2.X + 0.05

                        dpP1.Y = P2.Y - 0.25

                        ' Closures 1 and 2 finish with an arc from that offset point to
                        ' FacingWidth in from and below centre front. Closures 3, 0 and 5 finish
                        ' at centre front.
                        Call AddArcBP(P2, dpP1, dpP0)
                    Case 3

                        dpP0.X = 0
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = -0.25
                        dpP1.Y = CfNeckPt.Y
                        dpP2.X = NeckPt.X + 0.6875
                        dpP2.Y = CfNeckPt.Y + 1.8125
                        Call LocatePtArc(dpP2, dpP1, dpP0, 0.25, P2)
                        If P2.Y > dpP2.Y Then Call LocatePtArc(dpP2, dpP1, dpP0, -0.25, P2)
                        Call LinePt(dpP2, P2, 0.25, -gdRAngle, P2)
                        Call Locate(dpP2, P2, udtSetting.FacingWidth, P2)
                        Call AddLineBP(P2, FShldPt)


                        dpP0.X = dCfX

                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth

                        dpP1.X = dpP0.X - 0.25

                        dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth

                        Call AddArcBP(P2, dpP1, dpP0)
                    Case 0, 5

                        dpP0.X = 0
                        dpP0.Y = CfNeckPt.Y
                        dpP1.X = -0.25
                        dpP1.Y = CfNeckPt.Y
                        dpP2.X = NeckPt.X + 0.6875
                        dpP2.Y = CfNeckPt.Y + 1.8125
                        Call LocatePtArc(dpP2, dpP1, dpP0, 0.25, P2)
                        If P2.Y > dpP2.Y Then Call LocatePtArc(dpP2, dpP1, dpP0, -0.25, P2)
                        Call LinePt(dpP2, P2, 0.25, -gdRAngle, P2)
                        Call Locate(dpP2, P2, udtSetting.FacingWidth, P2)
                        Call AddLineBP(P2, FShldPt)


                        dpP0.X = dCfX

                        dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth

                        dpP1.X = dpP0.X - 0.25

                        dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth

                        Call AddArcBP(P2, dpP1, dpP0)
                End Select

            Case 6, 26

                ' Square-cornered edge: down from the shoulder X to FacingWidth below the centre
                ' front neck height, then across to FacingWidth from centre front.
                dpP0.X = FShldPt.X
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = 0 - udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth

                Call AddLineBP(dpP0, dpP1)
                dpP0.X = FShldPt.X

                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = FShldPt.X
                dpP1.Y = FShldPt.Y
                Call AddLineBP(dpP0, dpP1)
            Case 5
                ' The corner point sits FacingWidth in from 0.5 past the neck X, at 1 above the
                ' centre front neck height. A line runs from it to the shoulder, and an arc,
                ' guided just beside it, runs to the centre front end.
                P0.X = NeckPt.X + 0.5 - udtSetting.FacingWidth
                P0.Y = CfNeckPt.Y + 1
                Call AddLineBP(P0, FShldPt)

                dpP0.X = -udtSetting.FacingWidth

                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth


                dpP1.X = P0.X + 0.05
                dpP1.Y = P0.Y - 0.25
                Call AddArcBP(P0, dpP1, dpP0)

            Case 4, 17

                ' A single arc from the centre front end of the facing, guided 0.25 farther along
                ' X, up to the shoulder.
                dpP0.X = -udtSetting.FacingWidth

                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth

                dpP1.X = dpP0.X - 0.25
                dpP1.Y = dpP0.Y
                Call AddArcBP(dpP0, dpP1, FShldPt)
            Case 7, 15

                ' Straight edge from the shoulder to the centre front end of the facing.
                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call AddLineBP(FShldPt, dpP1)
            Case 9, 10, 18
                ' Vertical from the shoulder down to the facing's bottom level, then across to
                ' FacingWidth from centre front.
                dpP0.X = FShldPt.X
                dpP0.Y = CfNeckPt.Y - udtSetting.FacingWidth
                Call AddLineBP(FShldPt, dpP0)

                dpP1.X = -udtSetting.FacingWidth
                dpP1.Y = CfNeckPt.Y - udtSetting.FacingWidth

                Call AddLineBP(dpP0, dpP1)

        End Select
    End Sub
End Module
