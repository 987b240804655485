''' <summary>
''' Computes outline points for several garment pattern pieces (body fronts, backs, sleeves and
''' facings) from the measurement, setting and style records, and passes them to shared helpers that
''' add lines, arcs, markings, seams and labels on numbered layers. Front routines measure from the
''' centre front at X = 0, with the side at negative X. Back routines measure from the centre back
''' at X = -gdBodyWidth. All points live in module-level fields and globals, so a front routine has
''' to run before its back or facing for values such as gdFSideseamLength, gdFShLth and gdpFArmDepth
''' to be current. Asymmetric and one-shoulder pieces draw one half, then mirror its points through
''' two private helpers and draw the other half after switching the body-side flag.
''' </summary>
Module modEthnicDresses
''' <summary>
''' Shared working points for every routine; they keep their values between calls, so a routine that
''' reads a point it never assigns gets whatever an earlier routine left there.
''' </summary>
Dim BLDartPoint, FLDartPoint, BUDartPoint, BArmDepth, CfNeckPt, CfHem, CbHem, FSideHem, BSideHem, FCenterHem, BCenterHem As Point2d
Dim SleeveTopPt, FShldArmPt, SleevePt, CbNeckPt As Point2d
Dim FMidNeck, FMidChest, FMidArm, FLowerArm, FArmDepth As Point2d
Dim BMidNeck, BMidChest, BMidArm, BLowerArm As Point2d
Dim DartPt, ArmscyeTop, ArmscyeBottom, ShoulderLeft, ShoulderRight, NeckPt, ShoulderPt, LArmMid, UarmMid As Point2d
Dim BSideWaist, SideDartCenter, SideDartPt, WaistDartPt, WaistDartCenter, SideTop, SideBottom, WaistLeftDart, WaistRightDart As Point2d
Dim TopWristPt, BottomWristPt, BTopWristPt, BBottomWristPt, MidSideseam, MidSidePt As Point2d
Dim BHip, BChest As Double
Dim MidChest, ShldNeck, BShldArm, FNeckSeam, BNeckSeam, FNeckSeam2, BNeckSeam2 As Point2d
''' <summary>
''' Hem lengths that GetSkirtFinLength fills at the start of most routines; FrontFinLength becomes
''' the Y of the front hem points placed directly, BackFinLength the Y of the back ones.
''' </summary>
Dim FrontFinLength As Double
Dim BackFinLength As Double
Dim SideFrontFinLength As Double
Dim SideBackFinLength As Double
''' <summary>
''' Scratch points reused as label anchors, arc middle points and SeparatePieces offsets; each use
''' assigns them before reading them.
''' </summary>
Dim dpP0, dpP1, dpP2 As Point2d
Dim dAngle As Double
Dim dpFirst, dpSecond As Point2d

    Dim MidUnderarm, MidShlth As Point2d
    Dim FChest, Depth As Double
    Dim FHip As Double
    Dim FSideWaist As Point2d
    Dim P0, P1, P2, P3, P4, P5, P6, P7, P8, Int1 As Point2d
    Dim LegLength As Double
    Dim FUDartPoint As Point2d

    Dim colLayerColor As Color
    ''' <summary>
    ''' Starts at -1 and is passed with colLayerColor to GetLayer and to the sheath skirt helpers.
    ''' </summary>
    Dim iLayerNum As Integer = -1

    Dim FWaist, BWaist As Double

    ''' <summary>
    ''' Mirrored copies of the left-side points, filled by CalculateFrontRightSidePoints or
    ''' CalculateBackLeftSidePoints before the second half of an asymmetric or one-shoulder piece is
    ''' drawn.
    ''' </summary>
    Dim RNeckPt As Point2d
    Dim RShoulderPt As Point2d
    Dim RArmscyeTop As Point2d
    Dim RArmscyeBottom As Point2d
    Dim RShoulderLeft As Point2d
    Dim RShoulderRight As Point2d
    Dim RFSideWaist As Point2d
    Dim RFArmDepth As Point2d
    Dim RBSideWaist As Point2d
    Dim RBArmDepth As Point2d
    Dim RFUDartPoint As Point2d
    Dim RUarmMid As Point2d
    Dim RLArmMid As Point2d
    Dim RFSideHip As Point2d
    Dim RFMidHip As Point2d
    Dim RFSideHem As Point2d
    Dim RFCenterHem As Point2d
    Dim RBSideHip As Point2d
    Dim RBMidHip As Point2d
    Dim RBSideHem As Point2d
    Dim RBCenterHem As Point2d
    Dim RMidSidePt, RTopWristPt, RBottomWristPt As Point2d
    ''' <summary>
    ''' Intermediate used only to lower Depth in the front routines.
    ''' </summary>
    Dim CbWaist As Double
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d


    Friend Sub AnarkaliFront()

    End Sub

    Friend Sub KurtiFront()

    End Sub
    Friend Sub KurtiBack()
    
    End Sub

    ''' <summary>
    ''' Drafts a front whose side runs from the arm depth to the hem, either straight or flared,
    ''' with a horizontal line from the neck to a point 2 past the side hem that drops to the hem;
    ''' it also stores gdFSideseamLength for Kaftan1Back.
    ''' </summary>
    Friend Sub Kaftan1Front()
        Try

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            ' Depth is two thirds of Cf, then lowered by CbWaist - 0.375. Example: Cf 15 and Cb 16
            ' give Depth 10, CbWaist 11 - 8 = 3, and a final Depth of 10 - 2.625 = 7.375.
            Depth = (udtMeas.Cf / 3) * 2
            CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
            Depth = Depth - (CbWaist - 0.375)

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            ' The arm depth is located on the line from (-FChest, Depth) to (-FHip,
            ' FrontFinLength) with Armdrop as the distance, then shifted +0.5 in Y.
            LOCATE(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5

            ' The side waist sits 0.75 nearer the centre than the hip width at Y = 0; for example,
            ' FHip 10 gives X -9.25.
            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0

            ' Without flaring, the side hem keeps the side hip's X.
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = FSideHip.X
            FSideHem.Y = FrontFinLength

            ' Kaftan1Back passes this global to CalcBackArmDepth, so this front must be drafted
            ' first for the back to use this piece's value.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' For HemlineSweep 2, dAngle comes from INCHtoRAD on the waist-to-hem leg with
            ' HemFlare, and LinePt places the hem at the unchanged leg length rotated by -dAngle.
            Select Case udtStyle.HemlineSweep
                Case 2
                    dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
                    LegLength = LINELENGTH(FSideWaist, FSideHem)
                    LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
            End Select

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ' The shoulder line stays at the neck's height and reaches 2 past the side hem; a side
            ' hem at -10 gives -12 for both the shoulder and the centre-hem X.
            ShoulderPt.X = FSideHem.X - 2
            ShoulderPt.Y = NeckPt.Y
            FCenterHem.X = ShoulderPt.X
            FCenterHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength
            DrawNecklineFront(0, FrontFinLength, (0), 100, colUFront)

            GetLayer(iLayerNum, colLayerColor, 1)
            DrawMarkings(FArmDepth, FSideWaist)

            ' The flared case re-locates FSideHem along its own leg at FinLength before marking.
            ' Otherwise a short arc is marked from the waist, through a point 0.25 higher in Y
            ' than the hip, to the hip, followed by a straight hip-to-hem line.
            Select Case udtStyle.HemlineSweep
                Case 2      'Do Flaring
                    LOCATE(FSideWaist, FSideHem, udtSetting.FinLength, FSideHem)
                    DrawMarkings(FSideWaist, FSideHem)
                Case Else
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y + 0.25
                    DrawArcMarkings(FSideWaist, dpP0, FSideHip)
                    DrawMarkings(FSideHip, FSideHem)
            End Select

            ' The outline runs neck to shoulder, shoulder down to the hem, and hem back to the
            ' centre front.
            AddLineBP(NeckPt, ShoulderPt)
            AddLineBP(ShoulderPt, FCenterHem)
            AddLineBP(CfHem, FCenterHem)

            ' Seam allowance is added only when SeamAll is positive; zero or a negative value
            ' skips it.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            dpP0.X = (FArmDepth.X) + 2
            dpP0.Y = (FArmDepth.Y)

            ' gsPieceName is a global rather than an argument, so it is assigned immediately
            ' before each label call.
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            ' Reports the running method's name, taken by reflection, together with the exception.
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of Kaftan1Front, measured from the centre back; it expects
    ''' gdFSideseamLength to already hold the front's value.
    ''' </summary>
    Friend Sub Kaftan1Back()
        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        modDartCalculations.GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = (udtMeas.Cf / 3) * 2

        ' BArmDepth sits BChest in from the centre back; a body width of 20 and BChest 9 give X
        ' -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' As on the front, the side waist is 0.75 nearer the centre back than the hip.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        BSideHem.X = BSideHip.X
        BSideHem.Y = BackFinLength

        ' BArmDepth is handed to CalcBackArmDepth together with the front side-seam length only
        ' after its initial position is set.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        Select Case udtStyle.HemlineSweep
            Case 2
                ' The back rotates by +dAngle where the front uses -dAngle, because the back side
                ' lies at greater X than its centre line while the front side lies at smaller X.
                dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
                LegLength = LINELENGTH(BSideWaist, BSideHem)
                LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
        End Select

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ' As on the front, the shoulder runs 2 past the side hem, but here in +X, away from the
        ' centre back.
        ShoulderPt.X = BSideHem.X + 2
        ShoulderPt.Y = NeckPt.Y
        BCenterHem.X = ShoulderPt.X
        BCenterHem.Y = BackFinLength

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        DrawNecklineBack(BackFinLength, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)
        DrawMarkings(BArmDepth, BSideWaist)

        Select Case udtStyle.HemlineSweep
            Case 2      'Do Flaring
                LOCATE(BSideWaist, BSideHem, (udtSetting.FinLength), BSideHem)
                DrawMarkings(BSideWaist, BSideHem)
            Case Else
                dpP0.X = BSideHip.X
                dpP0.Y = BSideHip.Y + 0.25
                DrawArcMarkings(BSideWaist, dpP0, BSideHip)
                DrawMarkings(BSideHip, BSideHem)
        End Select

        AddLineBP(NeckPt, ShoulderPt)
        AddLineBP(ShoulderPt, BCenterHem)
        AddLineBP(CbHem, BCenterHem)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' The label is placed 3 in from the centre back, at arm-depth height.
        dpP0.X = (-gdBodyWidth + 3)
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' GetSeparatePiecesBackOffset fills dpP0 with the offset used to move layer 104.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts a front with a cut-on sleeve. The body is drawn on layer 100, and the sleeve on layer
    ''' 7 runs from the shoulder out to the wrist, then curves back to the side hem.
    ''' </summary>
    Friend Sub Kaftan2Front()
        Try
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            FSideHem.X = -FHip
            FSideHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            DrawNecklineFront(0, FrontFinLength, (0), 100, colUFront)
            GetLayer(iLayerNum, colLayerColor, 1)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            ' The shoulder point from CalcFrontShoulderPt is pushed out to the side hem's X;
            ' LegLength is then the neck-to-shoulder length.
            ShoulderPt.X = FSideHem.X
            LegLength = LINELENGTH(NeckPt, ShoulderPt)

            ' TopWristPt lies on the horizontal through ShoulderPt, away from the centre front, at
            ' SleeveLength plus that shoulder length, e.g. 20 + 6 = 26.
            dpP0.X = ShoulderPt.X - 2
            dpP0.Y = ShoulderPt.Y
            LOCATE(ShoulderPt, dpP0, udtSetting.SleeveLength + LegLength, TopWristPt)

            BottomWristPt.X = TopWristPt.X
            ' The wrist edge is half the sleeve hem circumference; SleeveHemCir 14 lowers Y by 7.
            BottomWristPt.Y = TopWristPt.Y - udtSetting.SleeveHemCir / 2

            AddLineBP(NeckPt, ShoulderPt)
            AddLineBP(ShoulderPt, FSideHem)
            AddLineBP(CfHem, FSideHem)

            ' Layer 7 gets its own copy of the shoulder-to-side-hem line, so the sleeve piece is
            ' closed along that edge too.
            GetLayer(iLayerNum, colLayerColor, 7)
            AddLineBP(ShoulderPt, FSideHem)
            AddLineBP(ShoulderPt, TopWristPt)
            AddLineBP(TopWristPt, BottomWristPt)

            ' The underarm is an arc from the wrist bottom, through a point 0.25 further in X, to
            ' a point offset (+6, -3) from the wrist; a straight line then runs to the side hem.
            MidSidePt.X = BottomWristPt.X + 6
            MidSidePt.Y = BottomWristPt.Y - 3

            dpP0.X = BottomWristPt.X + 0.25
            dpP0.Y = BottomWristPt.Y

            AddArcBP(BottomWristPt, dpP0, MidSidePt)
            AddLineBP(MidSidePt, FSideHem)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            ' FArmDepth is never assigned in this routine, so the label heights reuse whatever
            ' value an earlier routine left.
            dpP0.X = -4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = ShoulderPt.X - 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front Sleeve"
            DrawText(dpP0, 102)
            dpP0.X = -6
            dpP0.Y = 0

            ' Only the sleeve layer 102 is moved, 6 in -X.
            SeparatePieces(102, dpP0)

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back version of Kaftan2Front, built from the centre back, with the back sleeve on layer 8.
    ''' </summary>
    Friend Sub Kaftan2Back()
        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        modDartCalculations.GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = BackFinLength

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        DrawNecklineBack(BackFinLength, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' CalcBackShoulderPt starts from the global back shoulder point; X is then forced to the
        ' side hem's X, as on the front.
        CalcBackShoulderPt(NeckPt, ShoulderPt)

        ShoulderPt.X = BSideHem.X
        LegLength = LINELENGTH(NeckPt, ShoulderPt)

        dpP0.X = ShoulderPt.X + 2
        dpP0.Y = ShoulderPt.Y
        ' The back sleeve extends in +X, away from the centre back.
        LOCATE(ShoulderPt, dpP0, udtSetting.SleeveLength + LegLength, TopWristPt)

        BottomWristPt.X = TopWristPt.X
        BottomWristPt.Y = TopWristPt.Y - udtSetting.SleeveHemCir / 2

        AddLineBP(NeckPt, ShoulderPt)
        AddLineBP(ShoulderPt, BSideHem)
        AddLineBP(CbHem, BSideHem)

        GetLayer(iLayerNum, colLayerColor, 8)
        AddLineBP(ShoulderPt, BSideHem)
        AddLineBP(ShoulderPt, TopWristPt)
        AddLineBP(TopWristPt, BottomWristPt)

        ' The offsets mirror the front's: (-6, -3), and -0.25 in X for the arc point.
        MidSidePt.X = BottomWristPt.X - 6
        MidSidePt.Y = BottomWristPt.Y - 3

        dpP0.X = BottomWristPt.X - 0.25
        dpP0.Y = BottomWristPt.Y
        AddArcBP(BottomWristPt, dpP0, MidSidePt)

        AddLineBP(MidSidePt, BSideHem)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        ' BArmDepth is never set here, so both label heights reuse its earlier value.
        dpP0.X = (-gdBodyWidth + 3)
        dpP0.Y = BArmDepth.Y

        gsPieceName = "Back"
        DrawText(dpP0, 104)

        dpP0.X = ShoulderPt.X + 2
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back Sleeve"
        DrawText(dpP0, 105)

        ' SleeveLenOption 1 or 2 spaces the pieces by six sleeve lengths and any other value by
        ' four; SleeveLength 10 gives -66 for the back and -60 for the sleeve, or -46 and -40
        ' otherwise.
        Select Case udtStyle.SleeveLenOption
            Case 1, 2
                dpP0.X = -((udtSetting.SleeveLength * 6) + 6)
                dpP0.Y = 0
                SeparatePieces(104, dpP0)
                dpP0.X = -((udtSetting.SleeveLength * 6))
                dpP0.Y = 0
                SeparatePieces(105, dpP0)
            Case Else
                dpP0.X = -((udtSetting.SleeveLength * 4) + 6)
                dpP0.Y = 0
                SeparatePieces(104, dpP0)
                dpP0.X = -((udtSetting.SleeveLength * 4))
                dpP0.Y = 0
                SeparatePieces(105, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the left half of the front with a full armhole, mirrors its points to positive X, and
    ''' then draws the right half as one line from the neck along the shoulder to the wrist, closed
    ''' by a hem arc.
    ''' </summary>
    Friend Sub KaftanAsymmetricalFront()
        Try
            ' giFBodySide is 0 while the left half is drawn and is switched to 1 before the
            ' mirrored neckline, so DrawNecklineFront runs once for each value.
            giFBodySide = 0
            GetLayer(iLayerNum, colLayerColor, 1)

            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            ' Same Depth calculation as Kaftan1Front.
            Depth = (udtMeas.Cf / 3) * 2
            CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
            Depth = Depth - (CbWaist - 0.375)

            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            LOCATE(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5

            DrawNecklineFront(0, FrontFinLength, (0), 100, colUFront)

            ' These calls fill the left-side fields that CalculateFrontRightSidePoints later
            ' mirrors.
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, 0, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)

            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            ' The side hem is read back from gdpFSideHem after the skirt has been drawn.
            FSideHem.X = gdpFSideHem.X
            FSideHem.Y = gdpFSideHem.Y

            ' Mirroring has to follow the drawing calls above, because it copies the points they
            ' produce.
            CalculateFrontRightSidePoints()

            ' The mirrored wrist is located along the mirrored neck-to-shoulder line at
            ' SleeveLength + 6 + gdFShLth, e.g. 20 + 6 + 5 = 31; gdFShLth is not set here and
            ' holds the value from an earlier routine such as KameezFront.
            LOCATE(RNeckPt, RShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, RTopWristPt)

            giFBodySide = 1
            DrawNecklineFront(0, FrontFinLength, (0), 100, colUFront)

            AddLineBP(RNeckPt, RTopWristPt)
            DrawMarkings(RFArmDepth, RFSideWaist)

            ' When flared, the right side hem is re-placed at FinLength from the side waist for
            ' WaistFit 2, or from the arm depth otherwise. Unflared, it is placed at half
            ' FinLength from the side hip, and the waist-to-hip edge is a straight marking for
            ' WaistFit 2 or a short arc otherwise.
            Select Case udtStyle.HemlineSweep
                Case 2
                    Select Case udtStyle.WaistFit
                        Case 2
                            LOCATE(RFSideWaist, RFSideHem, udtSetting.FinLength, RFSideHem)
                        Case Else
                            LOCATE(RFArmDepth, RFSideHem, udtSetting.FinLength, RFSideHem)
                    End Select
                    DrawMarkings(RFSideWaist, RFSideHem)
                Case Else
                    LOCATE(RFSideHip, RFSideHem, udtSetting.FinLength / 2, RFSideHem)
                    Select Case udtStyle.WaistFit
                        Case 2
                            DrawMarkings(RFSideWaist, RFSideHip)
                        Case Else
                            dpP0.X = RFSideHip.X
                            dpP0.Y = RFSideHip.Y + 0.25
                            DrawArcMarkings(RFSideWaist, dpP0, RFSideHip)
                    End Select
                    DrawMarkings(RFSideHip, RFSideHem)
            End Select
            ' A single arc from the left side hem, through CfHem, to the mirrored wrist closes
            ' both halves.
            AddArcBP(FSideHem, CfHem, RTopWristPt)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            dpP0.X = -3
            dpP0.Y = (FArmDepth.Y)
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of KaftanAsymmetricalFront, mirrored about the centre-back line by
    ''' CalculateBackLeftSidePoints.
    ''' </summary>
    Friend Sub KaftanAsymmetricalBack()
        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        modDartCalculations.GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = (udtMeas.Cf / 3) * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        ' Reads gdFSideseamLength as last stored by a front routine.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        DrawNecklineBack(BackFinLength, 104, colUBack)
        GetLayer(iLayerNum, colLayerColor, 2)

        DrawBackShoulderLine(NeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)

        DrawSheathBackSideseam(BArmDepth, BSideWaist)
        DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        
        BSideHem.X = gdpBSideHem.X
        BSideHem.Y = gdpBSideHem.Y

        CalculateBackLeftSidePoints()

        LOCATE(RNeckPt, RShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, RTopWristPt)
        ' giBBodySide switches to 1 before the second DrawNecklineBack call.
        giBBodySide = 1

        DrawNecklineBack(BackFinLength, 104, colUBack)
        AddLineBP(RNeckPt, RTopWristPt)
        DrawMarkings(RBArmDepth, RBSideWaist)

        Select Case udtStyle.HemlineSweep
            Case 2
                Select Case udtStyle.WaistFit
                    Case 2
                        LOCATE(RBSideWaist, RBSideHem, udtSetting.FinLength, RBSideHem)
                    Case Else
                        LOCATE(RBArmDepth, RBSideHem, udtSetting.FinLength, RBSideHem)
                End Select
                DrawMarkings(RBSideWaist, RBSideHem)
            Case Else
                LOCATE(RBSideHip, RBSideHem, udtSetting.FinLength / 2, RBSideHem)
                Select Case udtStyle.WaistFit
                    Case 2
                        DrawMarkings(RBSideWaist, RBSideHip)
                    Case Else
                        dpP0.X = RBSideHip.X
                        dpP0.Y = RBSideHip.Y + 0.25
                        DrawArcMarkings(RBSideWaist, dpP0, RBSideHip)
                End Select
                DrawMarkings(RBSideHip, RBSideHem)
        End Select
        ' gdpBSideHem holds the same value that was copied into BSideHem above.
        AddArcBP(gdpBSideHem, CbHem, RTopWristPt)
        dpP0.X = (-gdBodyWidth + 3)
        dpP0.Y = (Depth + 2)
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        ' dpP0 is used to move layer 104 and is then saved as gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)

        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Draws a one-shoulder front. The left half has no shoulder line; its neck edge is an arc from
    ''' the arm depth up to the mirrored neck point, and the right half carries the shoulder out to
    ''' the wrist.
    ''' </summary>
    Friend Sub KaftanOneShoulderFront()
        Try
            giFBodySide = 0
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)

            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            CalcNeckline()

            CalcNeckShoulderPoints(0)

            Depth = (udtMeas.Cf / 3) * 2
            CbWaist = (Depth + 1) - (udtMeas.Cb / 2)
            Depth = Depth - (CbWaist - 0.375)

            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FrontFinLength
            LOCATE(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5

            CalcFrontShoulderPt(NeckPt, ShoulderPt)

            ' The centre-front line runs from arm-depth height down to CfHem.
            dpP0.X = 0
            dpP0.Y = (FArmDepth.Y)
            DrawCF(dpP0, CfHem)
            DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
            DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

            FSideHem.X = gdpFSideHem.X
            FSideHem.Y = gdpFSideHem.Y

            CalculateFrontRightSidePoints()

            LOCATE(RNeckPt, RShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, RTopWristPt)
            giFBodySide = 1

            ' The arc's middle point starts 0.25 along the mirrored neck-to-wrist line and is then
            ' placed by LinePt at 0.25 from RNeckPt with -gdRAngle (the back uses +gdRAngle);
            ' gdFNeckLength records the resulting arc length.
            LOCATE(RNeckPt, RTopWristPt, 0.25, dpP0)
            LinePt(RNeckPt, dpP0, 0.25, -gdRAngle, dpP0)
            AddArcBP(FArmDepth, dpP0, RNeckPt)
            gdFNeckLength = LENGTHOFARC(FArmDepth, dpP0, RNeckPt)

            AddLineBP(RNeckPt, RTopWristPt)
            DrawMarkings(RFArmDepth, RFSideWaist)

            Select Case udtStyle.HemlineSweep
                Case 2
                    Select Case udtStyle.WaistFit
                        Case 2
                            LOCATE(RFSideWaist, RFSideHem, udtSetting.FinLength, RFSideHem)
                        Case Else
                            LOCATE(RFArmDepth, RFSideHem, udtSetting.FinLength, RFSideHem)
                    End Select
                    DrawMarkings(RFSideWaist, RFSideHem)
                Case Else
                    LOCATE(RFSideHip, RFSideHem, udtSetting.FinLength / 2, RFSideHem)
                    Select Case udtStyle.WaistFit
                        Case 2
                            DrawMarkings(RFSideWaist, RFSideHip)
                        Case Else
                            dpP0.X = RFSideHip.X
                            dpP0.Y = RFSideHip.Y + 0.25
                            DrawArcMarkings(RFSideWaist, dpP0, RFSideHip)
                    End Select
                    DrawMarkings(RFSideHip, RFSideHem)
            End Select
            AddArcBP(FSideHem, CfHem, RTopWristPt)
            ' KaftanOneShoulderFacingFront reads gdpFArmDepth but uses the module field FSideWaist
            ' directly rather than gdpFSideWaist.
            gdpFArmDepth.X = FArmDepth.X
            gdpFArmDepth.Y = FArmDepth.Y
            gdpFSideWaist.X = FSideWaist.X
            gdpFSideWaist.Y = FSideWaist.Y
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            dpP0.X = -3
            dpP0.Y = (FArmDepth.Y)
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try


    End Sub

    ''' <summary>
    ''' Back of the one-shoulder style: a centre-back line from the arm depth to the hem, a neck arc
    ''' from BArmDepth to the mirrored neck point, and the mirrored shoulder out to the wrist;
    ''' gdpBArmDepth is stored for the back facing.
    ''' </summary>
    Friend Sub KaftanOneShoulderBack()
        giBBodySide = 0
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
        modDartCalculations.GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = (udtMeas.Cf / 3) * 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        GetLayer(iLayerNum, colLayerColor, 2)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y
        DrawCB(dpP0, CbHem)

        DrawSheathBackSideseam(BArmDepth, BSideWaist)
        DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        
        BSideHem.X = gdpBSideHem.X
        BSideHem.Y = gdpBSideHem.Y

        CalculateBackLeftSidePoints()

        LOCATE(RNeckPt, RShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, RTopWristPt)
        giBBodySide = 1

        ' +gdRAngle mirrors the -gdRAngle used for the front neck arc.
        LOCATE(RNeckPt, RTopWristPt, 0.25, dpP0)
        LinePt(RNeckPt, dpP0, 0.25, gdRAngle, dpP0)
        AddArcBP(BArmDepth, dpP0, RNeckPt)
        gdBNeckLength = LENGTHOFARC(BArmDepth, dpP0, RNeckPt)

        AddLineBP(RNeckPt, RTopWristPt)
        DrawMarkings(RBArmDepth, RBSideWaist)

        Select Case udtStyle.HemlineSweep
            Case 2
                Select Case udtStyle.WaistFit
                    Case 2
                        LOCATE(RBSideWaist, RBSideHem, udtSetting.FinLength, RBSideHem)
                    Case Else
                        LOCATE(RBArmDepth, RBSideHem, udtSetting.FinLength, RBSideHem)
                End Select
                DrawMarkings(RBSideWaist, RBSideHem)
            Case Else
                LOCATE(RBSideHip, RBSideHem, udtSetting.FinLength / 2, RBSideHem)
                Select Case udtStyle.WaistFit
                    Case 2
                        DrawMarkings(RBSideWaist, RBSideHip)
                    Case Else
                        dpP0.X = RBSideHip.X
                        dpP0.Y = RBSideHip.Y + 0.25
                        DrawArcMarkings(RBSideWaist, dpP0, RBSideHip)
                End Select
                DrawMarkings(RBSideHip, RBSideHem)
        End Select

        AddArcBP(BSideHem, CbHem, RTopWristPt)
        gdpBArmDepth.X = (BArmDepth.X)
        gdpBArmDepth.Y = (BArmDepth.Y)
        gdpBSideWaist.X = (BSideWaist.X)
        gdpBSideWaist.Y = (BSideWaist.Y)

        dpP0.X = -gdBodyWidth + 3
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Builds the front facing from the one-shoulder neckline. It repeats that arc, cuts the
    ''' shoulder line and the arm-depth-to-waist edge to FacingWidth, and joins their ends with an
    ''' arc, then drafts the back facing.
    ''' </summary>
    Friend Sub KaftanOneShoulderFacingFront()
        Try
            giFBodySide = 0
            GetLayer(iLayerNum, colLayerColor, 13)

            ' Arm depth, neck and shoulder come from globals; FSideWaist is not reloaded and keeps
            ' the value left by the last routine that set it.
            FArmDepth.X = (gdpFArmDepth.X)
            FArmDepth.Y = (gdpFArmDepth.Y)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            CalculateFrontRightSidePoints()

            LOCATE(RNeckPt, RShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, RTopWristPt)
            giFBodySide = 1

            ' These three calls must stay identical to those in KaftanOneShoulderFront so that the
            ' facing's neck edge follows the body's.
            LOCATE(RNeckPt, RTopWristPt, 0.25, dpP0)
            LinePt(RNeckPt, dpP0, 0.25, -gdRAngle, dpP0)
            AddArcBP(FArmDepth, dpP0, RNeckPt)
            gdFNeckLength = LENGTHOFARC(FArmDepth, dpP0, RNeckPt)

            ' RTopWristPt and FSideWaist are overwritten with points located at FacingWidth along
            ' their edges; FacingWidth 3 cuts each edge to 3 from its start.
            LOCATE(RNeckPt, RTopWristPt, udtSetting.FacingWidth, RTopWristPt)
            AddLineBP(RNeckPt, RTopWristPt)

            LOCATE(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)

            AddLineBP(FArmDepth, FSideWaist)
            dpP0.X = FSideWaist.X + 0.25
            dpP0.Y = FSideWaist.Y
            AddArcBP(FSideWaist, dpP0, RTopWristPt)

            If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)

            dpP0.X = (FArmDepth.X) + 1
            dpP0.Y = (FArmDepth.Y) - 0.5
            gsPieceName = "Front"
            DrawText(dpP0, 129)

            ' The back facing is drafted inside this Try block, so its errors are reported under
            ' this method's name.
            KaftanOneShoulderFacingBack()

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back facing counterpart. It reads gdpBArmDepth, gdpBNeckPt and gdpBShldPt, while BSideWaist
    ''' keeps its previous module value.
    ''' </summary>
    Friend Sub KaftanOneShoulderFacingBack()
        giBBodySide = 0
        GetLayer(iLayerNum, colLayerColor, 15)

        BArmDepth.X = (gdpBArmDepth.X)
        BArmDepth.Y = gdpBArmDepth.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        CalculateBackLeftSidePoints()

        LOCATE(RNeckPt, RShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, RTopWristPt)
        giBBodySide = 1

        LOCATE(RNeckPt, RTopWristPt, 0.25, dpP0)
        LinePt(RNeckPt, dpP0, 0.25, gdRAngle, dpP0)
        AddArcBP(BArmDepth, dpP0, RNeckPt)
        gdBNeckLength = LENGTHOFARC(BArmDepth, dpP0, RNeckPt)

        LOCATE(RNeckPt, RTopWristPt, udtSetting.FacingWidth, RTopWristPt)
        AddLineBP(RNeckPt, RTopWristPt)

        LOCATE(BArmDepth, BSideWaist, udtSetting.FacingWidth, BSideWaist)
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = BSideWaist.X - 0.25
        dpP0.Y = BSideWaist.Y
        AddArcBP(BSideWaist, dpP0, RTopWristPt)

        dpP0.X = (BArmDepth.X) - 2
        dpP0.Y = (BArmDepth.Y) - 0.5
        gsPieceName = "Facing Back"
        DrawText(dpP0, 139)

        ' Seams go on the back facing only when giGarmentType is not 5 and SeamAll is positive.
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(139, colFacingBack, True)

        ' The facing is moved by -FHip in X, using whatever FHip the last body routine computed.
        dpP0.X = -FHip
        dpP0.Y = 0
        SeparatePieces(139, dpP0)

    End Sub

    ''' <summary>
    ''' Three-piece front: a body on layer 100, a sleeve on layer 119 from shoulder to wrist, and a
    ''' side panel on layer 102, split at SleevePt, which FindInt takes from the
    ''' shoulder-to-centre-hem line and a line through the wrist bottom.
    ''' </summary>
    Friend Sub KameezFront()
        Try
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            GetFrontChestHipStraight(FChest, FHip)

            DrawNecklineFront(0, FrontFinLength, (0), 100, colUFront)

            ' Layers are selected directly on gActiveCAD; later SetLayer calls switch to 119 and
            ' 102 before those pieces' lines are added.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The arm depth is half of (Bicep + 2) below the shoulder, then Armdrop further; Bicep
            ' 12 and Armdrop 1 give ShoulderPt.Y - 7 - 1.
            Depth = (ShoulderPt.Y - ((udtMeas.Bicep + 2) / 2))
            FArmDepth.X = -FChest
            FArmDepth.Y = (Depth - udtSetting.Armdrop)

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0
            CfHem.Y = FrontFinLength

            FCenterHem.X = ShoulderPt.X
            FCenterHem.Y = CfHem.Y

            ' KameezBack and the asymmetric and one-shoulder routines read gdFShLth without
            ' recomputing it.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' The wrist lies on the neck-to-shoulder line at SleeveLength + 6 + shoulder length
            ' from the neck.
            LOCATE(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

            BottomWristPt.X = TopWristPt.X
            BottomWristPt.Y = TopWristPt.Y - udtSetting.SleeveHemCir / 2
            ' dpP0 is located at distance -20 on the arm-depth-to-wrist line and gives FindInt a
            ' second point on that line.
            LOCATE(FArmDepth, BottomWristPt, -20, dpP0)
            FindInt(ShoulderPt, FCenterHem, BottomWristPt, dpP0, SleevePt)

            AddLineBP(NeckPt, ShoulderPt)
            AddLineBP(ShoulderPt, FCenterHem)
            AddLineBP(CfHem, FCenterHem)

            FilledCircleMarking(SleevePt)

            gActiveCAD.SetLayer(-1, 119)
            gActiveCAD.SetColor(-1, colSleeve)
            AddLineBP(SleevePt, ShoulderPt)
            AddLineBP(ShoulderPt, TopWristPt)
            AddLineBP(TopWristPt, BottomWristPt)

            ' The wrist edge is doubled, so gdFinWrist equals SleeveHemCir: 14 gives a 7 edge and
            ' 14 back.
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            AddLineBP(BottomWristPt, SleevePt)
            FilledCircleMarking(SleevePt)

            ' P0 and MidSidePt lie 3 from FArmDepth along the side and the sleeve edge, and P2 is
            ' their midpoint; P0 is then re-placed at LegLength + 3 from P2 toward FArmDepth, 3
            ' beyond it, where the circle marking goes.
            LOCATE(FArmDepth, FSideHem, 3, P0)
            LOCATE(FArmDepth, BottomWristPt, 3, MidSidePt)
            P2 = LocateMid1(P0, MidSidePt)

            LegLength = LINELENGTH(FArmDepth, P2)
            LOCATE(P2, FArmDepth, LegLength + 3, P0)
            DrawMarkings(FArmDepth, P0)

            CircleMarking(P0)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            AddLineBP(FArmDepth, SleevePt)
            FilledCircleMarking(SleevePt)
            AddLineBP(SleevePt, FCenterHem)

            ' Flare applies only for HemlineSweep 2, using -dAngle as in Kaftan1Front; the
            ' side-front hem then becomes an arc through a point 0.25 from FCenterHem, and
            ' otherwise stays a straight line.
            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FArmDepth, FSideHem)
                dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
                LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            End If

            AddLineBP(FArmDepth, FSideHem)

            dpP1.X = FCenterHem.X - 0.25
            dpP1.Y = FCenterHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(FCenterHem, dpP1, FSideHem)
            Else
                AddLineBP(FCenterHem, FSideHem)
            End If

            dpP0.X = (FArmDepth.X) + 4
            dpP0.Y = (FArmDepth.Y)
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = (FArmDepth.X) + 1
            dpP0.Y = (FArmDepth.Y) - 2
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)

            dpP0.X = ShoulderPt.X - 3
            dpP0.Y = ShoulderPt.Y - 2
            gsPieceName = "Front Sleeve"
            DrawStyleText(dpP0, 119)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, True)

            ' The side front and the sleeve move 4 in -X; the sleeve also moves 4 in Y.
            dpP0.X = -4
            dpP0.Y = 0
            SeparatePieces(102, dpP0)

            dpP0.X = -4
            dpP0.Y = 4
            SeparatePieces(119, dpP0)
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Back counterpart of KameezFront; it uses gdFShLth from KameezFront to place the wrist and to
    ''' reposition the shoulder.
    ''' </summary>
    Friend Sub KameezBack()
        Try
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            GetBackChestHipStraight(BChest, BHip)
            DrawNecklineBack(BackFinLength, 104, colUBack)
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            ' Same bicep-based arm depth as the front, measured below the back shoulder point.
            Depth = (ShoulderPt.Y - ((udtMeas.Bicep + 2) / 2))
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - udtSetting.Armdrop

            BSideHem.X = BArmDepth.X
            BSideHem.Y = BackFinLength

            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength

            LOCATE(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)

            BottomWristPt.X = TopWristPt.X
            BottomWristPt.Y = TopWristPt.Y - udtSetting.SleeveHemCir / 2

            ' ShoulderPt is moved onto the neck-to-wrist line at the front shoulder length, so
            ' both shoulders have the same length.
            LOCATE(NeckPt, TopWristPt, gdFShLth, ShoulderPt)

            BCenterHem.X = ShoulderPt.X
            BCenterHem.Y = CbHem.Y

            LOCATE(BArmDepth, BottomWristPt, -20, dpP0)
            FindInt(ShoulderPt, BCenterHem, BottomWristPt, dpP0, SleevePt)

            AddLineBP(NeckPt, ShoulderPt)
            AddLineBP(ShoulderPt, BCenterHem)
            AddLineBP(CbHem, BCenterHem)

            FilledCircleMarking(SleevePt)

            gActiveCAD.SetLayer(-1, 123)
            gActiveCAD.SetColor(-1, colRtSleeve)
            AddLineBP(ShoulderPt, SleevePt)
            FilledCircleMarking(SleevePt)
            AddLineBP(ShoulderPt, TopWristPt)
            AddLineBP(TopWristPt, BottomWristPt)

            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            AddLineBP(BottomWristPt, SleevePt)

            LOCATE(BArmDepth, BSideHem, 3, P0)
            LOCATE(BArmDepth, BottomWristPt, 3, MidSidePt)
            P2 = LocateMid1(P0, MidSidePt)

            LegLength = LINELENGTH(BArmDepth, P2)
            LOCATE(P2, BArmDepth, LegLength + 3, P0)
            DrawMarkings(BArmDepth, P0)
            CircleMarking(P0)

            gActiveCAD.SetLayer(-1, 105)
            gActiveCAD.SetColor(-1, colUSBack)
            AddLineBP(BArmDepth, SleevePt)
            FilledCircleMarking(SleevePt)
            AddLineBP(SleevePt, BCenterHem)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(BArmDepth, BSideHem)
                dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
                ' +dAngle here, where the front uses -dAngle.
                LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
            End If

            AddLineBP(BArmDepth, BSideHem)

            dpP1.X = BCenterHem.X + 0.25
            dpP1.Y = BCenterHem.Y

            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(BCenterHem, dpP1, BSideHem)
            Else
                AddLineBP(BCenterHem, BSideHem)
            End If

            dpP0.X = CbHem.X + 2
            dpP0.Y = BArmDepth.Y
            gsPieceName = "Back"
            DrawText(dpP0, 104)

            dpP0.X = BCenterHem.X + 1
            dpP0.Y = BArmDepth.Y - 2
            gsPieceName = "Side Back"
            DrawText(dpP0, 105)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = ShoulderPt.Y - 2
            gsPieceName = "Back Sleeve"
            DrawText(dpP0, 123)

            If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(123, colRtSleeve, True)

            ' Offsets scale with SleeveLength + 8; length 10 gives -40.5 for the back and -36 for
            ' the side back and the sleeve, and the sleeve's -36 is kept in gdBackXOffset.
            dpP0.X = -((udtSetting.SleeveLength + 8) * 2.25)
            dpP0.Y = 0
            SeparatePieces(104, dpP0)

            dpP0.X = -((udtSetting.SleeveLength + 8) * 2)
            dpP0.Y = 0
            SeparatePieces(105, dpP0)

            dpP0.X = -((udtSetting.SleeveLength + 8) * 2)
            dpP0.Y = 4
            SeparatePieces(123, dpP0)
            gdBackXOffset = dpP0.X

        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Copies the left-side front points into the R fields by negating X, mirroring them about the
    ''' centre front at X = 0; FArmDepth (-9, 7) becomes (9, 7).
    ''' </summary>
    Private Sub CalculateFrontRightSidePoints()

        ' For WaistFit 2 with FDarts 1 or 2, FSideWaist itself moves to SideBottom's X.
        ' gdFSideseamLength then becomes the sum of FArmDepth–SideTop and SideBottom–FSideWaist,
        ' which leaves out the span between SideTop and SideBottom.
        Select Case udtStyle.WaistFit
            Case 2
                Select Case udtStyle.FDarts
                    Case 1, 2
                        FSideWaist.X = SideBottom.X
                        gdFSideseamLength = LINELENGTH(FArmDepth, SideTop) + LINELENGTH(SideBottom, FSideWaist)
                End Select
            Case Else
        End Select

        RNeckPt.X = -NeckPt.X
        RNeckPt.Y = NeckPt.Y

        RShoulderPt.X = -ShoulderPt.X
        RShoulderPt.Y = ShoulderPt.Y

        RArmscyeTop.X = -ArmscyeTop.X
        RArmscyeTop.Y = ArmscyeTop.Y
        RArmscyeBottom.X = -ArmscyeBottom.X
        RArmscyeBottom.Y = ArmscyeBottom.Y

        RFArmDepth.X = -FArmDepth.X
        RFArmDepth.Y = FArmDepth.Y
        RFSideWaist.X = -FSideWaist.X
        RFSideWaist.Y = FSideWaist.Y
        RFSideHip.X = -FSideHip.X
        RFSideHip.Y = FSideHip.Y
        RFUDartPoint.X = -FUDartPoint.X
        RFUDartPoint.Y = FUDartPoint.Y

        RUarmMid.X = -UarmMid.X
        RUarmMid.Y = UarmMid.Y
        RLArmMid.X = -LArmMid.X
        RLArmMid.Y = LArmMid.Y

        RShoulderLeft.X = -ShoulderLeft.X
        RShoulderLeft.Y = ShoulderLeft.Y
        RShoulderRight.X = -ShoulderRight.X
        RShoulderRight.Y = ShoulderRight.Y

        RTopWristPt.X = -TopWristPt.X
        RTopWristPt.Y = TopWristPt.Y
        RBottomWristPt.X = -BottomWristPt.X
        RBottomWristPt.Y = BottomWristPt.Y
        RMidSidePt.X = -MidSidePt.X
        RMidSidePt.Y = MidSidePt.Y
        ' Y comes from FrontFinLength rather than FSideHem.Y; Abs(X) equals negation while
        ' FSideHem.X is zero or negative.
        RFSideHem.Y = FrontFinLength
        RFSideHem.X = Math.Abs(FSideHem.X)

    End Sub

    ''' <summary>
    ''' Mirrors back points about the centre-back line X = -gdBodyWidth. Each distance d =
    ''' gdBodyWidth - |X| from the centre is reapplied on the far side as -(gdBodyWidth + d); with
    ''' width 20, a neck point at -17 gives d = 3 and a mirrored X of -23.
    ''' </summary>
    Private Sub CalculateBackLeftSidePoints()

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        Dim NeckDif, ShldDif, ArmscyeTopDif, UarmMidDif, LarmMidDif, SideWaistDif As Double
        Dim FSideTopDif, MidSideDif, SideLowerDif, SideHemDif As Double

        NeckDif = (gdBodyWidth - (Math.Abs(NeckPt.X)))
        ShldDif = (gdBodyWidth - (Math.Abs(ShoulderPt.X)))
        ArmscyeTopDif = (gdBodyWidth - (Math.Abs(ArmscyeTop.X)))
        UarmMidDif = (gdBodyWidth - (Math.Abs(UarmMid.X)))
        LarmMidDif = (gdBodyWidth - (Math.Abs(LArmMid.X)))
        SideWaistDif = (gdBodyWidth - (Math.Abs(BSideWaist.X)))
        FSideTopDif = LINELENGTH(NeckPt, TopWristPt)
        MidSideDif = (gdBodyWidth - Math.Abs(MidSidePt.X))
        SideLowerDif = (gdBodyWidth - Math.Abs(BSideHip.X))
        SideHemDif = (gdBodyWidth - Math.Abs(BSideHem.X))

        ' The wrist X is the neck-to-wrist length plus the neck's distance past the centre back,
        ' at TopWristPt's Y; every caller replaces RTopWristPt with LOCATE right afterwards.
        RTopWristPt.X = -(gdBodyWidth + FSideTopDif + NeckDif)
        RTopWristPt.Y = TopWristPt.Y
        RBottomWristPt.X = RTopWristPt.X
        RBottomWristPt.Y = BottomWristPt.Y

        RMidSidePt.X = -(gdBodyWidth + MidSideDif)
        RMidSidePt.Y = MidSidePt.Y

        RNeckPt.X = -(gdBodyWidth + NeckDif)
        RNeckPt.Y = NeckPt.Y
        RShoulderPt.X = -(gdBodyWidth + ShldDif)
        RShoulderPt.Y = ShoulderPt.Y
        ' Uses BChest directly, matching BArmDepth.X = -(gdBodyWidth - BChest) in the back
        ' routines.
        RBArmDepth.X = -(gdBodyWidth + BChest)
        RBArmDepth.Y = BArmDepth.Y

        ' The side waist is mirrored from gdpBSideWaist rather than BSideWaist, so it follows the
        ' last value stored in that global.
        RBSideWaist.X = -((gdBodyWidth - (Math.Abs(gdpBSideWaist.X)) + gdBodyWidth))
        RBSideWaist.Y = BSideWaist.Y
        RBSideHip.X = -((gdBodyWidth - (Math.Abs(BSideHip.X))) + gdBodyWidth)
        RBSideHip.Y = BSideHip.Y
        RBSideHem.X = -((gdBodyWidth - (Math.Abs(BSideHem.X))) + gdBodyWidth)
        RBSideHem.Y = BSideHem.Y
        
        RArmscyeTop.X = -(gdBodyWidth + ArmscyeTopDif)
        RArmscyeTop.Y = ArmscyeTop.Y
        RUarmMid.X = -(gdBodyWidth + UarmMidDif)
        RUarmMid.Y = UarmMid.Y
        RLArmMid.X = -(gdBodyWidth + LarmMidDif)
        RLArmMid.Y = LArmMid.Y

    End Sub


End Module
