' Drafts raglan-sleeve front, back and sleeve pattern pieces for toddler and infant garments into
' the active CAD drawing. The waist lies on Y = 0, the neck above it and the hem below it. Each
' front routine draws the front on layer 100 and the front sleeve half on layer 120, then calls
' its matching back routine. The back routine draws the back on layer 104 and the back sleeve half
' on layer 119, then moves that half onto layer 120. The back routines read state the front leaves
' behind (FHip, BExtension, gdFShLth, the front neck and shoulder heights, and the front TopWrist
' passed in), so they must run after their front routine. The toddler pair ends the side seam at
' the waist and adds a skirt or hip line below it; the infant pair carries the side seam to the
' hem and finishes with a hemline.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic
Module modInfantRaglan

    ''' <summary>
    ''' Module-level working points and measures shared by all four routines. A front routine fills
    ''' FHip and BExtension, and its back routine later reads them.
    ''' </summary>
    Private CfNeckPt As Point2d
    Private CbNeckPt As Point2d
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private FSideHem As Point2d
    Private CfHem As Point2d
    Private CbHem As Point2d

    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private MidBNeck As Point2d
    Private MidFNeck As Point2d
    Private MidFNeck2 As Point2d
    Private BArmDepth As Point2d
    Private TempBNeckLen As Double
    Private ShldArm As Point2d
    Private CasingAllowance As Double
    Private FSideseamLength As Double
    Private BSideHem As Point2d
    Private FExtension As Double
    Private BExtension As Double
    Private FMidNeck As Point2d
    Private FMidChest As Point2d
    Private FMidArm As Point2d
    Private FLowerArm As Point2d
    Private FArmDepth As Point2d
    Private BMidNeck As Point2d
    Private BMidChest As Point2d
    Private BMidArm As Point2d
    Private BLowerArm As Point2d
    Private dFAngle As Double
    Private dBAngle As Double
    Private BWaistDart As Double
    Private ArmShelf As Double
    Private UArmMid As Point2d
    Private ArmscyeTop As Point2d
    Private TopWristPt As Point2d
    Private BottomWristPt As Point2d
    Private BTopWristPt As Point2d
    Private BBottomWristPt As Point2d
    Private MidSideseam As Point2d
    Private BHip As Double
    Private BWDart As Double
    Private BChest As Double
    Private MidChest As Point2d
    Private ShldNeck As Point2d
    Private BShldArm As Point2d
    Private DartAngle As Double
    Private HemAllowance As Double
    Private BackFinLength As Double
    Private dpP0 As Point2d     'temporary point 0
    Private dpP1 As Point2d     'temporary point 1
    Private dpP2 As Point2d     'temporary point 2
    Private dAngle As Double
    Private FChest As Double
    Private Cwd As Double
    Private FWDart As Double
    Private FSw As Double
    Private Depth As Double
    Private FHip As Double
    Private Chest As Double
    Private FWaist As Double
    Private BWaist As Double
    Private SideWaist As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private Int1 As Point2d
    Private LegLength As Double
    Private FrontFinLength As Double

    ''' <summary>
    ''' Drafts the toddler front and front sleeve half, then passes the front TopWrist to
    ''' ToddlerRaglanBack. Because that call sits inside this Try, an exception from either routine
    ''' is reported here under this method's name.
    ''' </summary>
    Friend Sub ToddlerRaglanFront()
        Dim TopWrist As Point2d
        Dim BottomWrist As Point2d

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetFrontChestHip(FChest, FHip)

            ' Sleeper finishes at hip depth and always uses the seam allowance. Every other style
            ' uses the finished length and takes its allowance from the hemline treatment. Lengths
            ' are negated because the hem lies below the waist line at Y = 0; for example,
            ' FinLength 14 gives -14.
            Select Case udtStyleText.UStyle
                Case "Sleeper"
                    FrontFinLength = -udtSetting.HipDepth
                    HemAllowance = udtSetting.SeamAll
                Case Else
                    FrontFinLength = -(udtSetting.FinLength)
                    If udtStyle.HemlineTreatment > 0 Then
                        HemAllowance = udtSetting.SeamAll
                    Else
                        HemAllowance = udtSetting.HemWidth
                    End If
            End Select

            ' Armhole depth is 44% of the centre-back measure; for example, Cb 10 gives 4.4.
            Depth = udtMeas.Cb * 0.44

            CfNeckPt.X = 0
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth

            ' Both calculations must run before the neck and shoulder points are copied from
            ' gdpFNeckPt and gdpFShldPt just below.
            CalcNeckline()

            CalcNeckShoulderPoints()

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' gdFShLth is global, and the back routine reuses it for the back sleeve, so the front
            ' shoulder length sizes both sleeve halves.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' Underarm height example: Cf 9, Depth 4.4 and Armdrop 0.5 give Y = 9 - 4.4 - 0.5 =
            ' 4.1, at X = -FHip.
            FArmDepth.X = -FHip
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            FSideWaist.X = -FHip
            FSideWaist.Y = 0

            ' BExtension is filled here but consumed by the back routine's DrawCenterBack call.
            GetExtensions(FExtension, BExtension)

            DrawCenterFront(FrontFinLength, FExtension, HemAllowance, 100, colUFront)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' Middle reference point of the front neck arc, 0.25 in from centre front at neck
            ' height. The same offset is used when the front's half of the neck is drawn, so the
            ' drawn arc matches the measured gdFNeckLength.
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y

            gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, NeckPt)

            ' MidFNeck splits the front neckline. The sleeve takes NeckPt to MidFNeck, and the
            ' front keeps the arc from centre front to MidFNeck.
            LocateMidArc(CfNeckPt, dpP1, NeckPt, MidFNeck)

            LocatePtArc(NeckPt, dpP1, CfNeckPt, (gdFNeckLength / 2) - 0.25, MidFNeck2)

            AddLineBP(NeckPt, MidFNeck)

            'Front Raglan Sleeve
            Locate(NeckPt, ShoulderPt, gdFShLth + udtSetting.SleeveLength + 3, TopWrist) 'Outside Edge Sleeve (TopWrist)
            Locate(TopWrist, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWrist) 'Bottom Wrist Pt (BottomWrist)
            ' The wrist width is half the hem circumference; for example, SleeveHemCir 8 gives 4.
            ' The front turns by -gdRAngle while the back routine uses +gdRAngle, mirroring the
            ' construction for the other side.
            LinePt(TopWrist, BottomWrist, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWrist)
            LinePt(BottomWrist, TopWrist, udtSetting.SleeveHemCir / 2, -gdRAngle, P0)
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            FindInt(BottomWrist, P0, FArmDepth, dpP1, P1)
            ' P0 and P1 are rebuilt from FArmDepth and the hem-level point dpP1. P0 (distance 2.5,
            ' turned by half the angle) becomes the underarm end of the raglan seam, and P1
            ' (distance 6) supplies the side seam's X.
            Locate(FArmDepth, dpP1, 2.5, P0)
            LinePt(FArmDepth, P0, 2.5, -(gdRAngle / 2), P0)
            Locate(FArmDepth, dpP1, 6, P1)
            Locate(BottomWrist, TopWrist, 0.25, P2)
            LinePt(BottomWrist, P2, 0.25, -gdRAngle, P2)

            AddLineBP(TopWrist, BottomWrist)  'line across hem

            ' Sleeves longer than 4 get a curved underarm through P2, 0.25 from the wrist. Shorter
            ' ones, for example 3, get a straight line.
            If udtSetting.SleeveLength > 4 Then
                AddArcBP(BottomWrist, P2, P0)
            Else
                AddLineBP(BottomWrist, P0)
            End If
            ' The raglan seam and its marking 3 from MidFNeck are drawn on the sleeve layer here
            ' and again on the front layer below, so both pieces carry a matching seam and mark.
            AddLineBP(P0, MidFNeck)

            Locate(MidFNeck, P0, 3, P5)
            CircleMarking(P5)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'Draw Center Front Box Pleat basted closed at neck if required.
            If udtStyle.CFBoxPleat = True And giComponentFlag <> 2 Then
                dpP0.X = 0
                dpP0.Y = CfNeckPt.Y
                dpP1.X = 0.25
                dpP1.Y = CfNeckPt.Y
                gdpCfPleatAtNeck.X = Math.Abs(gdpFNeckPt.X + 0.6875) + udtSetting.FNeckWidth
                gdpCfPleatAtNeck.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight

                AddArcBP(dpP0, dpP1, gdpCfPleatAtNeck)
            End If
            'End add CF pleat.

            CfHem.X = 0
            CfHem.Y = 0
            ' The side seam is placed at P1's X on the waist line, replacing the -FHip set
            ' earlier.
            FSideWaist.X = P1.X
            FSideWaist.Y = 0

            AddLineBP(P0, MidFNeck)
            CircleMarking(P5)

            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y

            AddArcBP(dpP0, dpP1, MidFNeck)

            dpP1.X = P1.X
            ' Middle point sits 0.25 straight above the side waist point. The arc from the waist
            ' through it to the underarm P0 forms the front side seam.
            dpP1.Y = FSideWaist.Y + 0.25

            AddArcBP(FSideWaist, dpP1, P0)

            ' Sleeper and Bunting extend the side seam straight down to hip depth; other styles
            ' pass the waist point to the skirt routine.
            Select Case udtStyleText.UStyle
                Case "Sleeper", "Bunting"
                    FSideHip.X = FSideWaist.X
                    FSideHip.Y = -udtSetting.HipDepth

                    AddLineBP(FSideWaist, FSideHip)
                Case Else
                    InfantSheathStraightSkirtFront(FSideWaist)
            End Select

            ' The label sits 2 in from the side at height Depth; for example, FHip 6 puts it at X
            ' = -4.
            dpP0.X = -(FHip - 2)
            dpP0.Y = Depth

            gsPieceName = "Front"

            DrawStyleText(dpP0, 100)

            ' Allowances are added only when SeamAll is positive, so zero leaves net lines.
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            ' AlignPieces gets the sleeve's NeckPt and TopWrist as sources, and two points on X =
            ' 0 (at TopWrist.Y and 0) as targets. The back routine passes the same targets via
            ' FTopWrist.
            dpP0.X = 0
            dpP0.Y = TopWrist.Y
            dpP1.X = 0
            dpP1.Y = 0

            AlignPieces(120, NeckPt, TopWrist, dpP0, dpP1)

            ' The grainline runs down the same X = 0 axis from TopWrist.Y to -3.
            dpP0.X = 0
            dpP0.Y = TopWrist.Y
            dpP1.X = 0
            dpP1.Y = -3
            DrawGrainline(dpP0, dpP1)

            ' This call must come last, because the back needs FHip, BExtension, gdFShLth and the
            ' front neck and shoulder heights set above, plus this TopWrist.
            ToddlerRaglanBack(TopWrist)

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Drafts the toddler back and back sleeve half, merges the two sleeve halves onto layer 120,
    ''' adds seams, and separates the back and sleeve layers. It has no handler of its own.
    ''' </summary>
    Friend Sub ToddlerRaglanBack(ByVal FTopWrist As Point2d)
        Dim TopWrist As Point2d
        Dim BottomWrist As Point2d

        GetBackChestHip(BChest, BHip)

        Select Case udtStyleText.UStyle
            Case "Sleeper"
                BackFinLength = -udtSetting.HipDepth
                HemAllowance = udtSetting.SeamAll
            Case Else
                BackFinLength = -(udtSetting.FinLength)
                If udtStyle.HemlineTreatment > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
        End Select

        Depth = udtMeas.Cb * 0.44

        ' The back is drafted to the left, with centre back at X = -gdBodyWidth and the neck 1.625
        ' below Cb; for example, gdBodyWidth 20 and Cb 10 give (-20, 8.375).
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - 1.625

        ' The back underarm is BHip in from centre back, for example -(20 - 7) = -13. Its height
        ' uses the same Cf formula as the front, so both underarms are level.
        BArmDepth.X = -(gdBodyWidth - BHip)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        BSideWaist.X = -BArmDepth.X
        BSideWaist.Y = 0

        ' Only the heights are copied, so the back neck and shoulder sit level with the front ones
        ' while keeping their X values.
        gdpBNeckPt.Y = gdpFNeckPt.Y
        gdpBShldPt.Y = gdpFShldPt.Y

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' Sleeper and Bunting get a straight centre-back line from the neck to BackFinLength;
        ' other styles use DrawCenterBack with the front's BExtension.
        Select Case udtStyleText.UStyle
            Case "Sleeper", "Bunting"
                dpP1.X = CbNeckPt.X
                dpP1.Y = BackFinLength

                AddLineBP(CbNeckPt, dpP1)
            Case Else
                DrawCenterBack(BackFinLength, HemAllowance, BExtension, 104, colUBack)
        End Select


        ' The back sleeve half goes on working layer 119 so it can be aligned and labelled apart
        ' from the front half before merging.
        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)


        ' The arc reference point is 0.5 in from centre back. The same offset is reused when the
        ' back neck arc is drawn, so the drawn arc matches gdBNeckLength and its midpoint
        ' MidBNeck.
        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, gdpBNeckPt)

        LocatePtArc(CbNeckPt, dpP1, gdpBNeckPt, gdBNeckLength / 2, MidBNeck)
        LocatePtArc(gdpBNeckPt, dpP1, CbNeckPt, 0.25, dpP1)
        AddLineBP(gdpBNeckPt, MidBNeck)

        'Back Raglan Sleeve
        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth + udtSetting.SleeveLength + 3, TopWrist) 'Outside Edge Sleeve (TopWrist)
        Locate(TopWrist, gdpBShldPt, udtSetting.SleeveHemCir / 2, BottomWrist) 'Bottom Wrist Pt (BottomWrist)
        LinePt(TopWrist, BottomWrist, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWrist)
        LinePt(BottomWrist, TopWrist, udtSetting.SleeveHemCir / 2, gdRAngle, P0)
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        FindInt(BottomWrist, P0, BArmDepth, dpP1, P1)
        Locate(BArmDepth, dpP1, 2.5, P0)
        LinePt(BArmDepth, P0, 2.5, gdRAngle / 2, P0)
        Locate(BArmDepth, dpP1, 6, P1)
        Locate(BottomWrist, TopWrist, 0.25, P2)
        LinePt(BottomWrist, P2, 0.25, gdRAngle, P2)

        AddLineBP(TopWrist, BottomWrist) 'line connects the inside edges of the sleeves

        If udtSetting.SleeveLength > 4 Then
            AddArcBP(BottomWrist, P2, P0)
        Else
            AddLineBP(BottomWrist, P0)
        End If

        ' The back raglan seam gets two markings, 3 from each end. Both are repeated on the back
        ' layer below.
        AddLineBP(P0, MidBNeck)
        Locate(MidBNeck, P0, 3, P5)
        CircleMarking(P5)
        Locate(P0, MidBNeck, 3, P6)
        CircleMarking(P6)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = CbNeckPt.Y

        AddArcBP(CbNeckPt, dpP1, MidBNeck)
        AddLineBP(P0, MidBNeck)
        CircleMarking(P5)
        CircleMarking(P6)

        ' The side seam X comes from P1 and replaces the earlier -BArmDepth.X value.
        BSideWaist.X = P1.X
        BSideWaist.Y = 0

        dpP1.X = BSideWaist.X
        dpP1.Y = BSideWaist.Y + 0.25

        ' The middle point 0.25 above the waist shapes the side seam arc up to the underarm P0.
        AddArcBP(BSideWaist, dpP1, P0)     'add side waist notch

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        ' Sleeper and Bunting get a straight line to hip depth; other styles pass the waist point
        ' to the back skirt routine.
        Select Case udtStyleText.UStyle
            Case "Sleeper", "Bunting"
                BSideHip.X = BSideWaist.X
                BSideHip.Y = -udtSetting.HipDepth

                AddLineBP(BSideWaist, BSideHip)
            Case Else
                InfantSheathStraightSkirtBack(BSideWaist)
        End Select

        ' The targets use the front TopWrist height, so the back half is aligned onto the same
        ' targets as the front half.
        dpP0.X = 0
        dpP0.Y = FTopWrist.Y
        dpP1.X = 0
        dpP1.Y = 0

        AlignPieces(119, gdpBNeckPt, TopWrist, dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = -2

        gsPieceName = "Sleeve"

        ' The label is drawn on layer 119 before the layer change, so it moves with the back half.
        DrawText(dpP0, 119)

        'move sleeve from block to pattern layers
        ChangeLayers(119, 120, colUSleeve)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbNeckPt.Y / 2

        gsPieceName = "Back"

        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(120, colUSleeve, True)
        End If

        ' The back layer is separated using -FHip, the front hip value left in the shared field.
        dpP0.X = -FHip
        dpP0.Y = 0

        SeparatePieces(104, dpP0)

        ' Stores dpP0.X, as it stands after the call, in a global.
        gdBackXOffset = dpP0.X

        ' The sleeve layer is separated using offset (8, 5).
        dpP0.X = 8
        dpP0.Y = 5

        SeparatePieces(120, dpP0)
    End Sub

    ''' <summary>
    ''' Same construction as the toddler front, except the side seam runs to the hem, no
    ''' centre-front pleat is drawn, and InfantRaglanBack is called at the end.
    ''' </summary>
    Friend Sub InfantRaglanFront()
        Dim TopWrist As Point2d
        Dim BottomWrist As Point2d

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' Sleeper uses FinLength; others add 1, so FinLength 10 gives -11. Unlike the toddler
            ' version, the hem allowance follows the hemline treatment for every style.
            Select Case udtStyleText.UStyle
                Case "Sleeper"
                    FrontFinLength = -(udtSetting.FinLength)
                Case Else
                    FrontFinLength = -(udtSetting.FinLength + 1)
            End Select

            If udtStyle.HemlineTreatment > 0 Then
                HemAllowance = udtSetting.SeamAll
            Else
                HemAllowance = udtSetting.HemWidth
            End If

            GetFrontChestHip(FChest, FHip)

            Depth = udtMeas.Cb * 0.44

            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth

            CalcNeckline()

            CalcNeckShoulderPoints()

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            FArmDepth.X = -FHip
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            FSideWaist.X = -FHip
            FSideWaist.Y = 0

            GetExtensions(FExtension, BExtension)

            DrawCenterFront(FrontFinLength, FExtension, HemAllowance, 100, colUFront)

            gActiveCAD.SetLayer(-1, 120)
            gActiveCAD.SetColor(-1, colUSleeve)

            ' The neck arc starts at this point, at X = 0 and neck height, 0.25 from the middle
            ' reference point.
            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y

            gdFNeckLength = LENGTHOFARC(dpP0, dpP1, NeckPt)

            LocateMidArc(dpP0, dpP1, NeckPt, MidFNeck)

            LocatePtArc(NeckPt, dpP1, dpP0, (gdFNeckLength / 2) - 0.25, MidFNeck2)
            AddLineBP(NeckPt, MidFNeck)

            'Front Raglan Sleeve
            Locate(NeckPt, ShoulderPt, gdFShLth + udtSetting.SleeveLength + 3, TopWrist) 'Outside Edge Sleeve (TopWrist)
            Locate(TopWrist, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWrist) 'Bottom Wrist Pt (BottomWrist)
            LinePt(TopWrist, BottomWrist, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWrist)
            LinePt(BottomWrist, TopWrist, udtSetting.SleeveHemCir / 2, -gdRAngle, P0)

            dpP1.X = -FHip
            dpP1.Y = FrontFinLength

            FindInt(BottomWrist, P0, FArmDepth, dpP1, P1)
            Locate(FArmDepth, dpP1, 2.5, P0)
            LinePt(FArmDepth, P0, 2.5, -(gdRAngle / 2), P0)
            Locate(FArmDepth, dpP1, 6, P1)
            Locate(BottomWrist, TopWrist, 0.25, P2)
            LinePt(BottomWrist, P2, 0.25, -gdRAngle, P2)

            AddLineBP(TopWrist, BottomWrist)  'line across hem

            If udtSetting.SleeveLength > 4 Then
                AddArcBP(BottomWrist, P2, P0)
            Else
                AddLineBP(BottomWrist, P0)
            End If
            AddLineBP(P0, MidFNeck)

            Locate(MidFNeck, P0, 3, P5)
            CircleMarking(P5)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The hem corners sit at FrontFinLength, so the side seam arc below starts at hem
            ' level rather than at the waist.
            CfHem.X = 0
            CfHem.Y = FrontFinLength
            FSideHem.X = P1.X
            FSideHem.Y = FrontFinLength

            AddLineBP(P0, MidFNeck)
            CircleMarking(P5)

            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            AddArcBP(dpP0, dpP1, MidFNeck)
            dpP1.X = P1.X
            ' Middle point 0.25 above the side hem point; the arc from there to P0 forms the whole
            ' front side seam.
            dpP1.Y = FSideHem.Y + 0.25
            AddArcBP(FSideHem, dpP1, P0)

            ' Sleeper and Bunting get no hemline; other styles draw one between CfHem and FSideHem
            ' using HemAllowance.
            Select Case udtStyleText.UStyle
                Case "Sleeper", "Bunting"
                    'nada
                Case Else
                    DrawInfantSheathStraightFrontHemline(CfHem, FSideHem, HemAllowance)
            End Select

            dpP0.X = -(FHip - 2)
            dpP0.Y = Depth

            gsPieceName = "Front"

            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            dpP0.X = 0
            dpP0.Y = TopWrist.Y
            dpP1.X = 0
            dpP1.Y = 0
            AlignPieces(120, NeckPt, TopWrist, dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = TopWrist.Y
            dpP1.X = 0
            dpP1.Y = -3
            DrawGrainline(dpP0, dpP1)

            ' This call must run last, for the same shared state as in the toddler version.
            InfantRaglanBack(TopWrist)

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

            Exit Sub
        End Try
    End Sub


    ''' <summary>
    ''' Mirrors ToddlerRaglanBack, except for the fin-length rule and the side seam, which ends at
    ''' the hem and gets a drawn hemline for most styles.
    ''' </summary>
    Friend Sub InfantRaglanBack(ByVal FTopWrist As Point2d)
        Dim TopWrist As Point2d
        Dim BottomWrist As Point2d

        ' Same rule as the front: for example, FinLength 10 gives -10 for Sleeper and -11
        ' otherwise.
        Select Case udtStyleText.UStyle
            Case "Sleeper"
                BackFinLength = -(udtSetting.FinLength)
            Case Else
                BackFinLength = -(udtSetting.FinLength + 1)
        End Select

        If udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        GetBackChestHip(BChest, BHip)

        Depth = udtMeas.Cb * 0.44

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cb - 1.625

        BArmDepth.X = -(gdBodyWidth - BHip)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        BSideWaist.X = -BArmDepth.X
        BSideWaist.Y = 0

        gdpBNeckPt.Y = gdpFNeckPt.Y
        gdpBShldPt.Y = gdpFShldPt.Y

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Select Case udtStyleText.UStyle
            Case "Sleeper", "Bunting"
                dpP1.X = CbNeckPt.X
                dpP1.Y = BackFinLength

                AddLineBP(CbNeckPt, dpP1)
            Case Else
                DrawCenterBack(BackFinLength, HemAllowance, BExtension, 104, colUBack)
        End Select


        gActiveCAD.SetLayer(-1, 119)
        gActiveCAD.SetColor(-1, colSleeve)

        dpP1.X = CbNeckPt.X + 0.5
        dpP1.Y = CbNeckPt.Y
        ' The middle reference point is 0.5 in from centre back, matching the arc drawn later on
        ' the back layer.
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, gdpBNeckPt)

        LocatePtArc(CbNeckPt, dpP1, gdpBNeckPt, gdBNeckLength / 2, MidBNeck)
        LocatePtArc(gdpBNeckPt, dpP1, CbNeckPt, 0.25, dpP1)           'added rather than CbNeckpt
        AddLineBP(gdpBNeckPt, MidBNeck)

        'Back Raglan Sleeve

        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth + udtSetting.SleeveLength + 3, TopWrist) 'Outside Edge Sleeve (TopWrist)
        Locate(TopWrist, gdpBShldPt, udtSetting.SleeveHemCir / 2, BottomWrist) 'Bottom Wrist Pt (BottomWrist)
        LinePt(TopWrist, BottomWrist, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWrist)
        LinePt(BottomWrist, TopWrist, udtSetting.SleeveHemCir / 2, gdRAngle, P0)
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        FindInt(BottomWrist, P0, BArmDepth, dpP1, P1)
        Locate(BArmDepth, dpP1, 2.5, P0)
        LinePt(BArmDepth, P0, 2.5, gdRAngle / 2, P0)
        Locate(BArmDepth, dpP1, 6, P1)
        Locate(BottomWrist, TopWrist, 0.25, P2)
        LinePt(BottomWrist, P2, 0.25, gdRAngle, P2)

        AddLineBP(TopWrist, BottomWrist) 'line connects the inside edges of the sleeves

        If udtSetting.SleeveLength > 4 Then
            AddArcBP(BottomWrist, P2, P0)
        Else
            AddLineBP(BottomWrist, P0)
        End If

        AddLineBP(P0, MidBNeck)
        Locate(MidBNeck, P0, 3, P5)
        CircleMarking(P5)
        Locate(P0, MidBNeck, 3, P6)
        CircleMarking(P6)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        dpP1.X = -(gdBodyWidth - 0.5)
        dpP1.Y = CbNeckPt.Y
        AddArcBP(CbNeckPt, dpP1, MidBNeck)
        AddLineBP(P0, MidBNeck)
        CircleMarking(P5)
        CircleMarking(P6)

        ' The side seam starts at hem level; for example, a non-Sleeper FinLength 10 puts it at Y
        ' = -11.
        BSideHem.X = P1.X
        BSideHem.Y = BackFinLength

        dpP1.X = BSideHem.X
        dpP1.Y = BSideHem.Y + 0.25

        AddArcBP(BSideHem, dpP1, P0)     'add side waist notch

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        ' Sleeper and Bunting get no back hemline; other styles draw one from CbHem to BSideHem.
        Select Case udtStyleText.UStyle
            Case "Sleeper", "Bunting"
                'nada
            Case Else
                DrawInfantSheathStraightBackHemline(CbHem, BSideHem, HemAllowance)
        End Select

        dpP0.X = 0
        dpP0.Y = FTopWrist.Y
        dpP1.X = 0
        dpP1.Y = 0

        ' Aligned onto the same X = 0 targets as the front sleeve half, using the front TopWrist
        ' height.
        AlignPieces(119, gdpBNeckPt, TopWrist, dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = -2

        gsPieceName = "Sleeve"

        DrawText(dpP0, 119)
        'move sleeve from block to pattern layers
        ChangeLayers(119, 120, colUSleeve)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbNeckPt.Y / 2

        gsPieceName = "Back"

        DrawText(dpP0, 104)
        ' Back seams are added before separation, and sleeve seams only after both halves share
        ' layer 120.
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If
        If udtSetting.SeamAll > 0 Then
            AddSeams(120, colUSleeve, True)
        End If

        dpP0.X = -FHip
        dpP0.Y = 0

        ' The back layer is separated using -FHip from the front routine; the sleeve layer follows
        ' with offset (8, 5).
        SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X

        dpP0.X = 8
        dpP0.Y = 5

        SeparatePieces(120, dpP0)

    End Sub


End Module
