' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modSkirtsFlaredElastic

    Dim dpP0 As Point2d = Nothing
    Dim dpP1 As Point2d = Nothing
    Dim dpP2 As Point2d = Nothing
    Dim LegLength As Double = 0
    Dim P0 As Point2d = Nothing
    Dim P1 As Point2d = Nothing,
        P2 As Point2d = Nothing,
        P3 As Point2d = Nothing
    Dim CfHem As Point2d = Nothing, CbHem As Point2d = Nothing
    Dim colLayerColor As Color
    Dim FSideHem As Point2d = Nothing, BSideHem As Point2d = Nothing,
        BSideWaist As Point2d = Nothing, FSideHip As Point2d = Nothing, BSideHip As Point2d = Nothing,
        CfWaistPt As Point2d = Nothing, CbWaistPt As Point2d = Nothing,
        FMidHip As Point2d = Nothing, BMidHip As Point2d = Nothing
    Dim FWaist As Double = 0, BWaist As Double = 0,
        BCwd As Double = 0, BDart As Double = 0, FDart As Double = 0
    Dim FSideWaist As Point2d = Nothing
    Dim CenterHem As Point2d = Nothing,
        Int1 As Point2d = Nothing
    Dim iLayerNum As Integer = -1
    Dim dAngle As Double = 0.0
    Dim FCenterHem As Point2d = Nothing, FPanelHem As Point2d = Nothing
    Dim BCenterHem As Point2d = Nothing, BPanelHem As Point2d = Nothing
    Dim SideFrontHem As Point2d = Nothing, SideBackHem As Point2d = Nothing
    Dim FSidePivot As Point2d = Nothing,
        BSidePivot As Point2d = Nothing
    Dim MidDart1 As Point2d = Nothing
    Dim LDart1 As Point2d = Nothing,
        LDart2 As Point2d = Nothing
    Dim DartPt1 As Point2d = Nothing, DartPt2 As Point2d = Nothing
    Dim RDart1 As Point2d = Nothing,
        RDart2 As Point2d = Nothing
    Dim RDart3 As Point2d = Nothing, LDart3 As Point2d = Nothing
    Dim LeftBot As Point2d = Nothing
    Dim RightBot As Point2d = Nothing
    Dim dSideHemLength As Double = 0.0, dCenterHemLength As Double = 0.0
    Dim HipCurveLength As Double = 0
    Dim FCwd As Double = 0.0

    ''' <summary>
    ''' This subroutine draws the back of the sheath flared skirt pattern.
    ''' </summary>
    Friend Sub FlaredElasticSkirtBack()
        ' There is no Try in this routine. An error here reaches the caller instead of
        ' GeneralError, unlike the front routine.
        GetLayer(iLayerNum, colLayerColor, LayerIndex.Back)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
            BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        BSideWaist.X = BSideHip.X

        dpP1.X = 0.0
        dpP1.Y = 0.0
        dAngle = INCHtoRAD(CbWaistPt, dpP1, udtSetting.HemFlare)
        LegLength = LINELENGTH(DartPt1, BSideWaist)
        ' This mirrors the front's rotation with a positive angle. The side waist keeps its
        ' distance from the dart point.
        LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        LegLength = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideWaist, BSideHip, LegLength, dAngle, BSideHem)

        Locate(BSideWaist, BSideHem, udtSetting.FinLength - udtSetting.SsDrop, BSideHem)
        Locate(BSideWaist, BSideHem, udtSetting.HipDepth, BSideHip)

        Select Case udtStyle.LWaist
            Case WaistStyles.Casingband, WaistStyles.CasingbandwithDrawstring
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case WaistStyles.PlacketClosurewithTuckedFacing
                AddLineBP(CbWaistPt, BSideWaist)
                BackSidePlacketClosure(CbWaistPt, BSideWaist, BSideHip)
            Case Else
                AddLineBP(CbWaistPt, BSideWaist)
        End Select

        FilledRectangleMarking(BSideHip)

        Select Case udtStyle.LClosure
            Case ClosureStyles.ButtonClosureatSideSeam
                DrawMarkings(BSideWaist, BSideHip)
                AddLineBP(BSideHip, BSideHem)
            Case Else

                If udtStyle.LWaist = WaistStyles.PlacketClosurewithTuckedFacing Then
                    DrawMarkings(BSideWaist, BSideHip)
                    AddLineBP(BSideHip, BSideHem)
                Else
                    AddLineBP(BSideWaist, BSideHem)
                End If

        End Select

        ' The back hem curve passes 0.25 right of center back at hem height. The same point is
        ' used for the stored length.
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbHem.Y

        DrawHemlineCurve(CbHem, dpP1, BSideHem)

        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        dpP0.X = CbWaistPt.X + 3
        dpP0.Y = CbWaistPt.Y - 2
        dpP1.X = CbWaistPt.X + 3
        dpP1.Y = 2
        DrawGrainline(dpP0, dpP1)

        dpP0.X = CbWaistPt.X + 3
        dpP0.Y = BSideHip.Y + 3
        dpP1.X = CbWaistPt.X + 3
        dpP1.Y = BSideHip.Y - 5
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        ' The side-seam button closure is drawn from the back piece.
        If udtStyle.LClosure = ClosureStyles.ButtonClosureatSideSeam Then
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If

        ' A seated figure gets an extra back hip dart between the side waist and the hip.
        If udtMeas.SeatedFigure Then
            DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)
        End If

        If udtSetting.SeamAll > 0 Then

            DrawSheathFlaredBackHemline(BSideHip, BSideHem, 0)

            AddSeams(112, colLBack, True)
        End If

        ' The label is placed 2 in from -gdBodyWidth, on the back's side of the layout.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        ' The piece is offset only after its seams and label have been added on its layer.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' This subroutine draws the front of the sheath flared skirt pattern.
    ''' </summary>
    Friend Sub FlaredElasticSkirtFront()
        Try

            GetLayer(iLayerNum, colLayerColor, LayerIndex.Front)

            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
                BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' The side waist is moved straight above the hip before rotating, so the flare turns a
            ' vertical waist-to-hip line.
            FSideWaist.X = FSideHip.X

            ' dpP1 is shared scratch and may hold a point from an earlier step. It is reset to the
            ' origin before being used with CfWaistPt to derive the flare angle from HemFlare.
            dpP1.X = 0.0
            dpP1.Y = 0.0
            dAngle = INCHtoRAD(CfWaistPt, dpP1, udtSetting.HemFlare)

            LegLength = LINELENGTH(DartPt1, FSideWaist)
            ' The leg length is measured first and passed back, so the side waist stays at its
            ' distance from the dart point while it turns by -dAngle. The back turns by +dAngle,
            ' so the two pieces flare in mirror.
            LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)

            ' The waist length is measured after the rotation, so the recorded front waist is the
            ' flared one.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            LegLength = LINELENGTH(FSideHip, FSideWaist)
            ' The hem is found by turning the hip about the new side waist by the same angle. The
            ' next two steps then set the hem and hip distances along that turned line.
            LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHem)

            ' The hem is set at FinLength less SsDrop along the turned seam. For example,
            ' FinLength 24 and SsDrop 0.5 place it 23.5 from the side waist.
            Locate(FSideWaist, FSideHem, udtSetting.FinLength - udtSetting.SsDrop, FSideHem)
            ' The hip is set HipDepth along the turned seam. This has to follow the rotation, or
            ' the hip marking would sit off the side seam.
            Locate(FSideWaist, FSideHem, udtSetting.HipDepth, FSideHip)

            ' Casing styles draw their own waist line. The placket style draws the line and then
            ' adds its closure. All other styles get a plain waist line.
            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband, WaistStyles.CasingbandwithDrawstring
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case WaistStyles.PlacketClosurewithTuckedFacing
                    AddLineBP(CfWaistPt, FSideWaist)
                    FrontSidePlacketClosure(CfWaistPt, FSideWaist, FSideHip)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select

            FilledRectangleMarking(FSideHip)

            ' With a side-seam button closure or a placket, the side seam is split at the hip so
            ' the waist-to-hip opening gets markings. Otherwise one line runs from waist to hem.
            Select Case udtStyle.LClosure
                Case ClosureStyles.ButtonClosureatSideSeam
                    DrawMarkings(FSideWaist, FSideHip)
                    AddLineBP(FSideHip, FSideHem)
                Case Else

                    If udtStyle.LWaist = WaistStyles.PlacketClosurewithTuckedFacing Then
                        DrawMarkings(FSideWaist, FSideHip)
                        AddLineBP(FSideHip, FSideHem)
                    Else
                        AddLineBP(FSideWaist, FSideHem)
                    End If

            End Select

            ' The hem curve passes 0.25 left of x 0 on y 0. The same three points go to
            ' LENGTHOFARC, so the recorded hem matches the drawn curve.
            dpP1.X = -0.25
            dpP1.Y = 0.0

            ' Any other wrap shape draws no hem here. The length below is still recorded.
            Select Case udtStyleText.SkirtWrapShape
                Case "Straight"
                    DrawHemlineCurve(FSideHem, dpP1, CfHem)
                Case "Diagonal", "Rounded", "Curved", "Scalloped"
                    AddArcBP(FSideHem, dpP1, CfHem)
            End Select

            ' gdFHemlineExt is added to the arc length. For example, an arc of 15 and an extension
            ' of 1 store 16.
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            ' The grainline runs at half the hip width, from 2 below the waist down to y 2.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideHip.X / 2
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)

            ' The bias grainline sits at the same x and spans from 3 above to 5 below the hip
            ' line.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = FSideHip.Y + 3
            dpP1.X = FSideHip.X / 2
            dpP1.Y = FSideHip.Y - 5
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            ' A hem allowance is drawn only for the Straight wrap. Seam allowances are added for
            ' every shape whenever SeamAll is above zero.
            If udtSetting.SeamAll > 0 Then

                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        DrawSheathFlaredFrontHemline(FSideHip, FSideHem, 0)
                    Case Else
                End Select

                AddSeams(108, colLFront, True)
            End If

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            ' The error is reported under this routine's name. Anything after the failing step is
            ' not drawn.
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
