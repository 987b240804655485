' Drafts flat pattern pieces for jackets, capes, shrugs, coats, ponchos and similar outer
' garments. It turns body measurements (udtMeas) and style choices (udtSetting, udtStyle) into 2D
' points, then hands lines and three-point arcs to shared drawing helpers such as AddLineBP,
' AddArcBP, DrawHemline, AddSeams and SeparatePieces. Most styles have a Front routine that picks
' layer 1, draws and labels the front, adds seam allowance, then calls its Back routine and
' sometimes extra pieces; these work on their own layers and end by moving their geometry aside
' with SeparatePieces. The module-level points and lengths are shared scratch state. Several Back
' routines read values their Front just left, such as FArmDepth, ArmscyeTop, FChest, gdFShLth,
' gdFSideseamLength or gdFHemline, so the Front-then-Back call order matters. Front X runs from
' centre front at 0 toward negative values, back pieces are measured from centre back at
' -gdBodyWidth, and hem levels sit at negative Y given by -FinLength.
Option Strict Off
Option Explicit On

Module modJacketStyles

    ''' <summary>
    ''' Filled by GetLayer together with iLayerNum and passed on to the skirt drawers, so each
    ''' style's layer and colour reach DrawSheathFrontSkirt and DrawSheathBackSkirt without being
    ''' looked up again.
    ''' </summary>
    Dim colLayerColor As System.Drawing.Color
    ''' <summary>
    ''' Front dart end points filled by GetFrontDartPoint; the yoked coat later overwrites
    ''' FUDartPoint with the trued dart tip from TrueDartEnd.
    ''' </summary>
    Dim FUDartPoint, FLDartPoint As Point2d
    Dim BUDartPoint, BLDartPoint As Point2d
    ''' <summary>
    ''' Neck, shoulder and wrist reference points shared by the shrug, warm-up and poncho routines;
    ''' TopWristPt and BottomWristPt are the two ends of a sleeve or cuff edge.
    ''' </summary>
    Dim CbNeckPt, CfNeckPt, TopWristPt, BottomWristPt As Point2d
    Dim FTopWrist, FMidNeck, BMidNeck As Point2d
    ''' <summary>
    ''' Hem levels stored as negative Y values (for example -udtSetting.FinLength), because the
    ''' drafting origin sits at waist level and the hem lies below it.
    ''' </summary>
    Dim FrontFinLength, BackFinLength As Double
    Dim SideFrontFinLength, SideBackFinLength As Double
    Dim FCenterHem, BSideHem, FSideHem As Point2d
    Dim BArmDepth As Point2d
    ''' <summary>
    ''' Y level of a yoke seam. The swing coat derives it from the back armhole top, while the jeans
    ''' jacket carries the front armhole top into the back.
    ''' </summary>
    Dim YokeDepth As Double
    Dim CbWaist As Double
    Dim ArmscyeTop, ArmscyeBottom As Point2d
    Dim ShoulderLeft, ShoulderRight As Point2d
    Dim NeckPt, BNeckPt, ShoulderPt, LArmMid, UArmMid As Point2d
    Dim SideDartAngle As Double
    Dim SideDartCenter, SideDartPt As Point2d
    Dim SideTop, SideBottom As Point2d
    Dim WaistLeftDart, WaistRightDart, BCenterHem As Point2d
    Dim BSideWaist As Point2d
    ''' <summary>
    ''' Bust cup adjustment filled by BustCupAdjustment; several routines double it to raise arm
    ''' depth or neck points, and routines that never call BustCupAdjustment read whatever value is
    ''' already stored.
    ''' </summary>
    Dim BustAdj As Double
    Dim FExtension, BExtension As Double
    ''' <summary>
    ''' Scratch points reused for almost every line, arc and label anchor. Their values change
    ''' constantly, so read them only right after they are assigned.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As Point2d
    ''' <summary>
    ''' Quarter-body widths and depths. Depth is recomputed by nearly every routine with its own
    ''' formula before use; the formulas differ between styles.
    ''' </summary>
    Dim FChest, BChest, Depth, HemAllowance As Double
    Dim BWaist, FWaist As Double
    Dim FSideWaist As Point2d
    Dim LegLength As Double
    ''' <summary>
    ''' General scratch points for sleeve, underarm and hood construction; each routine assigns them
    ''' before use.
    ''' </summary>
    Dim P0, P1, P2, P3, P4, P6, P7, P10 As Point2d
    Dim FHip, BHip As Double
    Dim dAngle As Double
    Dim FArmDepth As Point2d
    ''' <summary>
    ''' Layer number returned by GetLayer and passed to the skirt drawers along with colLayerColor.
    ''' </summary>
    Dim iLayerNum As Integer

    ''' <summary>
    ''' Draws a straight box jacket front on layer 1, then calls BoxJacketBack inside the same Try.
    ''' An exception from either piece is therefore reported through GeneralError under this
    ''' routine's name.
    ''' </summary>
    Friend Sub BoxJacketFront()

        Try

            'change to layer 1, color Blue
            Call GetLayer(iLayerNum, colLayerColor, 1)

            'get chest
            Call GetExtensions(FExtension, BExtension)
            ' Chest, hip and extensions are fetched fresh for this piece rather than taken from
            ' earlier module state.
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            HemAllowance = udtSetting.HemWidth

            ' A finished length of 20 puts the hem at Y = -20.
            FrontFinLength = -udtSetting.FinLength
            'get depth for jacket
            Depth = (udtMeas.Cf / 3) * 2
            ' Simplifies to Cb/2 - 0.625, so Cf cancels out. For example, Cf 15 and Cb 16 give 10
            ' - (10 + 1 - 8 - 0.375) = 7.375.
            Depth = Depth - (Depth + 1 - udtMeas.Cb / 2 - 0.375)

            ' The side-seam top sits a quarter chest out from centre front. It is lowered by
            ' Armdrop and raised half an inch, so Armdrop 1 with Depth 7.375 gives Y 6.875.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop + 0.5

            'draw front neckline
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modEnumerations.MarkingLayers.cLayerUFront, colUFront)
            ' DrawNecklineFront leaves the neck and shoulder positions in gdpFNeckPt and
            ' gdpFShldPt. They are copied into working points here, so the neckline must be drawn
            ' first.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'draw point for bust
            Call DrawBustPt(0)
            'locate shoulder point
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            ' Moves the shoulder end along the neck-shoulder line away from the neck by
            ' ShoulderLength, using a negative distance. A set shoulder length first raises the
            ' end by 1/4; when ShoulderLength is 0 the distance is zero and the point stays put.
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' Keeps the front shoulder length in the shared global so that other code can report
            ' it or match a back shoulder to it.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'draw shoulder line using backshoulder length as measurement
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            'draw armscye top and bottom
            Call CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UArmMid, ArmscyeTop, ArmscyeTop, LArmMid)

            ' The side seam runs straight down from the underarm to the hem at the same X, so the
            ' box jacket has no waist shaping.
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FrontFinLength
            Call AddLineBP(FArmDepth, FSideWaist)

            'draw dart for plus sized
            If udtSetting.CfExtension <> 0.0 Or udtSetting.TummyAdj > 0 Then
                ' Plus-size hem: the centre-front end drops by CfExtension and the arc curves up
                ' to the side hem. The control point 1/4 to the side keeps the hem square at
                ' centre front. For example, FinLength 20 and CfExtension 1 give a start at Y -21.
                dpP0.X = 0
                dpP0.Y = FrontFinLength - udtSetting.CfExtension
                dpP1.X = -0.25
                dpP1.Y = FrontFinLength - udtSetting.CfExtension
                Call AddArcBP(dpP0, dpP1, FSideWaist)
            Else
                Select Case udtStyle.HemShape
                    ' A double flare hem stops 3 inches short of centre front, so the hemline
                    ' measured below starts at X -3.
                    Case DoubleFlare

                        dpP0.X = -3
                        dpP0.Y = FrontFinLength
                        Call AddLineBP(dpP0, FSideWaist)

                    Case Else
                        Select Case udtStyle.UClosure
                            ' Closure style 11 cuts a slanted front edge from the extension at
                            ' waist level down to a point under the bust, lowered by
                            ' FrontHemDepth. It then joins that point to the side hem.
                            Case 11
                                dpP0.X = FExtension
                                dpP0.Y = 0
                                dpP1.X = -udtMeas.BustPoint
                                dpP1.Y = FrontFinLength - udtSetting.FrontHemDepth
                                Call AddLineBP(dpP0, dpP1)
                                Call AddLineBP(FSideWaist, dpP1)
                                ' The low point becomes the hem start, so the hemline length below
                                ' is measured from it and not from centre front.
                                dpP0.X = dpP1.X
                                dpP0.Y = dpP1.Y

                            Case Else
                                ' Default straight hem from centre front to the side.
                                dpP0.X = 0
                                dpP0.Y = FrontFinLength
                                Call DrawHemline(dpP0, FSideWaist)

                        End Select

                End Select
            End If
            ' Measures a straight distance from whichever start point the branch left in dpP0, so
            ' the curved plus-size hem is measured as its chord. gdFHemlineExt adds an extra
            ' length kept elsewhere.
            gdFHemline = LINELENGTH(dpP0, FSideWaist) + gdFHemlineExt

            ' The label anchor sits 2 to the side of the shoulder end and 2 above the arm depth
            ' level.
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2

            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            'add in seam allowance if any
            If udtSetting.SeamAll > 0 Then
                ' Hem allowance guides are skipped for double flare hems and for neckline 29;
                ' AddSeams still runs for those.
                If udtStyle.HemShape <> DoubleFlare And udtStyle.FNeckline <> 29 Then
                    ' A line HemWidth below the hem, from centre front to the side seam plus seam
                    ' allowance. The side lies toward negative X, so SeamAll is subtracted.
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength - udtSetting.HemWidth
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    Call DrawHemlineSeam(dpP0, dpP1)

                    ' A short vertical closes the hem allowance box at the side seam allowance
                    ' edge.
                    dpP0.X = FSideWaist.X - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FSideWaist.X - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    Call DrawHemlineSeam(dpP0, dpP1)
                End If
                ' Seam allowance goes onto the front marking layer after the hem guides, so the
                ' guides are drawn before the outline is offset.
                Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)
            End If

            'draw the back of the jacket
            Call BoxJacketBack()

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try

    End Sub

    ''' <summary>
    ''' No Try block here: exceptions rise to BoxJacketFront, which catches them. The back is drawn
    ''' toward positive X from centre back at -gdBodyWidth.
    ''' </summary>
    Friend Sub BoxJacketBack()

        'get chest
        Call GetChest(FChest, BChest)
        ' Recomputed rather than reused, so the back does not depend on the front's chest and hip
        ' values.
        Call GetHip(FHip, BHip)
        HemAllowance = udtSetting.HemWidth
        BackFinLength = -udtSetting.FinLength

        'get depth for jacket
        Depth = (udtMeas.Cf / 3) * 2
        ' Same formula as the front, Cb/2 - 0.625, so both underarms sit at the same level.
        Depth = Depth - (Depth + 1 - udtMeas.Cb / 2 - 0.375)

        'locate the armdepth point on the back
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - udtSetting.Armdrop + 0.5

        'draw back neckline
        Call DrawNecklineBack(BackFinLength, modEnumerations.MarkingLayers.cLayerUBack, colUBack)

        ' The back neckline is drawn before switching to layer 2 here. The back neck and shoulder
        ' globals read below come from that neckline call.
        Call GetLayer(iLayerNum, colLayerColor, 2)

        'draw back shoulder and armscye
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        'draw shoulder line using backshoulder length as measurement
        Call DrawBackShoulderLine(BNeckPt, ShoulderPt)

        ' CalcBackArmhole fills the armhole control points that DrawBackArmhole uses next, so the
        ' two calls must stay in this order.
        Call CalcBackArmhole(ShoulderPt, BArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UArmMid, ArmscyeTop, LArmMid)

        ' A straight side seam from the back underarm to the hem, mirroring the front.
        dpP1.X = BArmDepth.X
        dpP1.Y = BackFinLength
        Call AddLineBP(BArmDepth, dpP1)

        Select Case udtStyle.CbBackStyle
            ' A back panel style starts the hem 1 inch in from centre back; every other style
            ' starts it at centre back.
            Case BackPanel
                dpP0.X = -(gdBodyWidth - 1)
                dpP0.Y = BackFinLength

                dpP1.X = BArmDepth.X
                dpP1.Y = BackFinLength
                Call DrawHemline(dpP0, dpP1)
            Case Else
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = BArmDepth.X
                dpP1.Y = BackFinLength
                Call DrawHemline(dpP0, dpP1)
        End Select
        ' The back hemline length is measured from the start the branch chose, plus the extension
        ' kept in gdBHemlineExt.
        gdBHemline = LINELENGTH(dpP0, dpP1) + gdBHemlineExt

        'call kick pleat if any
        If udtStyle.BKickPleat = True Then
            ' The kick pleat is drawn at the back hem level.
            Call DrawBackKickPleat(BackFinLength)
        End If

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2

        'ENTER IN THE PIECE NAME
        gsPieceName = "Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

        ' Mirrors the front hem guides. The back side seam lies toward positive X, so SeamAll is
        ' added here rather than subtracted.
        If udtSetting.SeamAll > 0 Then

            dpP0.X = -gdBodyWidth
            dpP0.Y = BackFinLength - udtSetting.HemWidth
            dpP1.X = BArmDepth.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = BArmDepth.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength
            dpP1.X = BArmDepth.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)


            Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)
        End If

        ' The back offset is fetched and the whole back layer is moved by it, keeping the back
        ' from overlapping the front.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a cape front and back with no armhole. A single arc runs from the neck over the
    ''' shoulder to an arm span point, and a flared side runs to a curved hem. Front and back share
    ''' FrontFinLength as their hem level.
    ''' </summary>
    Friend Sub Cape()

        Dim FArmSpan As Double

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)
            ' The hem level is taken straight from the finished length; the code notes below that
            ' the front length is not measured.
            FrontFinLength = -udtSetting.FinLength

            ' Two thirds of Cf less 2; Cf 15 gives an arm span level of 8.
            Depth = (udtMeas.Cf / 3) * 2 - 2
            ' Quarter chest with ease plus half an inch: chest 36 with ease 4 gives 10.5. The arm
            ' span below is that plus a quarter of it plus half an inch, which is 13.625.
            FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) + 1 / 2
            FArmSpan = FChest + FChest / 4 + 1 / 2
            SideDartAngle = 0
            HemAllowance = udtSetting.HemWidth

            FArmDepth.X = -FArmSpan
            FArmDepth.Y = Depth

            'draw front neckline
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modEnumerations.MarkingLayers.cLayerUFront, colUFront)
            ' One arc from the neck point through the shoulder point to the arm span replaces the
            ' shoulder seam and armhole.
            Call AddArcBP(gdpFNeckPt, gdpFShldPt, FArmDepth)

            'locate bottom of hem - DID NOT MEASURE FRONT FIN LENGTH
            dpP1.X = -(FArmSpan + 3)
            ' The flared hem corner is 3 inches beyond the arm span. The side hem point is then
            ' found half an inch from that corner toward the arm span point.
            dpP1.Y = FrontFinLength
            'locate the armdroppoint
            Call Locate(dpP1, FArmDepth, 1 / 2, FSideHem)

            Call AddLineBP(FArmDepth, FSideHem)

            FCenterHem.X = 0
            FCenterHem.Y = FrontFinLength
            dpP1.X = -3
            dpP1.Y = FrontFinLength
            ' A curved hem with a control point 3 inches from centre front keeps the hem flat near
            ' the centre before it sweeps out to the side.
            Call DrawHemlineCurve(FSideHem, dpP1, FCenterHem)

            'draw marking line for front panel and armscye
            dpP0.X = -(FArmSpan - 4)
            dpP0.Y = 4 + 1 / 2
            dpP1.X = -(FArmSpan - 4)
            dpP1.Y = -3.0#
            Call DrawMarkings(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then

                ' A flared hem allowance is drawn before AddSeams offsets the outline.
                Call DrawFlaredFrontHemline(FArmDepth, FSideHem, FCenterHem)

                Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)
            End If

            dpP0.X = -(FArmSpan - 2)
            dpP0.Y = Depth

            'ENTER IN THE PIECE NAME
            gsPieceName = "Cape Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            'BACK cape pieces
            'change to layer 2
            Call DrawNecklineBack(FrontFinLength, modEnumerations.MarkingLayers.cLayerUBack, colUBack)
            ' The back uses FrontFinLength as its length, so both cape hems end at the same level.
            Call GetLayer(iLayerNum, colLayerColor, 2)

            ' Mirrors the front arm span from centre back, FArmSpan toward positive X.
            BArmDepth.X = -(gdBodyWidth - (FArmSpan + 0))
            BArmDepth.Y = Depth
            Call AddArcBP(gdpBNeckPt, gdpBShldPt, BArmDepth)

            'locate bottom of hem - DID NOT MEASURE FRONT FIN LENGTH
            dpP1.X = -(gdBodyWidth - (FArmSpan + 3))
            ' Mirrors the front corner: 3 beyond the arm span at hem level, then half an inch up
            ' toward the arm span point.
            dpP1.Y = FrontFinLength
            'locate the armdroppoint
            Call Locate(dpP1, BArmDepth, 1 / 2, BSideHem)

            Call AddLineBP(BArmDepth, BSideHem)

            BCenterHem.X = -gdBodyWidth
            BCenterHem.Y = FrontFinLength

            dpP1.X = -(gdBodyWidth - 3)
            dpP1.Y = FrontFinLength
            ' The control point 3 inches from centre back keeps the back hem flat at the centre.
            Call DrawHemlineCurve(BSideHem, dpP1, BCenterHem)

            If udtStyle.BKickPleat = True Then
                Call DrawBackKickPleat(FrontFinLength)
            End If

            If udtSetting.SeamAll > 0 Then

                Call DrawFlaredBackHemline(BArmDepth, BSideHem, BCenterHem)

                Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)
            End If


            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = Depth

            'ENTER IN THE PIECE NAME
            gsPieceName = "Cape Back"
            Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

            ' Moves the back layer clear of the front using the shared back offset.
            Call GetSeparatePiecesBackOffset(dpP0)
            Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)


        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a three-piece panel jacket. The front's armhole side point goes to PanelJacketBack,
    ''' which passes both side points to PanelJacketUnderArmPanel. The side panel also reads
    ''' FArmDepth and BArmDepth as left in module state by the two earlier pieces.
    ''' </summary>
    Friend Sub PanelJacketFront()

        Dim ArmscyeSideBegin As Point2d

        Try

            'change to layer 1, color Blue
            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' Division binds first, so this is Cf - Cb/3 - 1.75. For example, Cf 15 and Cb 16 give
            ' 15 - 5.333 - 1.75 ≈ 7.917.
            Depth = (udtMeas.Cf - udtMeas.Cb / 3) - 1.75
            ' The quarter width uses the larger of hip or chest with ease, so the straight panels
            ' clear both. Hip 40 with ease 4 against chest 36 with ease 4 gives 44/4 = 11.
            If udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase Then
                FChest = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            Else
                FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            End If

            'locate the armdroppoint
            FArmDepth.X = -FChest
            ' BustAdj is read from module state; this routine does not compute it, so the arm
            ' depth uses any value left by an earlier call.
            FArmDepth.Y = Depth - udtSetting.Armdrop + (BustAdj * 2)

            FrontFinLength = -udtSetting.FinLength
            HemAllowance = udtSetting.HemWidth
            SideDartAngle = 0
            'draw front neckline with shoulder paraline
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modEnumerations.MarkingLayers.cLayerUFront, colUFront)

            'change shoulderpt if needed for backwidthvalue
            If udtSetting.ShoulderLength > 0 Then
                ' With a shoulder length set, the shared front shoulder point is moved outward by
                ' ShoulderLength and raised by half of it. ShoulderLength 1 moves it out 1 and up
                ' 0.5. Because the global itself changes, later readers of gdpFShldPt see the
                ' extended shoulder.
                Call Locate(gdpFShldPt, gdpFNeckPt, -udtSetting.ShoulderLength, gdpFShldPt)
                gdpFShldPt.Y = gdpFShldPt.Y + udtSetting.ShoulderLength / 2
            End If

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The upper armhole control sits 1/8 to the side and 3/4 below the shoulder end.
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ' The armhole top is shifted inward by the front chest width adjustment and placed
            ' halfway between shoulder and arm depth, plus FChestLevel. Shoulder Y 13 and arm
            ' depth Y 7 give 10 before the level adjustment.
            ArmscyeTop.X = UArmMid.X + 1 / 4 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel

            Call AddLineBP(ShoulderPt, gdpFNeckPt)
            gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)
            Call AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            ' Only the upper front armhole is measured here; PanelJacketUnderArmPanel adds the
            ' lower part to make gdFArmLength.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)

            ' The front panel seam starts at the armhole top. This copy goes on by value to the
            ' back and then to the side panel.
            ArmscyeSideBegin.X = ArmscyeTop.X
            ArmscyeSideBegin.Y = ArmscyeTop.Y

            Call FilledRectangleMarking(ArmscyeTop)
            ' A short curve from the armhole top down to waist level, ending 1/4 beyond it toward
            ' centre front. This shapes the front panel seam in at the waist.
            dpP1.X = ArmscyeSideBegin.X + 0.05
            dpP1.Y = ArmscyeSideBegin.Y - 0.25
            dpP2.X = ArmscyeSideBegin.X + 0.25
            dpP2.Y = 0
            Call AddArcBP(dpP2, dpP1, ArmscyeTop)

            ' The panel seam continues from that waist point down to the hem, ending half an inch
            ' past the armhole top X. The control point is 1/4 above the hem, so the seam meets
            ' the hem nearly square.
            dpP0.X = ArmscyeTop.X + 0.25
            dpP0.Y = 0
            dpP1.X = ArmscyeTop.X - 0.51
            dpP1.Y = FrontFinLength + 1 / 4
            dpP2.X = ArmscyeTop.X - 0.5
            dpP2.Y = FrontFinLength
            Call AddArcBP(dpP0, dpP1, dpP2)

            ' The double flare hem starts 3 inches from centre front; otherwise the hem runs from
            ' centre front.
            If udtStyle.HemShape = DoubleFlare Then
                dpP0.X = -3
                dpP0.Y = FrontFinLength
                dpP1.X = ArmscyeTop.X - 0.5
                dpP1.Y = FrontFinLength
                Call AddLineBP(dpP0, dpP1)
            Else
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                dpP1.X = ArmscyeTop.X - 0.5
                dpP1.Y = FrontFinLength
                Call DrawHemline(dpP0, dpP1)
            End If
            ' The front hemline length here covers the front panel only. Half the side panel hem
            ' is added later in PanelJacketUnderArmPanel.
            gdFHemline = LINELENGTH(dpP0, dpP1)
            If udtSetting.SeamAll > 0 Then

                If udtStyle.HemShape <> DoubleFlare Then
                    ' Hem guides follow the panel edge half an inch beyond the armhole top, pushed
                    ' out by the seam allowance.
                    dpP0.X = ArmscyeTop.X - (1 / 2) - udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = ArmscyeTop.X - (1 / 2) - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    Call DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = 0
                    dpP0.Y = FrontFinLength - udtSetting.HemWidth
                    dpP1.X = ArmscyeTop.X - (1 / 2) - udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - udtSetting.HemWidth
                    Call DrawHemlineSeam(dpP0, dpP1)
                End If

                Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)
            End If

            ' The label sits halfway between centre front and the panel seam, at armhole-top
            ' height.
            dpP0.X = ArmscyeTop.X / 2
            dpP0.Y = ArmscyeTop.Y

            'ENTER IN THE FRONT PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            ' FArmPoint carries the front panel seam start. The back receives it only to pass it
            ' on to the side panel.
            Call PanelJacketBack(ArmscyeSideBegin)

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the panel jacket back with shoulder darts, a curved side-panel seam and hem guides,
    ''' then draws the side panel. Unlike the other back routines it places itself by an offset
    ''' built from its own seam point and ChestEase.
    ''' </summary>
    Friend Sub PanelJacketBack(ByVal FArmPoint As Point2d)

        Dim ArmscyeSideBegin As Point2d

        'get the depth for jacket
        Depth = (udtMeas.Cf / 3) * 2
        ' CbWaist is the amount the back points are lowered by. With Cf 15 and Cb 16, Depth is 10
        ' and CbWaist is 10 + 1 - 8 = 3.
        CbWaist = Depth + 1 - udtMeas.Cb / 2

        BackFinLength = -udtSetting.FinLength
        If udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase Then
            ' Same larger-of-hip-or-chest rule as the front, so both panels have equal quarter
            ' widths.
            BChest = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
        Else
            BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        End If
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Depth 10, CbWaist 3 and Armdrop 1 give a back arm depth at Y 6.
        BArmDepth.Y = Depth - CbWaist - udtSetting.Armdrop
        'get Back armscyetop from Back shoulder and Back armdepth points
        UArmMid.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
        ' The back armhole controls are built from the back shoulder point, adjusted by the back
        ' chest width and level, then lowered by Armdrop and CbWaist like the arm depth.
        UArmMid.Y = gdpBShldPt.Y - 0.75 + udtSetting.BChestLevel - udtSetting.Armdrop - CbWaist
        ' The armhole top sits 0.01 to the side of its control point, so the arc's control and end
        ' points never coincide.
        ArmscyeTop.X = UArmMid.X - 0.01
        'Calculate the armtop point
        ArmscyeTop.Y = gdpBShldPt.Y - (gdpBShldPt.Y - Depth) * (2 / 5) + udtSetting.BChestLevel - udtSetting.Armdrop - CbWaist

        ' The back panel seam starts at the back armhole top; this point is later passed to the
        ' side panel.
        ArmscyeSideBegin.X = ArmscyeTop.X
        ArmscyeSideBegin.Y = ArmscyeTop.Y

        Call DrawNecklineBack(BackFinLength, modEnumerations.MarkingLayers.cLayerUBack, colUBack)
        'change to layer 2, color gold
        Call GetLayer(iLayerNum, colLayerColor, 2)
        ' CalcBackShoulderDarts sets gdBShldDiff and the dart points used just below.
        Call CalcBackShoulderDarts()

        ' A shoulder length difference under 1/4, or a Wide neckline, leaves too little to dart
        ' out, so a plain shoulder line is drawn instead.
        If gdBShldDiff < 1 / 4 Or udtStyle.FNeckline = Wide Then
            Call AddLineBP(gdpBNeckPt, gdpBShldPt)
        Else
            ' The shoulder is drawn in two parts around the dart, with a leg to each side from the
            ' dart tip. TrueBackShoulderDart then trues the dart.
            Call AddLineBP(gdpBNeckPt, gdpLeftBackDt)
            Call DrawDartLeg(gdpBShoulderDtPt, gdpLeftBackDt)
            Call DrawDartLeg(gdpBShoulderDtPt, gdpRightBackDt)
            Call AddLineBP(gdpBShldPt, gdpRightBackDt)
            Call TrueBackShoulderDart()
        End If

        Call AddArcBP(gdpBShldPt, UArmMid, ArmscyeTop)
        ' Only the upper back armhole is measured here; the side panel adds its lower part to make
        ' gdBArmLength.
        gdBArmTop = LENGTHOFARC(gdpBShldPt, UArmMid, ArmscyeTop)

        'draw marking for the armscye side point
        Call FilledCircleMarking(ArmscyeSideBegin)

        ' A short curve from the seam start to a waist point 1.25 toward centre back, with the
        ' control 1/4 above waist level, narrows the back panel at the waist.
        dpP1.X = ArmscyeSideBegin.X - 1.25
        dpP1.Y = 1 / 4
        dpP2.X = ArmscyeSideBegin.X - 1.25
        dpP2.Y = 0
        Call AddArcBP(ArmscyeSideBegin, dpP1, dpP2)

        dpP0.X = ArmscyeSideBegin.X - 1.25
        dpP0.Y = 0

        dpP1.X = ArmscyeSideBegin.X
        dpP1.Y = BackFinLength + (1 / 4)
        dpP2.X = ArmscyeSideBegin.X
        dpP2.Y = BackFinLength
        ' The seam then runs from the hem below the armhole top up to that waist point, with its
        ' control 1/4 above the hem.
        Call AddArcBP(dpP2, dpP1, dpP0)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = ArmscyeSideBegin.X
        dpP1.Y = BackFinLength
        Call DrawHemline(dpP0, dpP1)
        ' The back hemline covers the back panel only; half the side panel hem is added later.
        gdBHemline = LINELENGTH(dpP0, dpP1)

        'add in seam allowance if any
        If udtSetting.SeamAll > 0 Then

            ' Hem guides at the back panel seam, pushed toward positive X by the seam allowance.
            dpP0.X = ArmscyeSideBegin.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength
            dpP1.X = ArmscyeSideBegin.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = -gdBodyWidth
            dpP0.Y = BackFinLength - udtSetting.HemWidth
            dpP1.X = ArmscyeSideBegin.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)
        End If

        'draw kick pleats if any
        If udtStyle.BKickPleat = True Then
            Call DrawBackKickPleat(BackFinLength)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth

        'ENTER IN THE BACK PIECE NAME
        gsPieceName = "Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

        ' The back is moved by an offset built from its own seam point minus ChestEase, rather
        ' than by GetSeparatePiecesBackOffset.
        dpP0.X = ArmscyeSideBegin.X - udtSetting.ChestEase
        dpP0.Y = 0.0#
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)

        ' Both panel seam points go to the side panel, which joins them under the arm.
        Call PanelJacketUnderArmPanel(FArmPoint, ArmscyeSideBegin)
    End Sub

    ''' <summary>
    ''' Draws the underarm side panel on layer 7. It joins the front seam point FArmPoint and the
    ''' back seam point BArmPoint under the arm at FArmDepth. Its lower armhole arcs complete
    ''' gdFArmLength and gdBArmLength, and half its hem is added to each hemline.
    ''' </summary>
    Friend Sub PanelJacketUnderArmPanel(ByVal FArmPoint As Point2d, ByVal BArmPoint As Point2d)

        Dim hDiff As Double = 0

        ' The same hem level and quarter width rules as the front and back, so the panel matches
        ' them.
        FrontFinLength = -udtSetting.FinLength

        If udtMeas.HipCir + udtSetting.HipEase > udtMeas.ChestCir + udtSetting.ChestEase Then
            FChest = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
        Else
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        End If

        Call GetLayer(iLayerNum, colLayerColor, 7)

        ' The lower front armhole runs from the front seam point to the underarm. The control sits
        ' 0.05 to the side and 1/4 below the seam point, making the curve start nearly vertical.
        dpP1.X = FArmPoint.X - 0.05
        dpP1.Y = FArmPoint.Y - 0.25
        Call AddArcBP(FArmPoint, dpP1, FArmDepth)
        gdFArmBot = LENGTHOFARC(FArmPoint, dpP1, FArmDepth)
        ' Front armhole total is the upper part measured in PanelJacketFront plus this lower part.
        gdFArmLength = gdFArmTop + gdFArmBot

        Call FilledRectangleMarking(FArmPoint)
        ' The panel's front edge goes 1/4 toward the side at waist level, the mirror of the front
        ' piece's 1/4 toward centre front. Each piece therefore takes a share of the waist
        ' shaping.
        dpP1.X = FArmPoint.X - 0.25
        dpP1.Y = 0
        Call AddLineBP(FArmPoint, dpP1)
        dpP0.X = FArmPoint.X - 1 / 4
        dpP0.Y = 0

        ' The panel's front edge then flares to half an inch past FArmPoint at the hem, mirroring
        ' the front piece's hem corner.
        dpP1.X = FArmPoint.X + 0.51
        dpP1.Y = FrontFinLength + 1 / 4
        dpP2.X = FArmPoint.X + 1 / 2
        dpP2.Y = FrontFinLength
        Call AddArcBP(dpP2, dpP1, dpP0)

        'change hor. points of back panel to under arm position
        hDiff = FArmDepth.X - BArmDepth.X
        ' hDiff moves the back points sideways so the back underarm lands on the front underarm X.
        ' For example, FArmDepth.X -11 and BArmDepth.X -19 give hDiff 8. BArmPoint is a by-value
        ' copy, but BArmDepth is module state and keeps the shift.
        BArmDepth.X = BArmDepth.X + hDiff
        BArmPoint.X = BArmPoint.X + hDiff

        dpP1.X = FArmDepth.X - 0.25
        dpP1.Y = FArmDepth.Y
        ' The lower back armhole ends at the front underarm point, so both armhole arcs meet at
        ' FArmDepth.
        Call AddArcBP(BArmPoint, dpP1, FArmDepth)
        gdBArmBot = LENGTHOFARC(BArmPoint, dpP1, FArmDepth)
        ' Back armhole total is the upper part measured in PanelJacketBack plus this lower part.
        gdBArmLength = gdBArmTop + gdBArmBot

        Call FilledCircleMarking(BArmPoint)
        dpP1.X = BArmPoint.X - 0.76
        dpP1.Y = 1 / 4

        ' From here on BArmDepth is used as the panel's back waist point, 3/4 from the shifted
        ' back seam point, and no longer holds an arm depth.
        BArmDepth.X = BArmPoint.X - 3 / 4
        BArmDepth.Y = 0
        Call AddArcBP(BArmPoint, dpP1, BArmDepth)

        Call FilledCircleMarking(BArmPoint)
        dpP0.X = BArmPoint.X - 3 / 4
        dpP0.Y = 0

        ' The panel's back edge runs from that waist point to the hem 1 inch from the back seam
        ' point.
        dpP1.X = BArmPoint.X - 1
        dpP1.Y = FrontFinLength
        Call AddLineBP(dpP0, dpP1)

        'locate bottom of hem
        dpP0.X = FArmPoint.X + 1 / 2
        dpP0.Y = FrontFinLength
        dpP1.X = BArmPoint.X - 1
        dpP1.Y = FrontFinLength
        Call DrawHemline(dpP0, dpP1)
        ' LegLength holds the side panel hem width; half of it is added to each of the front and
        ' back hemlines below.
        LegLength = LINELENGTH(dpP0, dpP1)

        'locate the armdroppoint
        dpP1.X = FArmDepth.X
        ' A notch 1/4 long marks the underarm point for matching the armhole seams.
        dpP1.Y = FArmDepth.Y - 1 / 4
        Call DrawNotch(FArmDepth, dpP1)

        ' The grainline runs vertically through the underarm, from 1 below it to 2 above the hem.
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y - 1
        dpP1.X = FArmDepth.X
        dpP1.Y = FrontFinLength + 2
        Call DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then

            ' Hem guides sit at both panel edges, each pushed outward by the seam allowance, with
            ' a line HemWidth below joining them.
            dpP0.X = FArmPoint.X + (1 / 2) + udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = FArmPoint.X + (1 / 2) + udtSetting.SeamAll
            dpP1.Y = FrontFinLength - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = BArmPoint.X - 1 - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = BArmPoint.X - 1 - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = FArmPoint.X + (1 / 2) + udtSetting.SeamAll
            dpP0.Y = FrontFinLength - udtSetting.HemWidth
            dpP1.X = BArmPoint.X - 1 - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            Call AddSeams(modEnumerations.MarkingLayers.cLayerUSFront, colUSFront, True)
        End If


        ' Splits the panel hem between front and back. A 6-inch panel hem adds 3 to each total.
        gdFHemline = gdFHemline + (LegLength / 2)
        gdBHemline = gdBHemline + (LegLength / 2)

        dpP0.X = BArmPoint.X + 1
        dpP0.Y = FArmDepth.Y - 2

        'ENTER IN THE SIDE PANEL NAME
        gsPieceName = "Side Panel"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUSFront)

        ' The side panel is moved by an offset built from ChestEase alone.
        dpP0.X = -(4 + (udtSetting.ChestEase / 2))
        dpP0.Y = 0.0#
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUSFront, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a shrug front as one band along the shoulder line, sleeve included. Front and back are
    ''' both drawn by code in this module: this routine calls ShrugBack, which also reads FChest as
    ''' set here.
    ''' </summary>
    Friend Sub ShrugFront()

        Dim ShrugWidth As Double = 0
        Dim ShrugLength As Double = 0
        Dim BottomNeckDepth As Double = 0


        Try

            'change to layer 1, color blue
            Call GetLayer(iLayerNum, colLayerColor, 1)
            ' CalcNeckline and CalcNeckShoulderPoints(0) set the shared neck and shoulder points
            ' read below, with no bust adjustment.
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(0)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            Depth = udtMeas.Cf / 3 * 2
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'locate the armdroppoint
            Call Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)

            ' The band depth is half the sleeve hem circumference; a 10-inch hem gives a 5-inch
            ' band.
            ShrugWidth = udtSetting.SleeveHemCir / 2
            ' A zero sleeve length is replaced in udtSetting itself with the default wrist length.
            ' ShrugBack, which reads udtSetting.SleeveLength without this check, then sees the
            ' same value.
            If udtSetting.SleeveLength = 0 Then
                udtSetting.SleeveLength = udtDefault.SleeveWristLen
            End If
            ShrugLength = udtSetting.SleeveLength
            ' The front edge curve ends at a quarter of the neck point height; a neck point at Y
            ' 14 gives 3.5.
            BottomNeckDepth = (NeckPt.Y / 4)

            'draw backneckline
            dpP1.X = NeckPt.X
            ' The front opening curves from the neck point down to the side at BottomNeckDepth.
            ' The control point 1/4 below the neck point keeps the start nearly vertical.
            dpP1.Y = NeckPt.Y - 1 / 4
            dpP2.X = -FChest
            dpP2.Y = BottomNeckDepth
            Call AddArcBP(NeckPt, dpP1, dpP2)

            ' The top edge runs horizontally from the neck point out past the shoulder by shoulder
            ' length plus sleeve length. A shoulder of 5 and a sleeve of 20 give 25 inches.
            dpP1.X = NeckPt.X - (udtMeas.ShLth + ShrugLength)
            dpP1.Y = NeckPt.Y
            Call AddLineBP(NeckPt, dpP1)

            ' The sleeve end drops straight down by the band depth.
            dpP0.X = NeckPt.X - (udtMeas.ShLth + ShrugLength)
            dpP0.Y = NeckPt.Y
            dpP1.X = NeckPt.X - (udtMeas.ShLth + ShrugLength)
            dpP1.Y = NeckPt.Y - ShrugWidth
            Call AddLineBP(dpP0, dpP1)

            ' The underside returns to FChest + 4 + ShrugWidth from centre front, leaving the
            ' underarm to the curve below.
            dpP0.X = NeckPt.X - (udtMeas.ShLth + ShrugLength)
            dpP0.Y = NeckPt.Y - ShrugWidth
            dpP1.X = -(FChest + 4 + ShrugWidth)
            dpP1.Y = NeckPt.Y - ShrugWidth
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = -(FChest + 4 + ShrugWidth)
            dpP0.Y = NeckPt.Y - ShrugWidth
            dpP1.X = -FChest
            dpP1.Y = BottomNeckDepth + 1 / 4
            dpP1.X = -(FChest + 4 + ShrugWidth - 1 / 4)
            dpP1.Y = NeckPt.Y - ShrugWidth
            dpP2.X = -FChest
            dpP2.Y = BottomNeckDepth
            ' The underarm curve joins the bottom of the front edge to the underside. The control
            ' sits 1/4 in from the underside end, so the curve leaves the underside nearly flat.
            Call AddArcBP(dpP2, dpP1, dpP0)

            If udtSetting.SeamAll > 0 Then Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)

            ' The label anchor uses the back neck point height as its reference.
            dpP0.X = -8
            dpP0.Y = gdpBNeckPt.Y - 4
            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            ' ShrugBack reads FChest from module state as set here.
            Call ShrugBack()

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the shrug back as a band mirrored from centre back toward positive X. It does not
    ''' compute FChest, so it relies on the value left by ShrugFront or OverlapShrugFront.
    ''' </summary>
    Friend Sub ShrugBack()

        Dim ShrugWidth As Double = 0
        Dim ShrugLength As Double = 0
        Dim dYOff As Double = 0
        Dim BottomNeckDepth As Double = 0

        'change to layer 2, color gold
        Call GetLayer(iLayerNum, colLayerColor, 2)
        ' The neck and shoulder points are recalculated, refreshing the shared globals before the
        ' back copies them.
        Call CalcNeckline()
        Call CalcNeckShoulderPoints(0)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' A quarter of the back neck height, matching the front's BottomNeckDepth rule.
        BottomNeckDepth = (NeckPt.Y / 4)
        ShrugWidth = udtSetting.SleeveHemCir / 2
        ShrugLength = udtSetting.SleeveLength

        'locate the armdroppoint
        Call Locate(NeckPt, ShoulderPt, udtSetting.NeckWidth, NeckPt)

        dYOff = NeckPt.Y - NeckPt.Y
        CbNeckPt.X = -gdBodyWidth
        ' The centre back neck level starts at the full Cb height; the back neck depth is taken
        ' off in the lines below.
        CbNeckPt.Y = udtMeas.Cb - dYOff

        ' The centre back edge runs from BottomNeckDepth up to the lowered back neck point.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BottomNeckDepth
        dpP1.X = -gdBodyWidth
        dpP1.Y = CbNeckPt.Y - udtSetting.BNeckDepth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = CbNeckPt.Y - udtSetting.BNeckDepth
        dpP1.X = -(gdBodyWidth - (1 / 2))
        dpP1.Y = CbNeckPt.Y - udtSetting.BNeckDepth
        ' The back neck curves from centre back to the widened neck point. The control 1/2 from
        ' centre back keeps the curve square at the fold.
        Call AddArcBP(dpP0, dpP1, NeckPt)

        ' The top edge runs toward positive X by shoulder length plus sleeve length, mirroring the
        ' front band.
        dpP1.X = NeckPt.X + (udtMeas.ShLth + ShrugLength)
        dpP1.Y = NeckPt.Y
        Call AddLineBP(NeckPt, dpP1)

        dpP0.X = NeckPt.X + (udtMeas.ShLth + ShrugLength)
        dpP0.Y = NeckPt.Y
        dpP1.X = NeckPt.X + (udtMeas.ShLth + ShrugLength)
        dpP1.Y = NeckPt.Y - ShrugWidth
        Call AddLineBP(dpP0, dpP1)

        ' The underside returns to the mirror of the front's underside end, FChest + 4 +
        ' ShrugWidth measured from centre back.
        dpP0.X = NeckPt.X + (udtMeas.ShLth + ShrugLength)
        dpP0.Y = NeckPt.Y - ShrugWidth
        dpP1.X = -(gdBodyWidth - (FChest + 4 + ShrugWidth))
        dpP1.Y = NeckPt.Y - ShrugWidth
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - (FChest + 4 + ShrugWidth))
        dpP0.Y = NeckPt.Y - ShrugWidth
        dpP1.X = -(gdBodyWidth - (FChest + 4 + ShrugWidth - 1 / 4))
        dpP1.Y = NeckPt.Y - ShrugWidth

        dpP2.X = -(gdBodyWidth - FChest)
        dpP2.Y = BottomNeckDepth

        ' The underarm curve mirrors the front. Its control sits 1/4 from the underside end, and
        ' it ends at the quarter-width point at BottomNeckDepth.
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -(gdBodyWidth - FChest)
        dpP0.Y = BottomNeckDepth

        ' A bottom edge back to centre back closes the back band outline.
        dpP1.X = -gdBodyWidth
        dpP1.Y = BottomNeckDepth
        Call AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = NeckPt.Y - 4
        'ENTER IN THE PIECE NAME
        gsPieceName = "Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

        ' The back is moved left by the body width plus the band length plus 3, clearing the front
        ' band.
        dpP0.X = -(gdBodyWidth + (udtMeas.ShLth + ShrugLength + 3))
        dpP0.Y = 0.0#
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)


    End Sub

    ''' <summary>
    ''' Draws a shrug front like ShrugFront but with a centre-front overlap for snaps and a shaped
    ''' front neckline, then calls ShrugBack. Unlike ShrugFront it does not widen the neck point by
    ''' NeckWidth.
    ''' </summary>
    Friend Sub OverlapShrugFront()

        Dim ShrugWidth As Double = 0
        Dim ShrugLength As Double = 0
        Dim tuckDepth As Double = 0
        Dim BottomNeckDepth As Double = 0

        Try

            'change to layer 1, color blue
            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(0)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            Depth = udtMeas.Cf / 3 * 2
            ShrugWidth = udtSetting.SleeveHemCir / 2
            If udtSetting.SleeveLength = 0 Then
                udtSetting.SleeveLength = udtDefault.SleeveWristLen
            End If
            ShrugLength = udtSetting.SleeveLength
            BottomNeckDepth = (gdpFNeckPt.Y / 4)
            ' The overlap depth depends on the closure: single snaps 3/4 + 1.25 = 2, double snaps
            ' 4, and any other closure keeps the initial 0, giving no overlap.
            Select Case udtStyle.UClosure
                Case SingleSnaps
                    tuckDepth = 3 / 4 + 1.25
                Case DoubleSnaps
                    tuckDepth = 4
            End Select
            'get cuting line for center front of neckline
            CfNeckPt.X = 0
            ' The centre-front neck level is Cf less the front neck depth, raised by twice
            ' BustAdj.
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y


            ' Marks centre front for 5 inches below the neck.
            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = 0
            dpP1.Y = CfNeckPt.Y - 5
            Call DrawMarkings(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -1 / 4
            dpP1.Y = CfNeckPt.Y
            dpP2.X = NeckPt.X + 0.6875
            dpP2.Y = CfNeckPt.Y + 0.8125
            ' The front neckline curves from centre front to the neck point with its control 1/4
            ' to the side, so it leaves centre front horizontally. Its length is kept in
            ' gdFNeckLength.
            Call AddArcBP(dpP0, dpP1, NeckPt)
            gdFNeckLength = LENGTHOFARC(dpP0, dpP1, NeckPt)

            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            ' The overlap edge runs from centre-front neck out to tuckDepth beyond centre front
            ' and 3/4 down. With double snaps it reaches X 4.
            dpP1.X = tuckDepth
            dpP1.Y = CfNeckPt.Y - 3 / 4
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = tuckDepth
            dpP0.Y = CfNeckPt.Y - 3 / 4
            dpP1.X = -(FChest - 1 / 4)
            dpP1.Y = BottomNeckDepth
            dpP2.X = -FChest
            dpP2.Y = BottomNeckDepth
            ' The overlap then curves down to the side at BottomNeckDepth, its control 1/4 in from
            ' the end.
            Call AddArcBP(dpP0, dpP1, dpP2)

            ' The sleeve band, its end and its underarm curve repeat the ShrugFront construction.
            dpP1.X = NeckPt.X - (udtMeas.ShLth + ShrugLength)
            dpP1.Y = NeckPt.Y
            Call AddLineBP(NeckPt, dpP1)

            dpP0.X = NeckPt.X - (udtMeas.ShLth + ShrugLength)
            dpP0.Y = NeckPt.Y
            dpP1.X = NeckPt.X - (udtMeas.ShLth + ShrugLength)
            dpP1.Y = NeckPt.Y - ShrugWidth
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = NeckPt.X - (udtMeas.ShLth + ShrugLength)
            dpP0.Y = NeckPt.Y - ShrugWidth
            dpP1.X = -(FChest + 4 + ShrugWidth)
            dpP1.Y = NeckPt.Y - ShrugWidth
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = -(FChest + 4 + ShrugWidth)
            dpP0.Y = NeckPt.Y - ShrugWidth
            dpP1.X = -FChest
            dpP1.Y = BottomNeckDepth + 1 / 4
            dpP1.X = -(FChest + 4 + ShrugWidth - 1 / 4)
            dpP1.Y = NeckPt.Y - ShrugWidth
            dpP2.X = -FChest
            dpP2.Y = BottomNeckDepth
            Call AddArcBP(dpP2, dpP1, dpP0)

            If udtSetting.SeamAll > 0 Then Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)

            dpP0.X = -8
            dpP0.Y = gdpBNeckPt.Y - 4
            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            Call ShrugBack()

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a swing coat front. The side bust dart is pivoted into the shoulder, the underarm or
    ''' absorbed, depending on FDarts. The side seam flares by HemFlare, and the routine then calls
    ''' YokedSwingCoatBack, which reads FArmDepth and gdFSideseamLength as left here.
    ''' </summary>
    Friend Sub YokedSwingCoatFront()

        Try

            'hem allowance
            HemAllowance = udtSetting.HemWidth
            'length of coat
            FrontFinLength = -udtSetting.FinLength
            ' Both hem levels start equal, and the front hem below is drawn at BackFinLength. The
            ' back routine then recalculates both levels with GetSkirtFinLength.
            BackFinLength = FrontFinLength


            'change to layer 1, color blue
            Call GetLayer(iLayerNum, colLayerColor, 1)

            'get the bustcup so report will measure same as manually done
            Call BustCupAdjustment(BustAdj)
            'get chest, waist and hip measurements
            'dart adjustment is  different for each view to keep overall circumference
            'equal.  If allfulness was removed from one dart then it is added back to
            'the sideseam dart when measuring is performed
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            ' Two thirds of Cf; used here only to place the label.
            Depth = (udtMeas.Cf / 3) * 2

            'get the side dart which is about the sideseamdart used in princess line
            'sidedart pattern
            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            'get the angle of the sidedart
            SideDartAngle = CalcAngle(SideDartPt, SideTop, SideBottom)
            ' The arm depth point from CalcSheathSideBustDart is raised by twice BustAdj before
            ' the armhole is built from it.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2
            'Draw the front neckline
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modEnumerations.MarkingLayers.cLayerUFront, colUFront)

            ' Copies the neck and shoulder points that DrawNecklineFront left in the shared
            ' globals.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'get Fore armhole
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 1 / 4 - udtSetting.FChestWidth
            ' The armhole top sits halfway between shoulder and the raised arm depth, shifted by
            ' the front chest width and level adjustments.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = FArmDepth.X + 1 / 4
            LArmMid.Y = FArmDepth.Y

            'get the shoulder length
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            'get half the shoulder length
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            'use that to locate the dart location on the shoulder line
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            ' The shoulder dart point sits half the shoulder length plus ShoulderDartPos from the
            ' neck. A 5-inch shoulder with no offset gives 2.5.
            Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            'rotate the armscye points by the side dart angle
            LegLength = LINELENGTH(SideDartPt, ArmscyeTop)
            ' Rotates the armhole top about the side dart point by the dart angle and stores the
            ' result as ArmscyeBottom, while ArmscyeTop stays where it was. The gap between them
            ' is the dart opening moved into the armhole.
            Call LinePt(SideDartPt, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(SideDartPt, LArmMid)
            ' The lower armhole control and the arm depth rotate by the same angle, so the lower
            ' armhole keeps its shape around the moved dart.
            Call LinePt(SideDartPt, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(SideDartPt, FArmDepth)
            Call LinePt(SideDartPt, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            Select Case udtStyle.FDarts
                ' FDarts 4 moves the dart into the shoulder. The whole upper bodice rotates, so
                ' the armhole top joins ArmscyeBottom. The dart point on the shoulder is copied as
                ' ShoulderLeft after rotation, and the opening lies between ShoulderRight and
                ' ShoulderLeft.
                Case 4
                    'set the armscye points
                    ArmscyeTop.X = ArmscyeBottom.X
                    ArmscyeTop.Y = ArmscyeBottom.Y

                    LegLength = LINELENGTH(SideDartPt, UArmMid)
                    Call LinePt(SideDartPt, UArmMid, LegLength, SideDartAngle, UArmMid)
                    LegLength = LINELENGTH(SideDartPt, ShoulderPt)
                    Call LinePt(SideDartPt, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
                    LegLength = LINELENGTH(SideDartPt, ShoulderRight)
                    Call LinePt(SideDartPt, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

                ' FDarts 6 and 7 rotate the upper armhole and shoulder, and the neck point too
                ' unless the neckline is Wide. The dart is absorbed, so no dart legs are drawn.
                Case 6, 7
                    'set the armscye points
                    ArmscyeTop.X = ArmscyeBottom.X
                    ArmscyeTop.Y = ArmscyeBottom.Y
                    'rotate shoulder
                    LegLength = LINELENGTH(SideDartPt, UArmMid)
                    Call LinePt(SideDartPt, UArmMid, LegLength, SideDartAngle, UArmMid)
                    LegLength = LINELENGTH(SideDartPt, ShoulderPt)
                    Call LinePt(SideDartPt, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
                    If udtStyle.FNeckline <> Wide Then
                        LegLength = LINELENGTH(SideDartPt, NeckPt)
                        Call LinePt(SideDartPt, NeckPt, LegLength, SideDartAngle, NeckPt)
                    End If

            End Select

            'draw bust point
            Call DrawBustPt(BustAdj)

            'required for shoulderline
            Select Case udtStyle.FDarts
                ' With a shoulder dart, the shoulder is drawn in two parts: neck to one dart edge
                ' and the other dart edge to the shoulder end.
                Case 4
                    'draw shoulderline with true dart
                    Call AddLineBP(NeckPt, ShoulderRight)
                    Call AddLineBP(ShoulderLeft, ShoulderPt)

                Case 5
                    'draw shoulderline
                    If udtStyle.FNeckline = 8 Then
                        ' Neckline style 8 starts the shoulder at the draped neck point instead of
                        ' the plain neck point.
                        Call AddLineBP(gdpDrapedFNeckPt, ShoulderPt)
                    Else
                        Call AddLineBP(NeckPt, ShoulderPt)
                    End If

                ' Any FDarts value other than 4, 5, 6 or 7 draws no shoulder line here.
                Case 6, 7
                    'draw plain shoulderline with armscye point and neck point unchanged
                    Call AddLineBP(NeckPt, ShoulderPt)

            End Select


            'draw the armscye
            Call AddArcBP(ShoulderPt, UArmMid, ArmscyeTop)
            ' The upper armhole ends at ArmscyeTop and the lower one starts at ArmscyeBottom. For
            ' FDarts 5 the two points differ, leaving the dart mouth open in the armhole.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UArmMid, ArmscyeTop)
            Call AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot


            Call FilledRectangleMarking(ArmscyeTop)

            Select Case udtStyle.FDarts
                ' For a shoulder dart, TrueDartEnd sets the dart tip FUDartPoint from the two
                ' shoulder edges, the neck, and the pivot point. Both legs are then drawn to it.
                Case 4
                    'get the end of the dart on each shoulder side
                    Call TrueDartEnd(ShoulderRight, ShoulderLeft, NeckPt, SideDartPt, FUDartPoint)
                    Call DrawDartLeg(ShoulderRight, FUDartPoint)
                    Call DrawDartLeg(ShoulderLeft, FUDartPoint)

                ' For an underarm dart, the tip is trued from the two armhole edges and the arm
                ' depth, and the legs run to the armhole.
                Case 5
                    'get the end of the dart on each side of the underarm
                    Call TrueDartEnd(ArmscyeTop, ArmscyeBottom, FArmDepth, SideDartPt, FUDartPoint)
                    Call DrawDartLeg(ArmscyeTop, FUDartPoint)
                    Call DrawDartLeg(ArmscyeBottom, FUDartPoint)

            End Select

            ' This waist measurement is replaced a few steps later by the flared side seam length.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' The side hem starts straight below the underarm at hem level.
            FSideHem.X = FArmDepth.X
            FSideHem.Y = BackFinLength
            ' INCHtoRAD turns the HemFlare distance at the hem into an angle about the underarm.
            ' Rotating by the negative angle swings the hem outward, keeping the seam length.
            dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
            LegLength = LINELENGTH(FArmDepth, FSideHem)
            Call LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            Call AddLineBP(FArmDepth, FSideHem)

            ' The flared side seam length from underarm to hem is what YokedSwingCoatBack matches
            ' through CalcBackArmDepth.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)

            ' The hem starts at centre front, dropped by CfExtension, with a control 1/4 to the
            ' side so it leaves centre front square. It then curves to the flared side hem.
            dpP0.X = 0
            dpP0.Y = BackFinLength - udtSetting.CfExtension
            dpP1.X = -1 / 4
            dpP1.Y = BackFinLength - udtSetting.CfExtension
            Call DrawHemlineCurve(dpP0, dpP1, FSideHem)

            dpP0.X = -3
            dpP0.Y = Depth + 2

            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            If udtSetting.SeamAll > 0 Then

                ' The flared hem allowance follows the rotated side seam and must come before
                ' AddSeams offsets the outline.
                Call DrawSheathFlaredFrontHemline(FArmDepth, FSideHem, FrontFinLength)

                Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)

            End If

            'draw the back part of the yoke
            Call YokedSwingCoatBack()

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the swing coat back. A yoke is drawn by ArmscyeYokeBack, and a lower back with the
    ''' underarm curve joins a sheath skirt; the side length is matched to the front through
    ''' CalcBackArmDepth. The underarm level is then forced to the front's FArmDepth.Y from module
    ''' state.
    ''' </summary>
    Friend Sub YokedSwingCoatBack()

        Dim BackYokeLeftPt, BackYokePt, BackYokeCfPt As Point2d
        'calculate the lengths of the frontfinlength and back finlength
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, 0, 0)
        ' GetSkirtFinLength has just replaced both hem levels left by the front; chest and hip are
        ' fetched fresh as well.
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)
        'get the side part waist for the back part
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        ' Back depth is half of Cb, the starting arm depth level before it is adjusted.
        Depth = udtMeas.Cb / 2
        'get the armdepth
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        'change neck and shoulder points
        BNeckPt.X = gdpBNeckPt.X
        ' The back shoulder is then moved along the neck-to-shoulder line to the front shoulder
        ' length, so the shoulder seams match.
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'Locate the back shoulder point
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        ' Back armhole points come from the matched shoulder and the starting arm depth. The yoke
        ' level is then set BYokeDepth below the armhole top, and CalcBackArmDepth moves BArmDepth
        ' to match the front side-seam length.
        Call CalcBackArmhole(ShoulderPt, BArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        'get the Backarmscye depth
        YokeDepth = ArmscyeTop.Y - udtSetting.BYokeDepth
        'get the arm depth
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        Call GetExtensions(FExtension, BExtension)

        ' ArmscyeYokeBack draws the yoke using the yoke depth computed from the armhole top.
        Call ArmscyeYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)

        BackYokeLeftPt.X = -gdBodyWidth
        BackYokeLeftPt.Y = YokeDepth

        'draw Back Cb neckline
        BackYokePt.X = -gdBodyWidth
        ' The back hem reference at centre back is dropped by CbExtension.
        BackYokePt.Y = BackFinLength - udtSetting.CbExtension

        BackYokeCfPt.X = -gdBodyWidth
        BackYokeCfPt.Y = YokeDepth
        'change to layer 2, color gold
        Call GetLayer(iLayerNum, colLayerColor, 2)
        'draw the alternate center back, if alternate center back is used
        Call DrawAlternateCenterBack(BackYokeCfPt, BackFinLength, BExtension, modEnumerations.MarkingLayers.cLayerUBack, colUBack)


        'draw the side back using the fsidewaist as the guide
        'bARMDEPTH NEEDS TO BE ADJUSTED TO THE FSIDEWAIST LENGTH
        BArmDepth.Y = FArmDepth.Y
        ' The back underarm has just been set to the front underarm height read from module state,
        ' overriding the CalcBackArmDepth result. The side waist starts there, so the skirt is
        ' built from underarm level.
        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BArmDepth.Y

        dpP1.X = -(gdBodyWidth - 1 / 4)
        dpP1.Y = BackYokeCfPt.Y
        ' The lower back's top edge curves from the armhole top to centre back at yoke level. The
        ' control sits 1/4 from centre back so it meets the fold square.
        Call AddArcBP(ArmscyeTop, dpP1, BackYokeCfPt)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - (1 / 4)
        ' The lower back armhole runs from the armhole top to the underarm, its control 1/4 below
        ' the top.
        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        ' gdBArmTop is not set in this routine; the sum uses the value the shared code already
        ' holds.
        gdBArmLength = gdBArmTop + gdBArmBot

        Call FilledCircleMarking(ArmscyeTop)

        'sew back any waist fitting darts - part of back waist slant
        If udtStyle.NumBTorsoDarts > 0 Then
            ' Back waist darts are drawn only when the style has any.
            Call SheathBackWaistDarts()
        End If

        ' The sheath skirt is drawn down from the side waist point, which now sits at underarm
        ' level.
        Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth

        'ENTER IN THE PIECE NAME
        gsPieceName = "Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

        ' Garment type 5 gets no seam allowance on the back here.
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)
        ' The horizontal offset used for the back is kept in gdBackXOffset.
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws a bolero front that ends at waist level (hem Y 0) with a curved front edge. The front
    ''' side-seam length is passed to BoleroJacketBack as an argument so the back side seam matches.
    ''' </summary>
    Friend Sub BoleroJacketFront()

        Try
            'change to layer 1, color purple
            Call GetLayer(iLayerNum, colLayerColor, 1)
            'get the bustcup so report will measure same as manually done
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)

            ' A hem level of 0 means the bolero stops at the waist line of the draft.
            FrontFinLength = 0
            ' This value is replaced on the next step by Cb/2 - 0.625, the same as the box jacket;
            ' Cb 16 gives 7.375.
            Depth = (udtMeas.Cf / 3) * 2

            'get depth for jacket
            Depth = Depth - (Depth + 1 - udtMeas.Cb / 2 - 0.375)

            ' SideDartPt only serves as a bust-level reference: Cf + 2.75 - BustDepth. Cf 15 and
            ' BustDepth 9 give Y 8.75.
            SideDartPt.X = -udtMeas.BustPoint
            SideDartPt.Y = (udtMeas.Cf + (2 + 3 / 4)) - udtMeas.BustDepth

            'get the point for the front armdepth
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' The underarm is placed Armdrop down along the line from the chest point at arm depth
            ' toward the hip point at the hem, then raised 1/2. With Armdrop 1 it moves about 1
            ' inch, mostly downward.
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 1 / 2

            'get the Ffinlength point and shoulder point
            'get the Ffinlength point and shoulder point at the edge of the doll
            'change shoulder point for allowance
            Call CalcNeckShoulderPoints(0)
            ' CalcNeckShoulderPoints(0) has just refreshed the shared neck and shoulder points
            ' copied here.
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'get the Adjusted armdrop point that will be on the adjusted bust of the arc
            Call CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' The front edge curves from the neck point down to half an inch from centre front at
            ' bust level. The control sits 1 inch up from that end and 1/4 toward centre front.
            dpP0.X = -1 / 2
            dpP0.Y = SideDartPt.Y
            Call Locate(dpP0, gdpFNeckPt, 1, dpP1)
            dpP1.X = dpP1.X + 1 / 4
            Call AddArcBP(gdpFNeckPt, dpP1, dpP0)

            'draw the shoulderline
            Call AddLineBP(gdpFNeckPt, ShoulderPt)
            ' The front shoulder length is stored before BoleroJacketBack matches its back
            ' shoulder to it.
            gdFShLth = LINELENGTH(gdpFNeckPt, ShoulderPt)

            Call DrawFrontArmhole(gdpFNeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UArmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' The side seam slants 1 inch inward from the underarm to the waist.
            FSideWaist.X = FArmDepth.X + 1
            FSideWaist.Y = 0
            Call AddLineBP(FArmDepth, FSideWaist)

            ' The lower front curves from the front edge at bust level to the side waist, its
            ' control 1/4 inward from the side waist.
            dpP0.X = -1 / 2
            dpP0.Y = SideDartPt.Y
            dpP1.X = FSideWaist.X + 1 / 4
            dpP1.Y = FSideWaist.Y

            Call AddArcBP(dpP0, dpP1, FSideWaist)
            ' The straight side-seam length is passed to the back as its parameter.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' The grainline runs vertically 4 inches from centre front, from 3 below the shoulder
            ' to Y 4.
            dpP0.X = -4
            dpP0.Y = ShoulderPt.Y - 3
            dpP1.X = -4
            dpP1.Y = 4
            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2

            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            If udtSetting.SeamAll > 0 Then Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)

            ' The front side-seam length is passed by value; the back's parameter shares the
            ' global's name and hides it inside BoleroJacketBack.
            BoleroJacketBack(gdFSideseamLength)

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the bolero back. Its side seam is set to the front side-seam length passed in, and its
    ''' shoulder is set to the front shoulder length in gdFShLth.
    ''' </summary>
    Friend Sub BoleroJacketBack(ByVal gdFSideseamLength As Double)

        'change to layer 2, 
        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        BackFinLength = 0
        ' Replaced on the next step by Cb/2 - 0.625, matching the front.
        Depth = (udtMeas.Cf / 3) * 2

        'get depth for jacket
        Depth = Depth - (Depth + 1 - udtMeas.Cb / 2 - 0.375)

        Call CalcNeckline()
        ' The neck and shoulder points are refreshed using the BustAdj value the front obtained.
        Call CalcNeckShoulderPoints(BustAdj)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        'Back neck and shoulder points from gdBodyWidth using Back measurements
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        BArmDepth.X = -(gdBodyWidth - BChest)
        ' This arm depth is only a direction target; it is relocated below to match the front side
        ' seam.
        BArmDepth.Y = Depth

        BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4))
        BSideWaist.Y = 0

        Call DrawNecklineBack(0, modEnumerations.MarkingLayers.cLayerUBack, colUBack)

        Call GetLayer(iLayerNum, colLayerColor, 2)
        'draw the Back shoulderline
        Call AddLineBP(BNeckPt, ShoulderPt)

        'draw a line from sidebback to back armdepth followed by
        BSideWaist.X = BArmDepth.X - 1
        ' The side waist now sits 1 inch beyond the underarm X at Y 0, replacing the hip-based
        ' value above. Measuring the front side-seam length from it toward the underarm puts the
        ' back underarm so the two side seams are equal; a 7.2-inch front seam gives a 7.2-inch
        ' back seam.
        BSideWaist.Y = 0
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        'armdepth adjusted on sidebackside to match sidebacksideseam length so sidebackseam matches frontside
        Call CalcBackArmhole(ShoulderPt, BArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        ' The back armhole is built and drawn from the relocated underarm, so the armhole and side
        ' seam stay joined.
        Call DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UArmMid, ArmscyeTop, LArmMid)

        'draw sidebackwaist to hembackside
        Call AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        ' The back hem runs straight from centre back at waist level to the side waist.
        Call AddLineBP(dpP0, BSideWaist)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2

        'ENTER IN THE PIECE NAME
        gsPieceName = "Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

        If udtSetting.SeamAll > 0 Then Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)
        ' The back offset is kept for other code that needs it.
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws a boxy cover-up front made of straight lines, with a cut-on sleeve and triangle and
    ''' circle notches. It then draws the back and the hood. The hood uses gdFNeckLength from this
    ''' routine and gdBNeckLength from the back.
    ''' </summary>
    Friend Sub HoodedCoverupFront()

        Dim sbsa As Double
        Dim BackShoulderHeight As Double

        Try

            'change to layer 1, color Blue
            Call GetLayer(iLayerNum, colLayerColor, 1)
            'get the Ffinlength point and shoulder point at the edge of the doll
            'change shoulder point for allowance
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(0)
            'get back armscye depth
            Depth = (udtMeas.Cf / 3) * 2
            FrontFinLength = -udtSetting.FinLength
            ' Hip and chest quarters get 3 extra inches of ease for the loose fit.
            FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) + 3
            FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) + 3

            ' The sleeve opening depth below the top edge is half the neck point height; Y 14
            ' gives 7.
            BackShoulderHeight = gdpFNeckPt.Y / 2

            ' The horizontal span from neck to sleeve end. Chest 36 with ease 4 gives FChest 13,
            ' and NeckWidth 1 then gives 13 - 2.5 - 1 = 9.5.
            sbsa = FChest - 2.5 - udtSetting.NeckWidth
            'locate the armdroppoint
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            'locate the armdroppoint
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The centre-front line runs from a third of Cf down to the hem, lengthened at both
            ' ends by the seam allowance.
            dpP0.X = 0
            dpP0.Y = (udtMeas.Cf / 3) + udtSetting.SeamAll
            dpP1.X = 0
            dpP1.Y = FrontFinLength - udtSetting.SeamAll
            Call DrawCF(dpP0, dpP1)

            dpP0.X = -1 / 8
            dpP0.Y = 1
            ' The place-on-fold text is rotated by gdRAngle so it runs along the centre-front
            ' line.
            Call DrawPlaceOnFoldText(dpP0, gdRAngle)
            dpP1.X = -2
            dpP1.Y = (udtMeas.Cf / 3)
            ' A straight neckline runs from the neck point to 2 inches off centre front at a third
            ' of Cf. Its length goes to gdFNeckLength, which the hood uses to size its front neck
            ' edge.
            Call AddLineBP(NeckPt, dpP1)
            gdFNeckLength = LINELENGTH(NeckPt, dpP1)
            ' This triangle matches the triangle the hood places at the end of its front neck
            ' edge.
            Call DrawTriangleMarking(dpP1)

            ' A 2-inch horizontal closes the neckline to centre front.
            dpP0.X = -2
            dpP0.Y = (udtMeas.Cf / 3)
            dpP1.X = 0
            dpP1.Y = (udtMeas.Cf / 3)
            Call AddLineBP(dpP0, dpP1)

            ' The top edge runs horizontally at neck height from the neck point to the sleeve end.
            dpP1.X = NeckPt.X - sbsa
            dpP1.Y = NeckPt.Y
            Call AddLineBP(NeckPt, dpP1)

            Call CircleMarking(NeckPt)


            dpP0.X = NeckPt.X - sbsa
            dpP0.Y = NeckPt.Y

            dpP1.X = NeckPt.X - sbsa
            dpP1.Y = NeckPt.Y - BackShoulderHeight
            Call AddLineBP(dpP0, dpP1)
            ' gdFArmLength is the straight drop of the sleeve opening, not an armhole curve.
            gdFArmLength = LINELENGTH(dpP0, dpP1)

            ' The side continues straight down from the sleeve opening to the hem.
            dpP0.X = NeckPt.X - sbsa
            dpP0.Y = NeckPt.Y - BackShoulderHeight
            dpP1.X = NeckPt.X - sbsa
            dpP1.Y = FrontFinLength
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = NeckPt.X - sbsa
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = FrontFinLength
            Call AddLineBP(dpP0, dpP1)
            ' The front hemline is the full straight hem from side to centre front.
            gdFHemline = LINELENGTH(dpP0, dpP1)

            dpP1.X = NeckPt.X - sbsa
            dpP1.Y = NeckPt.Y - BackShoulderHeight
            ' The rectangle marks the bottom of the sleeve opening for matching the back's circle
            ' marking.
            Call FilledRectangleMarking(dpP1)

            dpP0.X = -8
            dpP0.Y = Depth
            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)
            End If

            Call HoodedCoverupBack()
            ' The hood is drawn after the back because it needs gdBNeckLength, which
            ' HoodedCoverupBack sets.
            Call CoverUpHood()


        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the cover-up back as a straight-edged mirror of the front, with a curved back neck
    ''' whose arc length gdBNeckLength sizes the hood.
    ''' </summary>
    Friend Sub HoodedCoverupBack()

        Dim sbsa As Double
        Dim BackYokeCfPt As Point2d

        'change to layer 2
        Call GetLayer(iLayerNum, colLayerColor, 2)
        'draw back of hoodedjacket
        'get the Back field to match the back including shoulder, backseam length
        NeckPt.X = gdpBNeckPt.X
        ' The back top edge uses the front neck height, so front and back top edges line up.
        NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = NeckPt.X + sbsa
        ShoulderPt.Y = NeckPt.Y
        'get the waist/hip and chest
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) + 3
        BHip = NeckPt.X + sbsa
        BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) + 3
        'get back armscye depth
        BArmDepth.Y = gdpFNeckPt.Y / 2
        ' The back hem uses the same finished length as the front.
        BackFinLength = -udtSetting.FinLength

        ' The same formula as the front with the same +3 ease, so the back span equals the front
        ' span.
        sbsa = BChest - 2.5 - udtSetting.NeckWidth

        BackYokeCfPt.X = -gdBodyWidth
        ' The back neck starts 1 inch below the top edge at centre back.
        BackYokeCfPt.Y = NeckPt.Y - 1
        Call DrawAlternateCenterBack(BackYokeCfPt, BackFinLength, BExtension, modEnumerations.MarkingLayers.cLayerUBack, colUBack)

        'draw back neck
        dpP0.X = -gdBodyWidth
        dpP0.Y = NeckPt.Y - 1
        dpP1.X = -(gdBodyWidth - 1 / 2)
        dpP1.Y = NeckPt.Y - 1
        ' The back neck curves from centre back to the neck point, its control 1/2 from centre
        ' back so it meets the fold square. Its arc length sizes the back part of the hood neck.
        Call AddArcBP(dpP0, dpP1, NeckPt)
        gdBNeckLength = LENGTHOFARC(dpP0, dpP1, NeckPt)

        dpP1.X = NeckPt.X + sbsa
        dpP1.Y = NeckPt.Y
        Call AddLineBP(NeckPt, dpP1)

        dpP0.X = NeckPt.X + sbsa
        dpP0.Y = NeckPt.Y
        dpP1.X = NeckPt.X + sbsa
        ' The sleeve opening drop uses BArmDepth.Y as a length: half the front neck height, the
        ' same as the front's opening depth.
        dpP1.Y = NeckPt.Y - BArmDepth.Y
        Call AddLineBP(dpP0, dpP1)
        gdBArmLength = LINELENGTH(dpP0, dpP1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = NeckPt.X + sbsa
        dpP1.Y = BackFinLength
        Call AddLineBP(dpP0, dpP1)
        ' The back hemline is the full hem from centre back to the side.
        gdBHemline = LINELENGTH(dpP0, dpP1)

        dpP0.X = NeckPt.X + sbsa
        dpP0.Y = NeckPt.Y - BArmDepth.Y
        dpP1.X = NeckPt.X + sbsa
        dpP1.Y = BackFinLength
        Call AddLineBP(dpP0, dpP1)

        dpP1.X = NeckPt.X + sbsa
        dpP1.Y = NeckPt.Y - BArmDepth.Y
        ' The circle marks the bottom of the back sleeve opening, opposite the front's rectangle.
        Call FilledCircleMarking(dpP1)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth

        'ENTER IN THE PIECE NAME
        gsPieceName = "Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)
        End If

        ' The back is moved left by 12 plus the difference between the chest and hip quarters. Hip
        ' 40 and chest 36 with equal ease differ by 1, giving -13.
        dpP0.X = -(12 + Math.Abs(BChest - FHip))
        dpP0.Y = 0
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a fixed-size hood on the collar layer, built around the origin. Its neck edge is split
    ''' into a back part of length gdBNeckLength and a front part of length gdFNeckLength, so it
    ''' fits the cover-up neckline; the piece is then moved aside.
    ''' </summary>
    Friend Sub CoverUpHood()

        Dim HoodLength, HoodLength2 As Double

        ' The layer and colour are set directly on the CAD object instead of through GetLayer.
        gActiveCAD.SetLayer(-1, modEnumerations.MarkingLayers.cLayerUCollar)
        gActiveCAD.SetColor(-1, colUCollar)

        'create the hood CFback to front dart - only do four in a backview
        HoodLength = 12
        ' The hood is 12 high and 10 wide; these are fixed and do not depend on the measurements.
        HoodLength2 = 10

        ' The lower back seam runs from the origin to 1/2 behind it at half the hood height.
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -1 / 2
        dpP1.Y = HoodLength / 2
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = gdBNeckLength
        dpP1.Y = 0
        ' P0 lies gdBNeckLength from the origin in the direction 30 degrees below horizontal, so
        ' this part of the neck edge matches the back neck.
        Call LinePt(dpP0, dpP1, gdBNeckLength, DEG2RAD(-30), P0)
        Call Locate(dpP0, P0, 1 / 4, dpP1)
        ' The arc control is 1/4 along from the origin toward P0, nudged 1/10 right, giving a
        ' slight curve.
        dpP1.X = dpP1.X + 1 / 10

        Call AddArcBP(dpP0, dpP1, P0)
        ' The circle at P0 marks where the hood meets the shoulder end of the back neck.
        Call CircleMarking(P0)

        dpP1.X = HoodLength2 - 4
        dpP1.Y = P0.Y - gdFNeckLength
        ' P1 lies gdFNeckLength from P0 toward a point 6 right and one front-neck length below.
        ' This part of the neck edge matches the front neckline, and the triangle at P1 pairs with
        ' the front's neckline triangle.
        Call Locate(P0, dpP1, gdFNeckLength, P1)
        Call AddLineBP(P0, P1)
        Call DrawTriangleMarking(P1)

        dpP0.X = HoodLength2
        dpP0.Y = P1.Y
        dpP1.X = HoodLength2
        dpP1.Y = HoodLength
        ' The hood front edge at X 10, from the neck edge up to the top, is marked as centre
        ' front.
        Call DrawCF(dpP0, dpP1)

        dpP0.X = HoodLength2
        dpP0.Y = HoodLength
        dpP1.X = HoodLength2 / 2
        dpP1.Y = HoodLength
        ' The top edge runs back to the middle of the hood width.
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = (HoodLength2 / 2)
        dpP0.Y = HoodLength
        dpP1.X = (HoodLength2 / 2) - 1 / 4
        dpP1.Y = HoodLength
        dpP2.X = -1 / 2
        dpP2.Y = HoodLength / 2
        ' The crown curves from mid-top down to the back seam point at (-1/2, 6). Its control is
        ' 1/4 along the top, so it leaves the top edge flat.
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = HoodLength2
        dpP0.Y = HoodLength
        dpP1.X = HoodLength2 + 1
        dpP1.Y = HoodLength
        ' A 1-inch band beyond the front edge: across the top, down to neck level, and back to P1.
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = HoodLength2 + 1
        dpP0.Y = HoodLength
        dpP1.X = HoodLength2 + 1
        dpP1.Y = P1.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = HoodLength2 + 1
        dpP0.Y = P1.Y
        Call AddLineBP(P1, dpP0)

        dpP0.X = 4
        dpP0.Y = HoodLength / 2

        'ENTER IN THE PIECE NAME
        gsPieceName = "Hood"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUCollar)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(modEnumerations.MarkingLayers.cLayerUCollar, colUCollar, True)
        End If

        ' The hood is moved 2.5 body widths left and 6 up, clear of the body pieces.
        dpP0.X = -(gdBodyWidth * 2.5)
        dpP0.Y = 6
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUCollar, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a warm-up front with a raglan sleeve strip. The strip outline goes to the sleeve layer
    ''' and the body front to layer 1, and both share the raglan seam from the mid-neck point to the
    ''' bicep point. The strip is then aligned vertically, and FTopWrist is passed to WarmUpBack so
    ''' the back strip aligns at the same height.
    ''' </summary>
    Friend Sub WarmUpFront()

        Dim ArmscyeSideBegin As Point2d

        Try

            ' Casing style 1 makes the casing 2 plus the waistband width; any other style sets it
            ' to 0. The value is written into udtSetting for the skirt and waist code.
            If udtStyle.CasingStyle = 1 Then
                udtSetting.CasingWidth = 2 + udtSetting.WaistbandWidth
            Else : udtSetting.CasingWidth = 0
            End If


            'reset ffinlength and backfin lengths for calc using the sidefrontcurvefield library
            Call GetLayer(iLayerNum, colLayerColor, 1)
            ' Fetches all four hem lengths, including the side front and side back lengths, for
            ' the skirt drawing.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            FChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            ' Two thirds of Cf; Cf 15 gives 10.
            Depth = udtMeas.Cf / 3 * 2

            'locate the armdroppoint

            FArmDepth.X = -FChest
            ' The underarm sits 2 below Depth less Armdrop: Depth 10 and Armdrop 1 give Y 7.
            FArmDepth.Y = Depth - 2# - udtSetting.Armdrop
            ' The side waist sits 3/4 inside the hip quarter at waist level.
            FSideWaist.X = -(FHip - 3 / 4)
            FSideWaist.Y = 0

            CfNeckPt.X = 0
            ' The centre-front neck level is raised by twice BustAdj.
            CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + BustAdj * 2

            ' Cf neckline focal point  (scratch because of varied neckline shapes)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(0)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' The front shoulder length is reused to place the wrist and, in WarmUpBack, to match
            ' the back.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Call GetExtensions(FExtension, BExtension)
            ' The centre front is drawn with its hem dropped by CfExtension.
            Call DrawCenterFront(SideDartAngle, BustAdj, FrontFinLength - udtSetting.CfExtension, FExtension, modEnumerations.MarkingLayers.cLayerUFront, colUFront)

            ' The mid-neck point where the raglan seam meets the neckline, offset from the neck
            ' point by fixed amounts plus the style's neck width and height adjustments.
            FMidNeck.X = gdpFNeckPt.X + 0.6875 + udtSetting.FNeckWidth
            FMidNeck.Y = CfNeckPt.Y + 0.8125 + udtSetting.FNeckHeight
            gActiveCAD.SetLayer(-1, modEnumerations.MarkingLayers.cLayerUSleeve)
            gActiveCAD.SetColor(-1, colUSleeve)
            dpP1.X = gdpFNeckPt.X + 0.25
            dpP1.Y = CfNeckPt.Y + 1.75
            ' On the sleeve layer, the neck edge of the strip curves from the neck point to the
            ' mid-neck point.
            Call AddArcBP(gdpFNeckPt, dpP1, FMidNeck)

            'extends the shoulder line for the armsceye allowance

            ' get top of wrist for border to diminish the shoulder curve
            ' This "K" point
            ' Raglan Style should be a constant width.
            Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' TopWristPt lies along the shoulder line, sleeve length + 6 + shoulder length from
            ' the neck (20 + 6 + 5 = 31 for those values). A copy is kept for alignment and for
            ' the back.
            FTopWrist.X = TopWristPt.X
            FTopWrist.Y = TopWristPt.Y

            ' step down from the top of the wrist by half the sleeve hem
            Call Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)

            ' locate wrist point for hem line
            Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            ' BottomWristPt is found by stepping half the hem circumference back from the wrist,
            ' then rotating by a negative right angle about the wrist. The wrist edge is therefore
            ' perpendicular to the overarm line; a 10-inch hem gives a 5-inch edge.
            Call AddLineBP(TopWristPt, BottomWristPt)
            ' LegLength is the side length from underarm to side waist. P0 sits halfway down it,
            ' P1 sits the same distance from the underarm toward the wrist, and P2 starts at the
            ' midpoint of P0 and P1.
            LegLength = LINELENGTH(FArmDepth, FSideWaist)

            ' locate a line that is half the distance of the hip before the waist.  "U" point
            Call Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
            ' locate a perpendicular line from the wrist and the hip elbow point.  Elbowdepth point
            Call Locate(FArmDepth, BottomWristPt, LegLength / 2, P1)
            ' locate the midpoint between P0 and P1, add to key P2
            P2 = LocateMid1(P0, P1)

            ' calculate the average between P0 and Armdepth, subtract from L - to locate elbowdepth
            LegLength = LINELENGTH(FArmDepth, P2)
            ' P2 is pulled halfway back toward the underarm, moving it closer to the armpit.
            Call Locate(P2, FArmDepth, LegLength / 2, P2)
            'add width of tricep to L
            Call LocateMid(gdpFNeckPt, TopWristPt, ArmscyeSideBegin)
            ' ArmscyeSideBegin is reused as the midpoint of the overarm line. P2 is set (Bicep +
            ' 1)/2 from it toward P2; a bicep of 11 gives 6, which sets the strip width at the
            ' bicep.
            Call Locate(ArmscyeSideBegin, P2, (udtMeas.Bicep + 1) / 2, P2)
            ' draw tricep arrow line
            Call LocatePtArc(P1, P2, P0, 1 / 4, P3)
            ' P1 and P3 have their Y overwritten, P1 to 1/4 above P2 and P3 0.06 above that,
            ' before the short sleeve underarm arc ends at P2.
            P1.Y = P2.Y + 0.25
            P3.Y = P1.Y + 0.06
            Call AddArcBP(P1, P3, P2)
            ' The raglan seam from mid-neck to the bicep point is drawn on the sleeve layer. The
            ' same line is drawn again below on the body layer, so both pieces carry it.
            Call AddLineBP(FMidNeck, P2)
            Call FilledRectangleMarking(P2)
            ' The strip's underarm seam runs from the wrist edge to P1.
            Call AddLineBP(BottomWristPt, P1)
            Call FilledCircleMarking(P1)
            ' Switches back to layer 1 so the neckline, bust point and body underarm go to the
            ' body front.
            Call GetLayer(iLayerNum, colLayerColor, 1)


            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -1 / 4
            dpP1.Y = CfNeckPt.Y
            ' The body front neckline runs from centre front to the mid-neck point, with its
            ' control 1/4 to the side so it leaves centre front square.
            Call AddArcBP(dpP0, dpP1, FMidNeck)

            Call DrawBustPt(BustAdj)

            Call LocatePtArc(P0, P2, P1, 1 / 4, P4)
            ' The body underarm curve joins the side point P0 to the bicep point P2, its control
            ' 1/4 off the line.
            Call AddArcBP(P0, P4, P2)
            Call AddLineBP(FMidNeck, P2)
            Call FilledRectangleMarking(P2)

            ' sew waist fitting for difference between FarmDepth and FSideWaist
            If udtStyle.WaistFit = 2 Then
                ' Waist fit 2 moves the side waist straight under the underarm, removing the
                ' side-seam waist shaping.
                FSideWaist.X = FArmDepth.X
            End If

            'connect Waist and elbowdepth
            Call AddLineBP(FSideWaist, P0)
            Call FilledCircleMarking(P0)

            ''sew front waist darts - part of waist slant
            If udtStyle.NumFTorsoDarts > 0 Then
                ' Front waist darts are drawn only when the style has any.
                Call SheathFrontWaistDarts()
            End If

            ' Garment type 5 gets no skirt from this routine.
            If giGarmentType <> 5 Then Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)
            dpP0.X = gdpFShldPt.X + 2
            dpP0.Y = Depth + 2

            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            If udtSetting.SeamAll > 0 Then Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)

            'cut off top of the cuff to the bottom of the sleeve strip for alignment requirements
            dpP0.X = 0
            dpP0.Y = FTopWrist.Y
            dpP1.X = 0
            dpP1.Y = 0
            ' AlignPieces takes the sleeve layer, the strip's neck-to-wrist line and a vertical
            ' target at X 0 from wrist height down to 0. The strip is repositioned against that
            ' target.
            Call AlignPieces(modEnumerations.MarkingLayers.cLayerUSleeve, gdpFNeckPt, FTopWrist, dpP0, dpP1)

            'place a grainline at front of sleeve
            dpP0.X = 0
            ' The grainline runs down centre front from 3 below the wrist height to 5 below the
            ' waist.
            dpP0.Y = FTopWrist.Y - 3
            dpP1.X = 0
            dpP1.Y = -5

            Call DrawGrainline(dpP0, dpP1)

            'draw the backpart of the dolman
            Call WarmUpBack(FTopWrist)

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the warm-up back and its raglan strip by mirroring the front construction. The back
    ''' strip is built on a temporary layer, aligned to the front wrist height FTopWrist, and then
    ''' moved onto the sleeve layer. A sleeve placket can be cut along the strip according to the
    ''' placket text or cuff style.
    ''' </summary>
    Friend Sub WarmUpBack(ByVal FTopWrist As Point2d)

        Dim OverarmPt As Point2d
        Dim ArmscyeSideBegin As Point2d

        If udtStyle.CasingStyle = 1 Then
            ' The casing rule is repeated so the back routine sets the same value even when called
            ' on its own.
            udtSetting.CasingWidth = 2 + udtSetting.WaistbandWidth
        Else : udtSetting.CasingWidth = 0
        End If


        'reset ffinlength and backfin lengths for calc using the sidefrontcurvefield library
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        'get back chest
        BChest = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        ' The back chest was just set to quarter chest plus ease directly, not through GetChest.
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        Depth = udtMeas.Cf / 3 * 2

        'locate the armdroppoint
        CbNeckPt.X = -gdBodyWidth
        ' The centre-back neck sits at Cb less the back neck depth.
        CbNeckPt.Y = udtMeas.Cb - udtSetting.BNeckDepth
        BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4))
        BSideWaist.Y = 0
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Back underarm uses the same level formula as the front, Depth - 2 - Armdrop.
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop

        'change back field to real values
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'draw the center back
        Call DrawCenterBack(BackFinLength, BExtension, modEnumerations.MarkingLayers.cLayerUBack, colUBack)
        ' The centre back is drawn first, then layer 2 is chosen for the back body.
        Call GetLayer(iLayerNum, colLayerColor, 2)

        'GOING TO USE THE NECKPONT BASED UPON THE FRONT MIDNECK
        dpP1.X = -(gdBodyWidth - 1 / 2) + udtSetting.BNeckWidth
        dpP1.Y = CbNeckPt.Y + udtSetting.BNeckHeight
        ' BMidNeck is placed by LocateMidArc on the back neck arc. Only the part from centre back
        ' to BMidNeck goes on the body; the rest belongs to the strip.
        Call LocateMidArc(CbNeckPt, dpP1, NeckPt, BMidNeck)
        Call AddArcBP(CbNeckPt, dpP1, BMidNeck)
        ' gdBNeckLength covers the whole arc from centre back to the neck point, not just the body
        ' part.
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, NeckPt)

        'draw the sleeve overarm length
        'create the overarm control point
        gActiveCAD.SetLayer(-1, 119)
        ' Together with the SetLayer to 119 before it, this puts the back strip on a separate
        ' layer. It stays apart from the front strip on the sleeve layer until it has been
        ' aligned.
        gActiveCAD.SetColor(-1, colSleeve)

        dpP0.X = -(gdBodyWidth - 1 / 2) + udtSetting.BNeckWidth
        dpP0.Y = CbNeckPt.Y
        dpP1.X = -(gdBodyWidth - 3 / 4) + udtSetting.BNeckWidth
        dpP1.Y = CbNeckPt.Y
        Call LocatePtArc(NeckPt, dpP1, dpP0, 1 / 4, OverarmPt)
        ' The strip's neck edge curves from the mid-neck point to the neck point through
        ' OverarmPt, placed 1/4 off the back neck line.
        Call AddArcBP(BMidNeck, OverarmPt, NeckPt)

        'calculate the length of the sleevestrip by finding the backsleeve overarm length
        Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        ' The wrist is placed from the back neck along the shoulder direction with the front
        ' shoulder length, so both strips have the same overarm length. The back shoulder point is
        ' then matched to that length.
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        'locate the armdroppoint
        Call Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)

        'locate wrist point
        Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        ' The back wrist edge is rotated by a positive right angle, the mirror of the front's
        ' negative one.
        Call AddLineBP(TopWristPt, BottomWristPt)

        LegLength = LINELENGTH(BArmDepth, BSideWaist)
        ' P0, P1 and P2 follow the front construction: halfway down the side, the same distance
        ' toward the wrist, then their midpoint.
        Call Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
        'elbow depth based upon sleeve wristmeasurement
        Call Locate(BArmDepth, BottomWristPt, LegLength / 2, P1)
        P2 = LocateMid1(P0, P1)
        'adjust to create component points for bicep arrow
        LegLength = LINELENGTH(BArmDepth, P2)
        ' P2 is pulled halfway back toward the underarm, then set (Bicep + 1)/2 from the overarm
        ' midpoint, as on the front.
        Call Locate(P2, BArmDepth, LegLength / 2, P2)
        'add width of tricep to L
        Call LocateMid(NeckPt, TopWristPt, ArmscyeSideBegin)
        Call Locate(ArmscyeSideBegin, P2, (udtMeas.Bicep + 1) / 2, P2)
        'draw bust arrow line
        Call LocatePtArc(P1, P2, P0, 1 / 4, P3)
        ' As on the front, P1 and P3 are lifted to 1/4 and 0.31 above P2 before the short underarm
        ' arc.
        P1.Y = P2.Y + 0.25
        P3.Y = P1.Y + 0.06
        Call AddArcBP(P1, P3, P2)

        Call AddLineBP(BottomWristPt, P1)
        Call FilledCircleMarking(P1)
        ' The back raglan seam from mid-neck to the bicep point is drawn on the strip layer.
        Call AddLineBP(BMidNeck, P2)
        Call FilledCircleMarking(P2)

        Dim PlacketPt, BPlacketPt, BeginPlacketPt, BeginFloatPt As Point2d
        Dim placketLength As Double
        'locate placket right 3 inches of the hem edge.
        placketLength = 0

        ' Placket positions are measured along the back wrist edge; a 5-inch edge puts PlacketPt
        ' 1.25 from the bottom.
        placketLength = LINELENGTH(TopWristPt, BottomWristPt)

        Call Locate(BottomWristPt, TopWristPt, placketLength / 4, PlacketPt)
        Call Locate(BottomWristPt, TopWristPt, (placketLength / 4) - 1 / 2, BeginPlacketPt)
        'locate the begin placket
        Call Locate(PlacketPt, TopWristPt, 1, BPlacketPt)
        Call Locate(PlacketPt, TopWristPt, 1 + 1 / 2, BeginFloatPt)

        ' The placket text decides the slash. Tailored cuts a single 4.5-inch slash perpendicular
        ' to the wrist edge. Bias Bound cuts a 3-inch slash with legs 1/8 either side of it. Other
        ' text falls back to the cuff style.
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                Dim SleevePlacketTTrim As Double
                SleevePlacketTTrim = 4 + 1 / 2
                Call Locate(PlacketPt, TopWristPt, SleevePlacketTTrim, BPlacketPt)
                ' The slash end is turned by a right angle about PlacketPt, so the slash runs
                ' perpendicular to the wrist edge.
                Call LinePt(PlacketPt, BPlacketPt, SleevePlacketTTrim, gdRAngle, BPlacketPt)

                Call DrawDartLeg(PlacketPt, BPlacketPt)

            Case "Bias Bound"
                Call Locate(PlacketPt, TopWristPt, 3, BPlacketPt)
                Call LinePt(PlacketPt, BPlacketPt, 3, gdRAngle, BPlacketPt)
                ' The two legs start 1/8 either side of PlacketPt along the wrist edge and meet at
                ' the slash end, giving a narrow V. The ease circle marks one side.
                Call Locate(PlacketPt, BottomWristPt, 1 / 8, BeginPlacketPt)
                Call DrawDartLeg(BPlacketPt, BeginPlacketPt)
                Call FilledEaseCircleMarking(BeginPlacketPt)
                Call Locate(PlacketPt, BottomWristPt, -1 / 8, BeginPlacketPt)
                Call DrawDartLeg(BPlacketPt, BeginPlacketPt)
                Call DrawDartLeg(PlacketPt, BPlacketPt)

            Case Else
                If udtStyle.SleeveCuff > 0 Then
                    'get placket here if needed
                    Select Case udtStyle.SleeveCuff
                        ' These cuff styles get no placket cut.
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
                            ' no change
                        Case 2
                            ' Cuff style 2 gets the same 3-inch bias-bound slash. Cuff styles not
                            ' listed get nothing.
                            Call Locate(PlacketPt, TopWristPt, 3, BPlacketPt)
                            Call LinePt(PlacketPt, BPlacketPt, 3, gdRAngle, BPlacketPt)
                            Call Locate(PlacketPt, BottomWristPt, 1 / 8, BeginPlacketPt)
                            Call DrawDartLeg(BPlacketPt, BeginPlacketPt)
                            Call FilledEaseCircleMarking(BeginPlacketPt)
                            Call Locate(PlacketPt, BottomWristPt, -1 / 8, BeginPlacketPt)
                            Call DrawDartLeg(BPlacketPt, BeginPlacketPt)
                            Call DrawDartLeg(PlacketPt, BPlacketPt)

                    End Select

                End If

        End Select


        ' Switches back to layer 2 so the body underarm and waist go on the back body.
        Call GetLayer(iLayerNum, colLayerColor, 2)

        ' draw the bicep arrow
        Call LocatePtArc(P0, P2, P1, 1 / 4, P4)
        ' The back body underarm curves from the side point P0 to the bicep point, its control 1/4
        ' off the line. It is followed by the raglan seam on the body.
        Call AddArcBP(P0, P4, P2)
        Call AddLineBP(BMidNeck, P2)
        Call FilledCircleMarking(P2)

        ''sew back waist fitting - part of back waist slant
        If udtStyle.WaistFit = 2 Then
            ' Waist fit 2 removes the side-seam waist shaping, as on the front.
            BSideWaist.X = BArmDepth.X
        End If

        'connect Waist and elbowdepth
        Call AddLineBP(BSideWaist, P0)
        Call FilledCircleMarking(P0)

        ''sew back waist darts - part of backwaist slant
        If udtStyle.NumBTorsoDarts > 0 Then
            Call SheathBackWaistDarts()
        End If

        ' Garment type 5 gets no back skirt from this routine.
        If giGarmentType <> 5 Then Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

        'cut off top of the cuff to the bottom of the sleeve strip for alignment requirements
        dpP0.X = 0
        dpP0.Y = FTopWrist.Y
        dpP1.X = 0
        dpP1.Y = 0
        ' The back strip on layer 119 is aligned to the vertical target at the front wrist height.
        ' Both strips are then positioned alike.
        Call AlignPieces(119, gdpBNeckPt, TopWristPt, dpP0, dpP1)

        dpP0.X = -2
        dpP0.Y = CbNeckPt.Y / 2

        'ENTER IN THE PIECE NAME
        gsPieceName = "Sleeve"
        ' The label is drawn on 119 so it moves with the strip; ChangeLayers then moves the whole
        ' strip onto the sleeve layer.
        Call DrawText(dpP0, 119)
        ' change the sleeve to the sleeve layer so it doesn't look messed up
        Call ChangeLayers(119, modEnumerations.MarkingLayers.cLayerUSleeve, colUSleeve)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbNeckPt.Y / 2

        'ENTER IN THE PIECE NAME
        gsPieceName = "Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)
        End If

        ' Sleeve seam allowance is added once, after both strips are on the sleeve layer, so both
        ' get it.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(modEnumerations.MarkingLayers.cLayerUSleeve, colUSleeve, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)
        gdBackXOffset = dpP0.X

        ''PLACE THE SECOND SLEEVE STRIP BELOW THE FIRST
        dpP0.X = FHip * 1.5
        ' The sleeve layer, holding both strips, is moved 1.5 hip quarters right and 10 up.
        dpP0.Y = 10
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUSleeve, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a hooded jacket front. The hood is cut on above the neckline, the kimono sleeve runs
    ''' straight along the shoulder line, and the underarm is rounded. HoodedJacketBack reads
    ''' gdFShLth from here to match its sleeve.
    ''' </summary>
    Friend Sub HoodedJacketFront()

        Dim SleeveTopPt As Point2d
        Dim SleeveBottomPt As Point2d

        Try
            'change to layer 1, color Blue
            Call GetLayer(iLayerNum, colLayerColor, 1)

            FrontFinLength = -udtSetting.FinLength
            HemAllowance = udtSetting.HemWidth

            ' Chest and hip quarters come from the straight-fit helper, not from GetChest and
            ' GetHip.
            Call GetFrontChestHipStraight(FChest, FHip)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(0)

            Depth = udtMeas.Cf / 3 * 2
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' The neck point moves 3/4 along the shoulder line, widening the neck. The shoulder
            ' end then extends 1 outward and rises 1/2 before the shoulder length is measured.
            Call Locate(NeckPt, ShoulderPt, 3 / 4, NeckPt)
            Call Locate(ShoulderPt, NeckPt, -1, ShoulderPt)
            ShoulderPt.Y = ShoulderPt.Y + 1 / 2
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' The underarm is placed at hip width, so the body hangs straight from underarm to
            ' hem.
            FArmDepth.X = -FHip
            FArmDepth.Y = Depth
            'draw the hem of the front

            'locate hem armscye corner

            dpP0.X = 0
            ' The centre-front line runs from 17 above Cf, the hood top, down to the hem.
            dpP0.Y = udtMeas.Cf + 17
            dpP1.X = 0
            dpP1.Y = FrontFinLength
            Call DrawCF(dpP0, dpP1)


            ' A vertical 5 beyond centre front, from hood top to hem, forms the front extension
            ' edge.
            dpP0.X = 5
            dpP0.Y = udtMeas.Cf + 17
            dpP1.X = 5
            dpP1.Y = FrontFinLength
            Call AddLineBP(dpP0, dpP1)

            ' The hood top edge spans from 2.25 inside centre front to the extension edge.
            dpP0.X = -2 - 1 / 4
            dpP0.Y = udtMeas.Cf + 17
            dpP1.X = 5
            dpP1.Y = udtMeas.Cf + 17
            Call AddLineBP(dpP0, dpP1)


            'add hood to neckline
            dpP0.X = -2 - 1 / 4
            dpP0.Y = udtMeas.Cf + 17
            dpP1.X = NeckPt.X
            dpP1.Y = NeckPt.Y + 8 + 1 / 4
            dpP2.X = NeckPt.X
            dpP2.Y = NeckPt.Y + 8
            ' The hood's back edge curves from the top down to 8 above the neck point, its control
            ' 1/4 above that end.
            Call AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = NeckPt.X
            dpP0.Y = NeckPt.Y + 2
            dpP1.X = NeckPt.X
            dpP1.Y = NeckPt.Y + 8
            ' A straight segment from 2 to 8 above the neck point. Triangles at both ends mark
            ' where the hood edge matches the back hood piece.
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = NeckPt.X
            dpP0.Y = NeckPt.Y + 2
            dpP1.X = NeckPt.X
            dpP1.Y = NeckPt.Y + 1 + 3 / 4
            Call Locate(NeckPt, ShoulderPt, 2, dpP2)
            ' A short curve from 2 above the neck point down to a point 2 along the shoulder line,
            ' its control 1/4 below the upper end.
            Call AddArcBP(dpP0, dpP1, dpP2)

            Call AddLineBP(dpP2, ShoulderPt)
            'ARMHOLE SHOULDER TRIANGLES
            dpP0.X = NeckPt.X
            dpP0.Y = NeckPt.Y + 2
            Call DrawTriangleMarking(dpP0)
            dpP0.X = NeckPt.X
            dpP0.Y = NeckPt.Y + 8
            Call DrawTriangleMarking(dpP0)
            'FIN LENGTH SHOULDER
            Call RectangleMarking(ShoulderPt)

            'add sleeve to hemline
            'locate sleeve point for sleeve and draw sleeve
            Call Locate(NeckPt, ShoulderPt, gdFShLth + udtSetting.SleeveLength, SleeveTopPt)
            ' The sleeve top runs along the shoulder line to shoulder length + sleeve length from
            ' the neck.
            Call AddLineBP(ShoulderPt, SleeveTopPt)
            Call Locate(SleeveTopPt, ShoulderPt, udtSetting.SleeveHemCir / 2, SleeveBottomPt)
            ' locate wrist point for hem line
            Call LinePt(SleeveTopPt, SleeveBottomPt, udtSetting.SleeveHemCir / 2, -gdRAngle, SleeveBottomPt)
            ' The wrist edge is half the hem circumference long, turned by a negative right angle
            ' so it stands perpendicular to the sleeve top.
            Call AddLineBP(SleeveTopPt, SleeveBottomPt)

            'add the underarm from the armdepth to the underarm of the hemine
            'and from the underarm to the sleeve of the hemline
            Call LinePt(SleeveBottomPt, SleeveTopPt, udtSetting.SleeveHemCir / 2, -gdRAngle, P0)
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            Call FindInt(SleeveBottomPt, P0, FArmDepth, dpP1, P1)
            ' The underarm curve control sits 2.5 down the side line and is rotated 45 degrees
            ' (half a right angle) about the underarm point, off the corner.
            Call Locate(FArmDepth, dpP1, 2.5, P0)
            Call LinePt(FArmDepth, P0, 2.5, -(gdRAngle / 2), P0)

            Call Locate(FArmDepth, dpP1, 6, P1)
            Call Locate(FArmDepth, SleeveBottomPt, 4.5 + 1.5, P2)
            ' The curve runs from 6 down the side to 6 (4.5 + 1.5) along the underarm toward the
            ' wrist, rounding the corner. The straight lines below finish the side and underarm
            ' seams.
            Call AddArcBP(P1, P0, P2)
            Call AddLineBP(dpP1, P1)
            Call AddLineBP(SleeveBottomPt, P2)

            dpP0.X = 5
            dpP0.Y = FrontFinLength
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' The hem runs from the extension edge to the side.
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = -(FHip - 2)
            dpP0.Y = Depth

            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)
            End If

            Call HoodedJacketBack()

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the hooded jacket back on layer 2 and the back hood on layer 10. The sleeve and
    ''' underarm mirror the front using gdFShLth from HoodedJacketFront, and the hood neck edge is
    ''' sized by the back neck arc length.
    ''' </summary>
    Friend Sub HoodedJacketBack()

        Dim SleeveTopPt, SleeveBottomPt, BackYokeLeftPt As Point2d

        BackFinLength = -udtSetting.FinLength

        Call CalcNeckline()
        ' Neck and shoulder points are refreshed with BustAdj before the back copies them.
        Call CalcNeckShoulderPoints(BustAdj)

        Call GetBackChestHipStraight(BChest, BHip)

        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BNeckPt.X = gdpBNeckPt.X
        ' The Y values come from the front points, so the back neck and shoulder sit at the front
        ' heights.
        BNeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpFShldPt.Y

        BackYokeLeftPt.X = -gdBodyWidth
        ' Centre-back neck at full Cb height.
        BackYokeLeftPt.Y = udtMeas.Cb

        Call GetLayer(iLayerNum, colLayerColor, 2)

        Call DrawAlternateCenterBack(BackYokeLeftPt, BackFinLength, BExtension, modEnumerations.MarkingLayers.cLayerUBack, colUBack)

        dpP1.X = -(gdBodyWidth - 1 / 2)
        dpP1.Y = BackYokeLeftPt.Y
        dpP2.X = BNeckPt.X
        dpP2.Y = BNeckPt.Y + 1 / 2
        Call AddArcBP(BackYokeLeftPt, dpP1, dpP2)
        ' The back neck curves from centre back to 1/2 above the neck point. Its length sizes the
        ' hood's neck edge below.
        gdBNeckLength = LENGTHOFARC(BackYokeLeftPt, dpP1, dpP2)

        dpP0.X = BNeckPt.X
        dpP0.Y = BNeckPt.Y + 1 / 2
        Call Locate(ShoulderPt, BNeckPt, 1 / 4, dpP1)
        ' A short curve from there to the shoulder, its control 1/4 from the shoulder toward the
        ' neck.
        Call AddArcBP(dpP0, dpP1, ShoulderPt)

        'FIN LENGTH SHOULDER
        Call RectangleMarking(ShoulderPt)

        'add sleeve to hemline
        'locate sleeve point for sleeve and draw sleeve
        Call Locate(BNeckPt, ShoulderPt, gdFShLth + udtSetting.SleeveLength, SleeveTopPt)
        ' The sleeve top uses the front shoulder length plus the sleeve length, so both sleeve
        ' tops have the same length.
        Call AddLineBP(ShoulderPt, SleeveTopPt)
        Call Locate(SleeveTopPt, ShoulderPt, udtSetting.SleeveHemCir / 2, SleeveBottomPt)
        ' locate wrist point for hem line
        Call LinePt(SleeveTopPt, SleeveBottomPt, udtSetting.SleeveHemCir / 2, gdRAngle, SleeveBottomPt)
        ' The wrist edge turns by a positive right angle, mirroring the front.
        Call AddLineBP(SleeveTopPt, SleeveBottomPt)

        'add the underarm from the armdepth to the underarm of the hemine
        'and from the underarm to the sleeve of the hemline
        Call LinePt(SleeveBottomPt, SleeveTopPt, udtSetting.SleeveHemCir / 2, gdRAngle, P0)
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        Call FindInt(SleeveBottomPt, P0, BArmDepth, dpP1, P1)
        Call Locate(BArmDepth, dpP1, 2.5, P0)
        ' As on the front, the underarm curve control is 2.5 down the side, rotated +45 degrees,
        ' and the curve joins 6 down the side to 6 along the underarm.
        Call LinePt(BArmDepth, P0, 2.5, gdRAngle / 2, P0)

        Call Locate(BArmDepth, dpP1, 6, P1)
        Call Locate(BArmDepth, SleeveBottomPt, 4.5 + 1.5, P2)
        Call AddArcBP(P1, P0, P2)
        Call AddLineBP(dpP1, P1)
        Call AddLineBP(SleeveBottomPt, P2)

        'draw the back hem
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        ' The back hem runs from centre back to the hip-width side.
        Call AddLineBP(dpP0, dpP1)

        ' Layer 10 takes the back hood piece drawn next.
        Call GetLayer(iLayerNum, colLayerColor, 10)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackYokeLeftPt.Y
        dpP1.X = -(gdBodyWidth - 1 / 4)
        dpP1.Y = BackYokeLeftPt.Y
        dpP2.X = -(gdBodyWidth - gdBNeckLength)
        dpP2.Y = BackYokeLeftPt.Y + 1 / 2
        ' The hood's neck edge curves from centre back to gdBNeckLength across and 1/2 up, roughly
        ' matching the back neck it is sewn to.
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackYokeLeftPt.Y
        dpP1.X = -gdBodyWidth
        dpP1.Y = BackYokeLeftPt.Y + 1 / 4
        dpP2.X = -(gdBodyWidth + 3 / 4)
        dpP2.Y = BackYokeLeftPt.Y + 8
        ' The hood's centre-back seam bows 3/4 beyond centre back as it rises 8 inches.
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -(gdBodyWidth + 3 / 4)
        dpP0.Y = BackYokeLeftPt.Y + 8

        dpP1.X = -(gdBodyWidth - 5 - 1 / 4)
        dpP1.Y = BackYokeLeftPt.Y + 14 + 1 / 2
        dpP2.X = -(gdBodyWidth - 5 - 1 / 2)
        dpP2.Y = BackYokeLeftPt.Y + 14 + 1 / 2
        ' The crown curves up to 14.5 above the neck level and 5.5 across, its control 1/4 before
        ' the end.
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -(gdBodyWidth - 5 - 1 / 2)
        dpP0.Y = BackYokeLeftPt.Y + 14 + 1 / 2
        dpP1.X = -(gdBodyWidth - 5 - 1 / 2)
        dpP1.Y = BackYokeLeftPt.Y + 8
        ' The hood front edge drops straight to 8 above the neck level. The triangle there pairs
        ' with the front's triangle 8 above the neck point.
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 5 - 1 / 2)
        dpP0.Y = BackYokeLeftPt.Y + 8
        Call DrawTriangleMarking(dpP0)


        dpP0.X = -(gdBodyWidth - 5 - 1 / 2)
        dpP0.Y = BackYokeLeftPt.Y + 8

        dpP1.X = -(gdBodyWidth - 5 - 1 / 2)
        dpP1.Y = BackYokeLeftPt.Y + 8 - 1 / 4
        dpP2.X = -(gdBodyWidth - gdBNeckLength)
        dpP2.Y = BackYokeLeftPt.Y + 1 / 2
        ' The lower front edge curves back to the end of the hood neck edge, its control 1/4 below
        ' the upper end.
        Call AddArcBP(dpP0, dpP1, dpP2)

        Call LocatePtArc(dpP0, dpP1, dpP2, 4.5 + 1.5, P0)
        ' The triangle marks the point 6 (4.5 + 1.5) along that lower edge.
        Call DrawTriangleMarking(P0)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BackYokeLeftPt.Y / 2

        'ENTER IN THE PIECE NAME
        gsPieceName = "Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = BackYokeLeftPt.Y + 8 - 1 / 4

        'ENTER IN THE PIECE NAME
        gsPieceName = "Hood"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerYBack)


        If udtSetting.SeamAll > 0 Then
            Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(modEnumerations.MarkingLayers.cLayerYBack, colYBack, True)
        End If

        ' The back layer moves left by twice the sleeve length and the hood layer by one sleeve
        ' length and 2 up, keeping the long sleeves apart.
        dpP0.X = -(udtSetting.SleeveLength * 2)
        dpP0.Y = 0
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)

        dpP0.X = -udtSetting.SleeveLength
        dpP0.Y = 2
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerYBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a swing cape front and back. Each has a cut-on sleeve that ends in a curved point
    ''' meeting the side seam at a marked pleat point. The back pleat X mirrors the front through
    ''' PleatX1, and the back sleeve end is set to the front sleeve end height. The local FExtension
    ''' hides the module field of the same name.
    ''' </summary>
    Friend Sub SwingCape()

        Dim ArmLength, PleatX1, FExtension, FHemLevel As Double
        Dim SideSeamBack As Point2d

        Try

            'change to layer 1, color Blue
            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetHip(FHip, BHip)
            FrontFinLength = -udtSetting.FinLength
            BackFinLength = FrontFinLength
            ' The sleeve reach is the sleeve length plus 6.
            ArmLength = udtSetting.SleeveLength + 6
            ' The pleat point sits a tenth of the way down to the hem; a hem at -20 gives Y -2.
            FHemLevel = FrontFinLength * 0.1
            SideDartAngle = 0
            HemAllowance = udtSetting.HemWidth

            Call GetExtensions(FExtension, BExtension)

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modEnumerations.MarkingLayers.cLayerUFront, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            'calculate shoulderpoint and adjust for shoulderpoint for hem
            ShoulderPt.X = gdpFShldPt.X
            ' The shoulder end is raised 1/2 before the sleeve line is extended through it.
            ShoulderPt.Y = gdpFShldPt.Y + 1 / 2

            FSideHem.X = -FHip
            FSideHem.Y = FrontFinLength

            'add ffinlength
            Call AddLineBP(NeckPt, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' P0, the sleeve end, lies along the neck-shoulder line at sleeve reach plus shoulder
            ' length from the neck.
            Call Locate(NeckPt, ShoulderPt, ArmLength + gdFShLth, P0)
            Call AddLineBP(ShoulderPt, P0)


            dpP0.X = 0
            dpP0.Y = FrontFinLength
            Call DrawHemline(dpP0, FSideHem)


            dpP1.X = FSideHem.X
            dpP1.Y = FSideHem.Y + 1 / 4
            ' P0.X is negative, so this is three quarters of the way from hip width to the sleeve
            ' end. P0.X -30 with FHip 11 gives (-30 + 11) * 3/4 = -14.25.
            dpP2.X = (P0.X + FHip) * 3 / 4
            dpP2.Y = FHemLevel
            ' The side curves up from the hem corner to the pleat point, its control 1/4 above the
            ' hem, and a circle marks the pleat point.
            Call AddArcBP(FSideHem, dpP1, dpP2)
            Call FilledCircleMarking(dpP2)

            dpP2.X = (P0.X + FHip) * 3 / 4
            dpP2.Y = FHemLevel

            dpP1.X = P0.X + 1 / 4
            dpP1.Y = P0.Y - 1 / 2
            ' The sleeve underside curves from the sleeve end down to the same pleat point, its
            ' control 1/4 in and 1/2 down from the end.
            Call AddArcBP(P0, dpP1, dpP2)

            ' Stores the pleat point's distance from centre front so the back can place its pleat
            ' point the same distance from centre back.
            PleatX1 = Math.Abs(dpP2.X)

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -2
            dpP1.Y = 0
            ' A 2-inch marking at waist level beside centre front.
            Call DrawMarkings(dpP0, dpP1)

            Select Case udtStyle.FNeckline
                ' Neckline 29 slants the front edge from the extension at waist level to centre
                ' front at the hem, and marks a hem allowance corner at centre front.
                Case 29
                    dpP0.X = FExtension
                    dpP0.Y = 0
                    dpP1.X = 0
                    dpP1.Y = FrontFinLength
                    Call AddLineBP(dpP0, dpP1)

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

            End Select


            If udtSetting.SeamAll > 0 Then

                ' A straight hem allowance from the side hem corner, drawn before AddSeams.
                Call DrawStraightFrontHemline(FSideHem)

                Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)
            End If

            dpP0.X = -(FHip - 2)
            dpP0.Y = Depth

            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            ' DRAW THE BACK
            Call DrawNecklineBack(BackFinLength, modEnumerations.MarkingLayers.cLayerUBack, colUBack)
            ' The back neckline is drawn before the switch to layer 2, as in the other back
            ' routines.
            Call GetLayer(iLayerNum, colLayerColor, 2)

            'change back field to real values
            BNeckPt.X = gdpBNeckPt.X
            BNeckPt.Y = gdpBNeckPt.Y
            'calculate shoulderpoint and adjust for shoulderpoint for hem
            SideSeamBack.X = gdpBShldPt.X
            ' The back shoulder end is raised 1/2 like the front, then set to the front shoulder
            ' length along its own direction.
            SideSeamBack.Y = gdpBShldPt.Y + 1 / 2

            'add ffinlength
            BSideHem.X = -(gdBodyWidth - BHip)
            BSideHem.Y = FrontFinLength

            Call Locate(BNeckPt, SideSeamBack, gdFShLth, SideSeamBack)
            Call AddLineBP(BNeckPt, SideSeamBack)
            ' The back sleeve end first lies along the back shoulder direction at the same reach
            ' as the front.
            Call Locate(BNeckPt, SideSeamBack, ArmLength + gdFShLth, P1)

            ' Its Y is then forced to the front sleeve end height and the point re-placed at the
            ' same distance from the back neck. Both sleeve ends then sit level, with equal
            ' length.
            P1.Y = P0.Y
            Call Locate(BNeckPt, P1, ArmLength + gdFShLth, P1)

            Call AddLineBP(SideSeamBack, P1)

            dpP0.X = -gdBodyWidth
            dpP0.Y = FrontFinLength
            Call DrawHemline(dpP0, BSideHem)

            dpP1.X = BSideHem.X
            dpP1.Y = BSideHem.Y + 1 / 4
            ' The back pleat point is the front pleat distance measured from centre back, at the
            ' same pleat level.
            dpP2.X = -(gdBodyWidth - PleatX1)
            dpP2.Y = FHemLevel
            Call AddArcBP(BSideHem, dpP1, dpP2)
            Call FilledCircleMarking(dpP2)

            dpP2.X = -(gdBodyWidth - PleatX1)
            dpP2.Y = FHemLevel

            dpP1.X = P1.X - 1 / 4
            dpP1.Y = P1.Y - 1 / 2
            ' The back sleeve underside curve mirrors the front's, its control 1/4 the other way.
            Call AddArcBP(P1, dpP1, dpP2)


            If udtSetting.SeamAll > 0 Then

                Call DrawStraightBackHemline(BSideHem)

                Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)
            End If

            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = Depth

            'ENTER IN THE PIECE NAME
            gsPieceName = "Back"
            Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

            ' The back is moved 50 units left, a fixed offset.
            dpP0.X = -50
            dpP0.Y = 0
            Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Draws a poncho front and back as straight-edged shapes with a cut-on sleeve and a cuff-width
    ''' edge. The back's side hem X is set from the front hemline length so both hems are the same
    ''' width. The local FExtension hides the module field of the same name.
    ''' </summary>
    Friend Sub Poncho()


        Dim ArmLength, FExtension, FHemLevel As Double
        Dim SideSeamBack As Point2d
        Dim CuffWidth As Double

        Try

            'change to layer 1, color Blue
            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetHip(FHip, BHip)
            FrontFinLength = -udtSetting.FinLength
            BackFinLength = FrontFinLength
            ArmLength = udtSetting.SleeveLength + 6
            FHemLevel = FrontFinLength * 0.1

            SideDartAngle = 0
            ' HemAllowance is set to the seam allowance, not HemWidth.
            HemAllowance = udtSetting.SeamAll
            ' A cuff style makes the sleeve end half the cuff length; otherwise it is half the
            ' sleeve hem circumference.
            If udtStyle.SleeveCuff > 0 Then
                CuffWidth = udtSetting.SleeveCuffLength / 2
            Else
                CuffWidth = udtSetting.SleeveHemCir / 2
            End If


            Call GetExtensions(FExtension, BExtension)

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modEnumerations.MarkingLayers.cLayerUFront, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            'calculate shoulderpoint and adjust for shoulderpoint for hem
            ShoulderPt.X = gdpFShldPt.X
            ' The shoulder end is raised 1/2, as in the swing cape.
            ShoulderPt.Y = gdpFShldPt.Y + 1 / 2

            ' add FF inline
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Call Locate(NeckPt, ShoulderPt, ArmLength + gdFShLth, TopWristPt)
            Call AddLineBP(NeckPt, TopWristPt)
            ' The overarm length from neck to sleeve end is kept in gdSleeveOverarmLength.
            gdSleeveOverarmLength = LINELENGTH(NeckPt, TopWristPt)
            'now draw in a cuff length
            Call Locate(TopWristPt, ShoulderPt, CuffWidth, BottomWristPt)
            ' The cuff edge is CuffWidth long, turned by a negative right angle so it stands
            ' perpendicular to the overarm line.
            Call LinePt(TopWristPt, BottomWristPt, CuffWidth, -gdRAngle, BottomWristPt)
            Call AddLineBP(TopWristPt, BottomWristPt)


            ' The side hem sits halfway between centre front and the sleeve end's X; a sleeve end
            ' at -30 gives -15. A straight line then runs down from the cuff edge to it.
            FSideHem.X = (TopWristPt.X) / 2
            FSideHem.Y = FrontFinLength
            'complete the last dart line and hemline
            Call AddLineBP(BottomWristPt, FSideHem)

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            Call AddLineBP(dpP0, FSideHem)
            ' The front hem width is reused by the back to place its side hem.
            gdFHemline = LINELENGTH(dpP0, FSideHem)

            dpP0.X = 0
            dpP0.Y = 0

            'add front closure and neckline
            dpP1.X = -2
            dpP1.Y = 0
            ' A 2-inch marking at waist level beside centre front.
            Call DrawMarkings(dpP0, dpP1)

            'draw in a modest neckline

            Select Case udtStyle.FNeckline
                ' Neckline 29 slants the front edge from centre front at the hem to the extension
                ' at waist level.
                Case 29
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = FExtension
                    dpP1.Y = 0
                    Call AddLineBP(dpP0, dpP1)


            End Select

            If udtSetting.SeamAll > 0 Then

                Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)
            End If

            dpP0.X = -(FHip - 2)
            dpP0.Y = Depth

            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            ' DRAW THE BACK
            Call DrawNecklineBack(BackFinLength, modEnumerations.MarkingLayers.cLayerUBack, colUBack)
            Call GetLayer(iLayerNum, colLayerColor, 2)

            'change back field to real values
            BNeckPt.X = gdpBNeckPt.X
            BNeckPt.Y = gdpBNeckPt.Y
            'calculate shoulderpoint and adjust for shoulderpoint for hem
            SideSeamBack.X = gdpBShldPt.X
            ' The back shoulder end is raised 1/2 like the front, then set to the front shoulder
            ' length along its own direction.
            SideSeamBack.Y = gdpBShldPt.Y + 1 / 2

            'add fsideseam
            Call Locate(BNeckPt, SideSeamBack, gdFShLth, SideSeamBack)
            Call Locate(BNeckPt, SideSeamBack, ArmLength + gdFShLth, TopWristPt)
            P1.Y = P0.Y

            Call Locate(BNeckPt, TopWristPt, ArmLength + gdFShLth, TopWristPt)

            Call AddLineBP(BNeckPt, TopWristPt)
            'now draw in a cuff length
            Call Locate(TopWristPt, SideSeamBack, CuffWidth, BottomWristPt)
            ' The back cuff edge turns by a positive right angle, mirroring the front.
            Call LinePt(TopWristPt, BottomWristPt, CuffWidth, gdRAngle, BottomWristPt)
            Call AddLineBP(TopWristPt, BottomWristPt)

            ' The back side hem is the front hem width measured from centre back, so both hems
            ' match.
            BSideHem.X = -(gdBodyWidth - gdFHemline)
            BSideHem.Y = FrontFinLength
            'complete the last dart line and hemline
            Call AddLineBP(BottomWristPt, BSideHem)

            dpP0.X = -gdBodyWidth
            dpP0.Y = FrontFinLength
            Call AddLineBP(dpP0, BSideHem)


            If udtSetting.SeamAll > 0 Then

                Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)

            End If


            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = Depth

            'ENTER IN THE PIECE NAME
            gsPieceName = "Back"
            Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

            ' The back is moved left by three times the sleeve length.
            dpP0.X = -(udtSetting.SleeveLength * 3)
            dpP0.Y = 0
            Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try


    End Sub

    Friend Sub CardiganFront()

    End Sub

    ''' <summary>
    ''' Draws a capelet front and back that end at arm span level. One arc runs from the neck over
    ''' the shoulder to the arm span, and a straight hem joins it at the same Y.
    ''' </summary>
    Friend Sub Capelet()

        Dim ArmSpan As Double

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)
            ' The capelet level is two thirds of Cf less 2; Cf 15 gives 8.
            Depth = (udtMeas.Cf / 3) * 2 - 2
            FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) + 1 / 2
            ' The arm span is a quarter past the chest quarter; 10.5 gives 13.125.
            ArmSpan = FChest + FChest / 4

            ' Both hem levels are set to Depth, so the hem runs at the arm span height instead of
            ' below the waist.
            FrontFinLength = Depth
            BackFinLength = Depth
            FArmDepth.X = -ArmSpan
            FArmDepth.Y = Depth

            SideDartAngle = 0
            HemAllowance = udtSetting.HemWidth

            'draw front neckline
            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modEnumerations.MarkingLayers.cLayerUFront, colUFront)

            dpP1.X = -(ArmSpan - 1 / 4)
            dpP1.Y = Depth + 1
            ' The shoulder arc runs from the neck point to the arm span. Its control sits 1/4
            ' inside the span and 1 above it.
            Call AddArcBP(gdpFNeckPt, dpP1, FArmDepth)

            Select Case udtStyle.HemShape
                ' A double flare hem stops 3 from centre front; otherwise it runs to centre front.
                Case DoubleFlare
                    FCenterHem.X = -3
                    FCenterHem.Y = FrontFinLength
                    Call DrawHemline(FArmDepth, FCenterHem)
                Case Else
                    FCenterHem.X = 0
                    FCenterHem.Y = FrontFinLength
                    Call DrawHemline(FArmDepth, FCenterHem)

            End Select
            If udtSetting.SeamAll > 0 Then
                ' A straight hem allowance from the arm span point, drawn before AddSeams.
                Call DrawStraightFrontHemline(FArmDepth)
                Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)

            End If

            dpP0.X = -(ArmSpan - 2)
            dpP0.Y = Depth + 3

            'ENTER IN THE PIECE NAME
            gsPieceName = "Capelet Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)


            'BACK capelet PIECE
            Call DrawNecklineBack(BackFinLength, modEnumerations.MarkingLayers.cLayerUBack, colUBack)

            ' The back neckline has just been drawn; layer 2 is chosen for the back outline.
            Call GetLayer(iLayerNum, colLayerColor, 2)

            'at the begining point of the frointpanelFArmDepth
            'draw the side hem first, then draw the side back
            BArmDepth.X = -(gdBodyWidth - (ArmSpan - 1 / 2))
            ' The back arm span is measured from centre back and is half an inch shorter than the
            ' front span.
            BArmDepth.Y = Depth

            dpP1.X = -(gdBodyWidth - (ArmSpan - 3 / 4))
            dpP1.Y = Depth + 1
            ' The back shoulder arc's control sits 3/4 inside the span and 1 above it.
            Call AddArcBP(gdpBNeckPt, dpP1, BArmDepth)

            BCenterHem.X = -gdBodyWidth
            BCenterHem.Y = BackFinLength

            Call DrawHemline(BArmDepth, BCenterHem)

            If udtSetting.SeamAll > 0 Then
                Call DrawStraightBackHemline(BArmDepth)
                Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)

            End If

            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = Depth + 3

            'ENTER IN THE PIECE NAME
            gsPieceName = "Capelet Back"
            Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

            Call GetSeparatePiecesBackOffset(dpP0)
            Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)


        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws a trench coat front whose bodice joins a sheath skirt from the underarm. It then draws
    ''' the back, belt, epaulettes, sleeve straps (only without a cuff) and belt loops, in that
    ''' order.
    ''' </summary>
    Friend Sub TrenchCoatFront()

        Dim ShoulderFField As Double
        Try

            'change to layer 1, color Blue
            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' All four hem lengths are fetched for the skirt drawing.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetWaist(FWaist, BWaist)

            Depth = (udtMeas.Cf / 3) * 2
            ShoulderFField = (Depth + 1) - udtMeas.Cb / 2
            ' Depth becomes Cb/2 - 0.625, as in the box jacket; Cb 16 gives 7.375.
            Depth = Depth - (Depth + 1 - udtMeas.Cb / 2 - 0.375)
            SideDartAngle = 0

            'locate armdropart

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' The underarm is placed Armdrop along the line from the chest point at Depth toward
            ' the hip point at the hem.
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FSideWaist.X = FArmDepth.X
            ' FSideWaist.X was copied before the underarm is raised 1/2, so only the underarm's Y
            ' changes. The side seam is then measured from the raised underarm to the waist.
            FArmDepth.Y = FArmDepth.Y + 1 / 2
            FSideWaist.Y = 0
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            Call DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, modEnumerations.MarkingLayers.cLayerUFront, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'change shoulder point for shoulderlength
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            ' As in the box jacket, a set shoulder length raises the shoulder end 1/4 and extends
            ' it outward by ShoulderLength.
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 1 / 4 - udtSetting.FChestWidth
            ' The armhole top sits halfway between shoulder and underarm, shifted by the front
            ' chest width and level adjustments.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            ' The armhole bottom equals the top, so no dart opening is left in the armhole. The
            ' lower control sits 1/4 below the top.
            ArmscyeBottom.X = ArmscyeTop.X
            ArmscyeBottom.Y = ArmscyeTop.Y
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 1 / 4

            Call DrawBustPt(0)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UArmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' The side waist moves up to the underarm, so the sheath skirt starts from underarm
            ' level.
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FArmDepth.Y

            Call DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)
            End If

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4

            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            Call TrenchCoatBack()
            Call TrenchCoatBelt()
            Call TrenchCoatEpaulettes()
            ' Sleeve straps are drawn only when there is no sleeve cuff.
            If udtStyle.SleeveCuff = 0 Then
                Call TrenchCoatSleeveStraps()
            End If
            Call TrenchCoatBeltLoops()

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the trench coat back from the shared neck and shoulder points. The shoulder is matched
    ''' to gdFShLth, the underarm level comes from the global gdpFArmDepth, and a sheath back skirt
    ''' is added from the underarm.
    ''' </summary>
    Friend Sub TrenchCoatBack()

        'reset to the back pattern side for notch
        giBBodySide = 0
        'change to layer 2, color gold
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        'change the back to Main (back) Field
        Call GetChest(FChest, BChest)
        ' giBBodySide has just been reset to the back side and the hem lengths fetched again;
        ' chest, waist and hip follow.
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        ' The back neckline is drawn before layer 2 is chosen.
        Call DrawNecklineBack(BackFinLength, modEnumerations.MarkingLayers.cLayerUBack, colUBack)
        Call GetLayer(iLayerNum, colLayerColor, 2)
        'draw back shoulder and armscye

        Depth = udtMeas.Cf / 3 * 2

        'locate the armdroppoint
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The underarm height comes from the global gdpFArmDepth rather than the module FArmDepth
        ' set by the front.
        BArmDepth.Y = gdpFArmDepth.Y

        'draw back waistline
        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = 0

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        'locate to the FSoulderlength
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        ' The shoulder has just been set to the front shoulder length, so the shoulder seams
        ' match.
        Call AddLineBP(BNeckPt, ShoulderPt)

        Call CalcBackArmhole(ShoulderPt, BArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        ' DrawBackArmhole uses the points CalcBackArmhole has just filled.
        Call DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UArmMid, ArmscyeTop, LArmMid)

        'draw the sidepart of the back
        BSideWaist.X = BArmDepth.X
        ' The side waist moves up to the underarm, so the back skirt starts there, as on the
        ' front.
        BSideWaist.Y = BArmDepth.Y
        Call DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2

        'ENTER IN THE PIECE NAME
        gsPieceName = "Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws a cropped jeans jacket front split into three pieces: a front on layer 1, a panel on
    ''' layer 7 between two seam lines, and a side front on layer 5 reaching the armhole and side
    ''' seam. JeansJacketBack reads ArmscyeTop, gdFShLth and gdFSideseamLength as left here.
    ''' </summary>
    Friend Sub JeansJacketFront()

        Dim FrontNeckPt As Point2d
        Dim YokePt As Point2d
        Dim FrontHemPt As Point2d

        Try

            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetHip(FHip, BHip)
            Call GetExtensions(FExtension, BExtension)

            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            ' The length below the waist is capped at 4: FinLength 6 gives -4, FinLength 3 gives
            ' -3.
            If udtSetting.FinLength > 4 Then
                FrontFinLength = -4
            Else
                FrontFinLength = -udtSetting.FinLength
            End If

            ' HemAllowance is set to the seam allowance.
            HemAllowance = udtSetting.SeamAll
            Depth = (udtMeas.Cf / 3) * 2
            ' Cb/2 - 0.625, as in the other jackets.
            Depth = Depth - (Depth + 1 - udtMeas.Cb / 2 - 0.375)

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' The underarm is placed Armdrop along the chest-to-hip line, then raised 1/2.
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 1 / 2
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = FrontFinLength
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'change shoulder point for shoulderlength
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            ' As in the box jacket, a set shoulder length raises the shoulder end 1/4 and extends
            ' it by ShoulderLength.
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 1 / 4 - udtSetting.FChestWidth
            ' The armhole top sits halfway between shoulder and underarm, with the chest width and
            ' level adjustments.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 1 / 4
            ' The yoke seam is set at the armhole top level; the back reads this ArmscyeTop for
            ' its own yoke level.
            YokeDepth = ArmscyeTop.Y

            ' ArmscyeYokeFront draws the yoke from the shoulder and armhole points down to that
            ' level.
            Call ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UArmMid, LArmMid, FArmDepth, BustAdj, YokeDepth)

            FrontNeckPt.X = 0
            FrontNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
            FrontHemPt.X = 0
            ' The front hem at centre front is dropped by CfExtension.
            FrontHemPt.Y = FrontFinLength - udtSetting.CfExtension
            YokePt.X = 0
            YokePt.Y = YokeDepth
            'get the total yoke
            LegLength = LINELENGTH(FrontNeckPt, ArmscyeTop)
            ' The two seam lines sit half the neck-to-armhole distance from centre front, 1.5
            ' either side at the yoke and 3/4 either side at the hem. A distance of 8 gives X -2.5
            ' and -5.5 at the yoke and -3.25 and -4.75 at the hem.
            ShoulderLeft.X = -(LegLength / 2 + 1.5)
            ShoulderLeft.Y = YokePt.Y

            ShoulderRight.X = -(LegLength / 2 - 1.5)
            ShoulderRight.Y = YokePt.Y

            WaistRightDart.X = -(LegLength / 2 - 3 / 4)
            WaistRightDart.Y = FrontHemPt.Y

            WaistLeftDart.X = -(LegLength / 2 + 3 / 4)
            WaistLeftDart.Y = FrontHemPt.Y

            ' The front waist length runs from the dropped centre-front hem to the side.
            gdFWaistLength = LINELENGTH(FrontHemPt, FSideWaist)
            Call DrawAlternateCenterFront(YokePt, FrontFinLength, FExtension, modEnumerations.MarkingLayers.cLayerUFront, colUFront)
            ' Center Front
            Call GetLayer(iLayerNum, colLayerColor, 1)
            ' Layer 1 gets the front from centre front to the first seam line, yoke to hem.
            Call AddLineBP(YokePt, ShoulderRight)
            Call AddLineBP(ShoulderRight, WaistRightDart)
            Call AddLineBP(FrontHemPt, WaistRightDart)

            'draw side yoke
            Call GetLayer(iLayerNum, colLayerColor, 7)
            ' Layer 7 gets the panel between the two seam lines.
            Call AddLineBP(ShoulderRight, ShoulderLeft)
            Call AddLineBP(ShoulderRight, WaistRightDart)
            Call AddLineBP(ShoulderLeft, WaistLeftDart)
            Call AddLineBP(WaistRightDart, WaistLeftDart)

            ' The panel grainline is 1 inch inside its outer seam, from underarm level to 3 above
            ' the hem.
            dpP0.X = ShoulderLeft.X + 1
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 3
            Call DrawGrainline(dpP0, dpP1)
            Call GetLayer(iLayerNum, colLayerColor, 5)

            ' Layer 5 gets the side front: from the outer seam to the armhole top, the lower
            ' armhole and the side seam.
            Call AddLineBP(ShoulderLeft, ArmscyeTop)
            Call AddLineBP(ShoulderLeft, WaistLeftDart)
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 1 / 4
            ' The lower armhole is drawn again here with its control 1/4 below the top, so it
            ' belongs to the side front layer.
            Call AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            Call FilledRectangleMarking(ArmscyeTop)
            ' The side-seam length is measured again on this piece, for the back to match.
            gdFSideseamLength = LINELENGTH(FSideWaist, FArmDepth)
            Call AddLineBP(FSideWaist, FArmDepth)
            Call AddLineBP(WaistLeftDart, FSideWaist)

            'add in the grainline
            dpP0.X = FArmDepth.X + 3
            ' The side front grainline is 3 inside the underarm X.
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FrontFinLength + 3
            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = ShoulderRight.X + 1 / 2
            dpP0.Y = ShoulderRight.Y - 2
            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            dpP0.X = ShoulderLeft.X + 1 / 2
            dpP0.Y = ShoulderRight.Y - 2
            'ENTER IN THE PIECE NAME
            gsPieceName = "Center Front"
            Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUSFront)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = ShoulderRight.Y - 2
            'ENTER IN THE PIECE NAME
            gsPieceName = "Side Front"
            Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUSSFront)

            ' Each of the three layers gets its own seam allowance.
            If udtSetting.SeamAll > 0 Then Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(modEnumerations.MarkingLayers.cLayerUSFront, colUSFront, True)
            If udtSetting.SeamAll > 0 Then Call AddSeams(modEnumerations.MarkingLayers.cLayerUSSFront, colUSSFront, True)

            ' The panel moves by the front offset, and the side front 3 further left, so the
            ' pieces do not overlap.
            Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUSFront, dpP0)
            dpP0.X = dpP0.X - 3
            dpP0.Y = 0
            Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUSSFront, dpP0)

            Call JeansJacketBack()

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the jeans jacket back as a centre back piece and a side back piece below a yoke, then
    ''' calls JeansJacketWaistband. The yoke level comes from the front's ArmscyeTop, read before
    ''' CalcBackArmhole overwrites it.
    ''' </summary>
    Friend Sub JeansJacketBack()

        Dim BackYokeLeftPt, BackYokePt, BackYokeCfPt As Point2d

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)


        ' The same 4-inch cap on the length below the waist as the front.
        If udtSetting.FinLength > 4 Then
            BackFinLength = -4
        Else
            BackFinLength = -udtSetting.FinLength
        End If

        HemAllowance = udtSetting.SeamAll

        Depth = udtMeas.Cb / 2
        'get the armdepth
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The back underarm starts at half of Cb less Armdrop.
        BArmDepth.Y = Depth - udtSetting.Armdrop

        'draw back waistline
        BSideWaist.X = BArmDepth.X
        ' The side waist is placed at the hem level under the underarm.
        BSideWaist.Y = BackFinLength

        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ' The back shoulder is about to be matched to the front shoulder length along its own
        ' direction.
        ShoulderPt.Y = gdpBShldPt.Y

        'locate to the FSoulderlength where the backneckpoint lines up
        'with the ffrontShoulderlength so the seams allways line up
        Call Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        ' ArmscyeTop still holds the front armhole top here. Taking it now keeps the back yoke
        ' seam level with the front before CalcBackArmhole replaces it.
        YokeDepth = ArmscyeTop.Y

        ' Draw back neckline at f - side at b
        BackYokeCfPt.X = -gdBodyWidth
        BackYokeCfPt.Y = YokeDepth

        'get the arm depth
        Call CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        'draw the the top half of the yoke line
        Call CalcBackArmhole(ShoulderPt, BArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        Call GetExtensions(FExtension, BExtension)
        ' CalcBackArmDepth has matched the back side seam to the front and CalcBackArmhole has
        ' filled the back armhole points. ArmscyeYokeBack then draws the yoke down to the front's
        ' level.
        Call ArmscyeYokeBack(BNeckPt, ShoulderPt, UArmMid, ArmscyeTop, BArmDepth, YokeDepth)

        BackYokeLeftPt.X = -gdBodyWidth
        BackYokeLeftPt.Y = YokeDepth

        BackYokePt.X = -gdBodyWidth
        BackYokePt.Y = BackFinLength

        'locate the side back panel points
        LegLength = LINELENGTH(BackYokeLeftPt, ArmscyeTop)
        ' The side back seam starts a third of the centre-back-to-armhole distance in from the
        ' armhole top. The waist seam sits half that distance from centre back: a distance of 9
        ' gives 3 and 4.5.
        ShoulderLeft.X = ArmscyeTop.X - LegLength / 3
        ShoulderLeft.Y = YokeDepth

        WaistLeftDart.X = BackYokePt.X + LegLength / 2
        WaistLeftDart.Y = BackYokePt.Y

        WaistRightDart.X = WaistLeftDart.X
        WaistRightDart.Y = BackYokePt.Y

        ' The underarm Y goes back to Depth - Armdrop; the lower armhole arc and side seam below
        ' use this level.
        BArmDepth.Y = Depth - udtSetting.Armdrop
        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = BackFinLength
        ' The back waist length runs from centre back to the side at hem level.
        gdBWaistLength = LINELENGTH(BackYokePt, BSideWaist)

        Call GetLayer(iLayerNum, colLayerColor, 2)
        ' Layer 2 gets the centre back: the alternate centre back, the yoke edge to the seam start
        ' and the seam to the hem.
        Call DrawAlternateCenterBack(BackYokeCfPt, BackFinLength, BExtension, modEnumerations.MarkingLayers.cLayerUBack, colUBack)
        Call AddLineBP(BackYokeLeftPt, ShoulderLeft)
        Call AddLineBP(ShoulderLeft, WaistLeftDart)
        Call AddLineBP(BackYokePt, WaistLeftDart)

        ' Layer 8 gets the side back: seam start to armhole top, the seam down to the hem, the
        ' lower armhole and the side seam.
        Call GetLayer(iLayerNum, colLayerColor, 8)
        Call AddLineBP(ShoulderLeft, ArmscyeTop)
        Call AddLineBP(ShoulderLeft, WaistRightDart)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 1 / 4

        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        ' The circle marks the armhole top for matching the sleeve.
        Call FilledCircleMarking(ArmscyeTop)

        Call AddLineBP(BArmDepth, BSideWaist)
        Call AddLineBP(WaistRightDart, BSideWaist)

        'add in the grainline
        dpP0.X = BArmDepth.X - 3
        ' The side back grainline is 3 inside the underarm X, from underarm level to 3 above the
        ' hem.
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = BackFinLength + 3
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = ShoulderLeft.Y - 2
        'ENTER IN THE PIECE NAME
        gsPieceName = "Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

        dpP0.X = ShoulderLeft.X + 1 / 2
        dpP0.Y = ShoulderLeft.Y - 2
        gsPieceName = "Side Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUSBack)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(modEnumerations.MarkingLayers.cLayerUSBack, colUSBack, True)
        End If

        ' The side back moves by the back offset and the centre back 3 further left. Both offsets
        ' are kept for other code.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUSBack, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)
        gdBackXOffset = dpP0.X

        ' The waistband width is set to 1.5 in udtSetting before the waistband is drawn.
        udtSetting.WaistbandWidth = 1.5

        Call JeansJacketWaistband()
    End Sub

    ''' <summary>
    ''' Draws a blazer front that carries part of the back underarm. A back armhole curve and
    ''' side-back seam are built from the back shoulder settings, and the front's lower armhole gets
    ''' a marked dart shape. BlazerBack then uses gdFHemline from here to size the rest of the back.
    ''' </summary>
    Friend Sub BlazerFront()

        Dim dist As Double
        Dim TorsoDartLeg_1 As Point2d
        Dim FrontChestFrontExt As Double
        Dim TopStBot, TopStMid, P7 As Point2d

        Try

            ' All four hem lengths are fetched for this piece.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            ' Division binds first: Cf - Cb/3 - 1. Cf 15 and Cb 16 give about 8.67.
            Depth = udtMeas.Cf - udtMeas.Cb / 3 - 1

            'locate armdepths
            FArmDepth.X = -FChest
            ' The front and back underarms share the same level, Depth less Armdrop.
            FArmDepth.Y = Depth - udtSetting.Armdrop
            TorsoDartLeg_1.X = -udtSetting.FTorsoDartPosition
            TorsoDartLeg_1.Y = FrontFinLength
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - udtSetting.Armdrop

            'locate the jacket front pocket
            P7.X = BArmDepth.X - BChest / 3
            P7.Y = 0

            FrontChestFrontExt = 1 / 2


            Call DrawNecklineFront(0, FrontFinLength, BustAdj, modEnumerations.MarkingLayers.cLayerUFront, colUFront)
            Call GetLayer(iLayerNum, colLayerColor, 1)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            'change shoulder point for shoulderlength
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 1 / 4
            ' As in the box jacket, a set shoulder length raises the shoulder end 1/4 and extends
            ' it by ShoulderLength.
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' CalcFrontArmhole fills the armhole points that DrawFrontArmhole uses below.
            Call CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'get the Bshoulder plus BChestWidth such that the FChest width will match the Backshoulder width
            'get the points of the FChestWidth, tricep width and bicep width

            TopStBot.X = gdpBShldPt.X - 0.125 + udtSetting.BChestWidth
            ' The back armhole reference points come from the back shoulder global, shifted by the
            ' back chest width and level and lowered by Armdrop. TopStMid sits halfway down from
            ' the back shoulder to the back underarm.
            TopStBot.Y = gdpBShldPt.Y - 0.75 + udtSetting.BChestLevel - udtSetting.Armdrop
            TopStMid.X = TopStBot.X - 1 / 4 + udtSetting.BChestWidth
            TopStMid.Y = gdpBShldPt.Y - (gdpBShldPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel - udtSetting.Armdrop

            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UArmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            ' When the back underarm lies to the centre-front side of the front underarm (larger
            ' X), the distance between them is recorded. For example, -8 against -10 gives 2.
            If BArmDepth.X > FArmDepth.X Then dist = Math.Abs(BArmDepth.X - FArmDepth.X) Else dist = 0

            ' Shifting TopStMid and the back underarm by that distance moves the back underarm
            ' onto the front underarm X.
            TopStMid.X = TopStMid.X - dist

            BArmDepth.X = BArmDepth.X - dist
            dpP1.X = TopStMid.X
            dpP1.Y = TopStMid.Y - 1 / 4
            dpP2.X = TopStMid.X + FrontChestFrontExt
            dpP2.Y = 0
            ' The back armhole curves from TopStMid down to waist level, half an inch further from
            ' the side, its control 1/4 below TopStMid. A rectangle marks the waist point.
            Call AddArcBP(TopStMid, dpP1, dpP2)
            Call FilledRectangleMarking(dpP2)

            dpP0.X = TopStMid.X + FrontChestFrontExt
            dpP0.Y = 0
            dpP1.X = TopStMid.X - 1 / 2
            dpP1.Y = FrontFinLength
            ' The side-back seam runs from that waist point to the hem, half an inch past
            ' TopStMid.
            Call AddLineBP(dpP0, dpP1)
            dpP1.X = TopStMid.X
            dpP1.Y = TopStMid.Y - 1 / 4
            ' The back underarm curve runs from TopStMid to the shifted back underarm. It is
            ' measured into gdBArmBot and added to gdBArmTop.
            Call AddArcBP(TopStMid, dpP1, BArmDepth)
            gdBArmBot = LENGTHOFARC(TopStMid, dpP1, BArmDepth)
            gdBArmLength = gdBArmTop + gdBArmBot
            Call FilledCircleMarking(TopStMid)

            'locate top of underarm
            ' draw bottom half of armscye
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 1 / 4
            ' P2 is 1 inch along the front lower armhole from the underarm. P0 is 67% of the way
            ' from P2 to the hem below the armhole top, and P1 is half the full distance from P2
            ' along that line; a 15-inch distance puts P0 at 10.05 and P1 at 7.5.
            Call LocatePtArc(FArmDepth, LArmMid, ArmscyeTop, 1, P2)
            dpP1.X = ArmscyeTop.X
            dpP1.Y = FrontFinLength
            LegLength = LINELENGTH(P2, dpP1)
            Call Locate(P2, dpP1, LegLength * 0.67, P0)
            Call Locate(P2, P0, LegLength / 2, P1)
            dpP0.X = P1.X - 1 / 4
            dpP0.Y = P1.Y
            ' Two arc markings from P2 to P0 pass 1/4 either side of P1, outlining a dart half an
            ' inch wide at P1.
            Call DrawArcMarkings(P2, dpP0, P0)
            dpP0.X = P1.X + 1 / 4
            dpP0.Y = P1.Y
            Call DrawArcMarkings(P2, dpP0, P0)

            'drapedfront
            Select Case udtStyle.HemShape
                Case DoubleFlare
                    ' With a double flare hem, the curved or straight hem stops 3 from centre
                    ' front, and 3 is added to gdFHemline to count the part not drawn.
                    If udtSetting.CfExtension <> 0.0 Or udtSetting.TummyAdj > 0 Then
                        dpP0.X = -3
                        dpP0.Y = FrontFinLength - udtSetting.CfExtension
                        dpP1.X = -3 - 1 / 4
                        dpP1.Y = FrontFinLength - udtSetting.CfExtension
                        dpP2.X = TopStMid.X - 1 / 2
                        dpP2.Y = FrontFinLength
                        Call AddArcBP(dpP0, dpP1, dpP2)
                        gdFHemline = LENGTHOFARC(dpP0, dpP1, dpP2) + 3
                    Else
                        dpP0.X = TopStMid.X - 1 / 2
                        dpP0.Y = FrontFinLength
                        dpP1.X = -3
                        dpP1.Y = FrontFinLength
                        Call AddLineBP(dpP0, dpP1)
                        gdFHemline = LINELENGTH(dpP0, dpP1) + 3
                    End If

                    If udtSetting.SeamAll > 0 Then
                        Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)
                    End If

                Case Else

                    ' Plus-size front: the centre-front hem drops by CfExtension and curves to the
                    ' side-back seam, its control 1/4 from centre front.
                    If udtSetting.CfExtension <> 0.0 Or udtSetting.TummyAdj > 0 Then
                        dpP0.X = 0
                        dpP0.Y = FrontFinLength - udtSetting.CfExtension
                        dpP1.X = -1 / 4
                        dpP1.Y = FrontFinLength - udtSetting.CfExtension
                        dpP2.X = TopStMid.X - 1 / 2
                        dpP2.Y = FrontFinLength
                        Call AddArcBP(dpP0, dpP1, dpP2)
                        gdFHemline = LENGTHOFARC(dpP0, dpP1, dpP2)
                    Else
                        dpP0.X = TopStMid.X - 1 / 2
                        dpP0.Y = FrontFinLength
                        dpP1.X = 0
                        dpP1.Y = FrontFinLength - udtSetting.CfExtension
                        Call DrawHemline(dpP0, dpP1)
                        gdFHemline = LINELENGTH(dpP0, dpP1)
                    End If

                    If udtSetting.SeamAll > 0 Then
                        ' The hem allowance guides are drawn only when there is no centre-front
                        ' extension or tummy adjustment. The curved hem gets only the AddSeams
                        ' outline.
                        If udtSetting.CfExtension <> 0.0 Or udtSetting.TummyAdj > 0 Then
                        Else
                            ' The guides sit HemWidth below the hem, from the side-back seam
                            ' pushed out by SeamAll to centre front.
                            dpP0.X = TopStMid.X - 1 / 2 - udtSetting.SeamAll
                            dpP0.Y = FrontFinLength - udtSetting.HemWidth
                            dpP1.X = 0
                            dpP1.Y = FrontFinLength - udtSetting.HemWidth
                            Call DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = TopStMid.X - 1 / 2 - udtSetting.SeamAll
                            dpP0.Y = FrontFinLength
                            dpP1.X = TopStMid.X - 1 / 2 - udtSetting.SeamAll
                            dpP1.Y = FrontFinLength - udtSetting.HemWidth
                            Call DrawHemlineSeam(dpP0, dpP1)

                        End If

                        Call AddSeams(modEnumerations.MarkingLayers.cLayerUFront, colUFront, True)
                    End If

            End Select

            dpP0.X = ArmscyeTop.X + 3
            dpP0.Y = ArmscyeTop.Y

            'ENTER IN THE PIECE NAME
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, modEnumerations.MarkingLayers.cLayerUFront)

            ' BlazerBack reads the gdFHemline value set above.
            Call BlazerBack()

        Catch ex As Exception
            Dim NameOfException As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(NameOfException, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Draws the blazer back. Its width at the side-back seam is what remains of the front and back
    ''' chest quarters after the front hemline length, so it matches the part of the back already
    ''' drawn on the front. It draws only the upper back armhole and a back hem.
    ''' </summary>
    Friend Sub BlazerBack()

        Dim TopChestWidth As Double
        Dim LBottomStBot As Point2d
        Dim dist1 As Double

        'set colors and layers
        Call GetLayer(iLayerNum, colLayerColor, 2)
        'change the back to Main (back) Field
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        ' The remaining back width: FChest 10 and BChest 9.5 with a front hemline of 14 give 5.5
        ' from centre back.
        TopChestWidth = FChest + BChest - gdFHemline

        Depth = udtMeas.Cf - udtMeas.Cb / 3 - 1
        'locate the armdroppoint

        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The back underarm uses the same Depth less Armdrop level as the front.
        BArmDepth.Y = Depth - udtSetting.Armdrop
        LBottomStBot.X = -(gdBodyWidth - TopChestWidth)
        ' The side-back seam point sits at the remaining width from centre back, at waist level.
        LBottomStBot.Y = 0

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The back neckline and shoulder are drawn from the shared back points copied above.
        Call DrawNecklineBack(BackFinLength, modEnumerations.MarkingLayers.cLayerUBack, colUBack)
        Call DrawBackShoulderLine(NeckPt, ShoulderPt)

        Call CalcBackArmhole(ShoulderPt, BArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        ' Only the upper back armhole is drawn here; the lower part is on the front piece.
        Call DrawUpperBackArmhole(ShoulderPt, UArmMid, ArmscyeTop)

        'locate top of underarm
        dpP1.X = ArmscyeTop.X
        ' The curve control sits 1/4 below the armhole top.
        dpP1.Y = ArmscyeTop.Y - 1 / 4

        'draw bottom half of armscye
        dpP2.X = LBottomStBot.X - dist1
        dpP2.Y = 0
        ' The back armhole curves down to the side-back seam point at waist level.
        Call AddArcBP(ArmscyeTop, dpP1, dpP2)

        'draw dart
        dpP0.X = LBottomStBot.X - dist1
        dpP0.Y = 0
        dpP1.X = LBottomStBot.X
        dpP1.Y = BackFinLength
        ' The side-back seam runs straight from the waist point to the hem, and a rectangle marks
        ' its top to match the front's rectangle.
        Call AddLineBP(dpP0, dpP1)
        Call FilledRectangleMarking(dpP0)

        'draw back Hemline
        dpP0.X = LBottomStBot.X
        dpP0.Y = BackFinLength
        dpP1.X = -gdBodyWidth
        dpP1.Y = BackFinLength
        ' The back hem runs from the side-back seam to centre back.
        Call DrawHemline(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth

        'ENTER IN THE PIECE NAME
        gsPieceName = "Back"
        Call DrawText(dpP0, modEnumerations.MarkingLayers.cLayerUBack)

        ' Back waist darts are drawn only when the style has any.
        If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()

        If udtSetting.SeamAll > 0 Then

            ' The hem allowance guide sits HemAllowance below the hem, from centre back to the
            ' side-back seam pushed out by SeamAll. HemAllowance is not set in this routine; it
            ' holds the value already stored in the module.
            dpP0.X = LBottomStBot.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength - HemAllowance
            dpP1.X = -gdBodyWidth
            dpP1.Y = BackFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = LBottomStBot.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength

            'complete the drawing of the dart line, if any
            dpP1.X = LBottomStBot.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)


            Call AddSeams(modEnumerations.MarkingLayers.cLayerUBack, colUBack, True)
        End If

        'call kick pleat if any
        If udtStyle.BKickPleat = True Then
            ' The kick pleat is drawn at the back hem level.
            Call DrawBackKickPleat(BackFinLength)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(modEnumerations.MarkingLayers.cLayerUBack, dpP0)
        ' The back offset is kept for other code that needs it.
        gdBackXOffset = dpP0.X

    End Sub


End Module
