''' <summary>
''' Builds the front and back flat pattern pieces for elastic-waist flared skirts in four cuts:
''' sheath, A-line, gored with one dart line per side, and ten-gored with two. Each cut has a Front
''' and a Back routine. Near its start, each routine calls GetLayer, GetSkirtDimensions, a
''' dart-point helper, a hemline helper and a seam helper. It then turns the side or panel edges
''' outward by an angle taken from HemFlare, adds lines, arcs, markings, grainlines and labels, and
''' stores waist and hem lengths in gd-prefixed variables. All points and scratch values are module
''' fields shared by every routine, so each routine overwrites what the previous one left, except
''' HipCurveLength, which ALineElasticSkirtBack reads without setting and so needs
''' ALineElasticSkirtFront to run first. Front routines catch exceptions and pass them to
''' GeneralError; back routines let them reach the caller.
''' </summary>
Module modSkirtsFlaredElastic

#Region "Variables"

    ''' <summary>
    ''' Filled together with iLayerNum by every GetLayer call and handed on to SkirtFrontSeams or
    ''' SkirtBackSeams; it changes whenever a routine switches to another piece's layer.
    ''' </summary>
    Dim colLayerColor As Color

    ''' <summary>
    ''' dpP0 and dpP1 are scratch points reused for grainline ends, label positions, arc middle
    ''' points and hem reference points; each use sets X and Y just before the call that reads them.
    ''' </summary>
    Dim dpP0 As Point2d = Nothing
    Dim dpP1 As Point2d = Nothing
    Dim dpP2 As Point2d = Nothing

    Dim LeftBot As Point2d = Nothing
    Dim RightBot As Point2d = Nothing
    Dim RDart3 As Point2d = Nothing, LDart3 As Point2d = Nothing
    ''' <summary>
    ''' Hem lengths of the two non-center panels in the ten-gored routines, added into gdFHemline or
    ''' gdBHemline once the center panel has been drawn.
    ''' </summary>
    Dim dSideHemLength As Double = 0.0, dCenterHemLength As Double = 0.0
    Dim SideFrontHem As Point2d = Nothing, SideBackHem As Point2d = Nothing
    Dim FCenterHem As Point2d = Nothing, FPanelHem As Point2d = Nothing
    Dim BCenterHem As Point2d = Nothing, BPanelHem As Point2d = Nothing
    Dim CfHem As Point2d = Nothing, CbHem As Point2d = Nothing
    ''' <summary>
    ''' Set only in ALineElasticSkirtFront and read again in ALineElasticSkirtBack, so its value
    ''' carries from one routine into the next.
    ''' </summary>
    Dim HipCurveLength As Double = 0

    ''' <summary>
    ''' The waist and hip points are refilled by GetSkirtDimensions at the start of every routine;
    ''' FMidHip and BMidHip are not, and are set by hand before each use.
    ''' </summary>
    Dim FSideHem As Point2d = Nothing, BSideHem As Point2d = Nothing,
        BSideWaist As Point2d = Nothing, FSideHip As Point2d = Nothing, BSideHip As Point2d = Nothing,
        CfWaistPt As Point2d = Nothing, CbWaistPt As Point2d = Nothing,
        FMidHip As Point2d = Nothing, BMidHip As Point2d = Nothing
    ''' <summary>
    ''' Widths returned by GetSkirtDimensions; the A-line routines use FWaist minus FCwd and BWaist
    ''' minus BCwd as target waist arc lengths, and the gored back uses BCwd plus BDart to place a
    ''' label.
    ''' </summary>
    Dim FWaist As Double = 0, BWaist As Double = 0,
        BCwd As Double = 0, BDart As Double = 0, FDart As Double = 0
    ''' <summary>
    ''' Holds the distance between the pivot and the point handed to the next LinePt call; it is
    ''' recomputed before every such call because LinePt often writes its result back into one of
    ''' its input points.
    ''' </summary>
    Dim LegLength As Double = 0

    Dim P0 As Point2d = Nothing
    Dim P1 As Point2d = Nothing,
        P2 As Point2d = Nothing,
        P3 As Point2d = Nothing
    Dim FSideWaist As Point2d = Nothing
    Dim CenterHem As Point2d = Nothing,
        Int1 As Point2d = Nothing
    Dim RDart1 As Point2d = Nothing,
        RDart2 As Point2d = Nothing
    Dim LDart1 As Point2d = Nothing,
        LDart2 As Point2d = Nothing
    Dim DartPt1 As Point2d = Nothing, DartPt2 As Point2d = Nothing
    ''' <summary>
    ''' Either the flare angle from INCHtoRAD or, in the A-line routines, half the dart angle;
    ''' several gored branches do not recompute it and use the value left by an earlier panel.
    ''' </summary>
    Dim dAngle As Double = 0.0
    Dim FCwd As Double = 0.0

    Dim MidDart1 As Point2d = Nothing

    ''' <summary>
    ''' Stays -1 until the first GetLayer call fills it.
    ''' </summary>
    Dim iLayerNum As Integer = -1

#End Region

#Region "Sheath Flared Elastic Waist Skirts"
    Dim FSidePivot As Point2d = Nothing,
        BSidePivot As Point2d = Nothing
    ''' <summary>
    ''' This subroutine draws the front of the sheath flared skirt pattern.
    ''' </summary>
    Friend Sub FlaredElasticSkirtFront()
        ' The order is fixed: dimensions, dart point, hem, center seam, then the side seam is
        ' tilted by the flare angle, and only after that are the waist, side, hem, grain and label
        ' drawn from the tilted points.
        Try

            ' The front layer is selected first, so the seam lines from SkirtFrontSeams and
            ' everything drawn below go to the same iLayerNum and colLayerColor.
            GetLayer(iLayerNum, colLayerColor, LayerIndex.Front)

            ' Refills the shared waist and hip points and widths for the current measurements;
            ' every later step reads them, so nothing earlier in the routine may rely on them.
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
                BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' Sets RDart1, LDart1 and DartPt1; only DartPt1 is used below, as the pivot for
            ' turning the side waist.
            CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            ' Writes the center-front hem into CfHem and a first side hem into FSideHem; FSideHem
            ' is replaced a few steps later, once the side seam has been tilted.
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' Squares the side waist directly above the side hip before the tilt, so the side seam
            ' starts vertical and its slant comes only from dAngle.
            FSideWaist.X = FSideHip.X

            dpP1.X = 0.0
            dpP1.Y = 0.0
            ' Converts the HemFlare setting into dAngle, with the center-front waist and the
            ' origin set just above as the reference points.
            dAngle = INCHtoRAD(CfWaistPt, dpP1, udtSetting.HemFlare)

            ' LegLength is measured before LinePt writes into FSideWaist, because the output
            ' overwrites that same point; the front passes -dAngle and the back passes +dAngle, so
            ' the two pieces tilt to opposite sides.
            LegLength = LINELENGTH(DartPt1, FSideWaist)
            LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)

            ' The waist is measured as a straight line after the tilt, because the side waist has
            ' just moved.
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            ' FSideHip still holds the untilted hip at this point; the hem direction is found from
            ' the tilted waist toward it, with -dAngle passed again.
            LegLength = LINELENGTH(FSideHip, FSideWaist)
            LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHem)

            ' Places the side hem FinLength minus SsDrop from the tilted side waist; for example,
            ' FinLength 25 and SsDrop 1 give 24.
            Locate(FSideWaist, FSideHem, udtSetting.FinLength - udtSetting.SsDrop, FSideHem)
            ' The hip is then put HipDepth down the same waist-to-hem line, for example 8 below
            ' the side waist; this has to follow the hem step because it measures along that line.
            Locate(FSideWaist, FSideHem, udtSetting.HipDepth, FSideHip)

            ' Casing styles draw the waist through the casing routine, the tucked-facing placket
            ' draws the waist line and then its side placket, and every other style draws just the
            ' waist line.
            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband, WaistStyles.CasingbandwithDrawstring
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case WaistStyles.PlacketClosurewithTuckedFacing
                    AddLineBP(CfWaistPt, FSideWaist)
                    FrontSidePlacketClosure(CfWaistPt, FSideWaist, FSideHip)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select

            ' Hip notch marker on the side seam, placed for every waist and closure style.
            FilledRectangleMarking(FSideHip)

            ' A side button closure or a tucked-facing placket leaves the waist-to-hip stretch as
            ' markings only, so the seam line starts at the hip; otherwise one line runs from
            ' waist to hem.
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

            ' Middle point for the hem curve: 0.25 left of center front at hem level, Y 0.
            dpP1.X = -0.25
            dpP1.Y = 0.0

            ' The Straight wrap shape uses DrawHemlineCurve, the four listed shapes use AddArcBP,
            ' and any other text draws no hem here, though the hem length below is still computed.
            Select Case udtStyleText.SkirtWrapShape
                Case "Straight"
                    DrawHemlineCurve(FSideHem, dpP1, CfHem)
                Case "Diagonal", "Rounded", "Curved", "Scalloped"
                    AddArcBP(FSideHem, dpP1, CfHem)
            End Select

            ' Hem length runs from CfHem to FSideHem through the same middle point, plus the extra
            ' held in gdFHemlineExt.
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            ' Vertical grainline halfway across the hip width, from 2 below the waist down to 2
            ' above the hem; for example, FSideHip.X 10 puts it at X 5.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideHip.X / 2
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)

            ' Bias grainline around hip level, from 3 above to 5 below FSideHip, drawn at minus
            ' gd45Angle.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = FSideHip.Y + 3
            dpP1.X = FSideHip.X / 2
            dpP1.Y = FSideHip.Y - 5
            DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            ' Seam and hem allowances are added only when SeamAll is positive; the front hem
            ' allowance is drawn only for the Straight wrap shape, while AddSeams runs for every
            ' shape.
            If udtSetting.SeamAll > 0 Then

                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        DrawSheathFlaredFrontHemline(FSideHip, FSideHem, 0)
                    Case Else
                End Select

                AddSeams(PieceCode.LeftFront1, colLFront, True)
            End If

            ' Label 4 left of center front and 4 below the waist; gsPieceName is set before
            ' DrawStyleText reads it.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, PieceCode.LeftFront1)

        Catch ex As Exception
            ' Any exception ends the front drawing here, and GeneralError receives it together
            ' with the method name read through reflection.
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This subroutine draws the back of the sheath flared skirt pattern.
    ''' </summary>
    Friend Sub FlaredElasticSkirtBack()
        ' Mirrors the front steps on the back layer but has no exception handler, so an error
        ' reaches the caller; after drawing, the finished back is moved with SeparatePieces.
        GetLayer(iLayerNum, colLayerColor, LayerIndex.Back)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
            BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' Called with LDart1 and RDart1 in the opposite order from the front helper; only DartPt1
        ' is used below, as the pivot.
        CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        ' Squares the side waist over the side hip before the tilt; the back then passes +dAngle,
        ' the opposite sign from the front.
        BSideWaist.X = BSideHip.X

        dpP1.X = 0.0
        dpP1.Y = 0.0
        ' Same flare conversion as the front, with the center-back waist and the origin as
        ' reference points.
        dAngle = INCHtoRAD(CbWaistPt, dpP1, udtSetting.HemFlare)
        LegLength = LINELENGTH(DartPt1, BSideWaist)
        LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)
        ' Straight back waist length, measured after the side waist has moved.
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        LegLength = LINELENGTH(BSideHip, BSideWaist)
        LinePt(BSideWaist, BSideHip, LegLength, dAngle, BSideHem)

        ' Hem at FinLength minus SsDrop from the tilted side waist, then the hip at HipDepth along
        ' that same line; the hip must come second because it is placed on the waist-to-hem line.
        Locate(BSideWaist, BSideHem, udtSetting.FinLength - udtSetting.SsDrop, BSideHem)
        Locate(BSideWaist, BSideHem, udtSetting.HipDepth, BSideHip)

        ' Waist drawing is chosen by style as on the front, using the back casing and back placket
        ' routines.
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

        ' The seam is left open between waist and hip for a side button closure or tucked-facing
        ' placket; otherwise one side line runs from waist to hem.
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

        ' Hem middle point 0.25 right of center back at CbHem's level; the back always uses
        ' DrawHemlineCurve, whatever the wrap shape.
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbHem.Y

        DrawHemlineCurve(CbHem, dpP1, BSideHem)

        ' Back hem length runs from CbHem to BSideHem through the same middle point, plus
        ' gdBHemlineExt.
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        ' Grainline 3 right of center back, from 2 below the waist to 2 above the hem; the bias
        ' line below uses the same X around hip level.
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

        ' A side button closure adds its back closure after the main outline is in place.
        If udtStyle.LClosure = ClosureStyles.ButtonClosureatSideSeam Then
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If

        ' For a seated figure a hip dart is drawn between the side waist and hip and assigned to
        ' LeftBack1.
        If udtMeas.SeatedFigure Then
            DrawBackHipDart(BSideWaist, BSideHip, PieceCode.LeftBack1, colLBack)
        End If

        ' With seams on, the back hem allowance is drawn for every wrap shape before AddSeams.
        If udtSetting.SeamAll > 0 Then

            DrawSheathFlaredBackHemline(BSideHip, BSideHem, 0)

            AddSeams(PieceCode.LeftBack1, colLBack, True)
        End If

        ' Label X is -(gdBodyWidth - 2); for example, gdBodyWidth 20 puts it at X -18, 4 below the
        ' waist.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, PieceCode.LeftBack1)

        ' dpP0 is reused: after the label it goes to GetSeparatePiecesBackOffset and then to
        ' SeparatePieces for LeftBack1.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(PieceCode.LeftBack1, dpP0)
    End Sub

#End Region

#Region "A-Line Flared Elastic Waist Skirts"
    ''' <summary>
    ''' This subroutine draws the front of the A-Line flared skirt pattern.
    ''' </summary>
    Friend Sub ALineElasticSkirtFront()
        ' The whole side, from waist down, is turned with LinePt about a dart point lowered to hip
        ' level by half the dart angle; the waist and hip curve lengths are then restored along
        ' arcs with LocatePtArc.
        Try

            GetLayer(iLayerNum, colLayerColor, LayerIndex.Front)

            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
                BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)


            ' Mid-hip point 0.25 above the side hip; it serves as the middle point of the
            ' waist-to-hip side curve.
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            ' Moves the dart point to HipDepth below the side waist so the pivot sits at hip
            ' level; for example, side waist Y 25 and HipDepth 8 give Y 17.
            DartPt1.Y = FSideWaist.Y - udtSetting.HipDepth

            ' The hip curve length is measured before any point moves and kept in the module
            ' field, so the relocations below can restore it and the A-line back can reuse it.
            HipCurveLength = LENGTHOFARC(FSideWaist, FMidHip, FSideHip)

            ' dAngle becomes half the angle at DartPt1 between RDart1 and LDart1; for example, a
            ' dart angle of 0.1 rad turns the side by 0.05.
            dAngle = CalcAngle(DartPt1, RDart1, LDart1)
            dAngle = dAngle / 2

            ' Each leg length is taken from the pivot before LinePt writes the turned point back
            ' into the same variable.
            LegLength = LINELENGTH(FSideWaist, DartPt1)
            LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)

            ' Places the side waist on the waist arc from LDart1 through a point 0.25 left of it,
            ' at the length FWaist minus FCwd; for example, FWaist 8 and FCwd 3.5 give 4.5.
            dpP1.X = LDart1.X - 0.25
            dpP1.Y = LDart1.Y
            LocatePtArc(LDart1, dpP1, FSideWaist, FWaist - FCwd, FSideWaist)

            ' Hip and mid-hip are turned about the same pivot by the same angle, so the side shape
            ' turns as one.
            LegLength = LINELENGTH(FSideHip, DartPt1)
            LinePt(DartPt1, FSideHip, LegLength, -dAngle, FSideHip)

            LegLength = LINELENGTH(FMidHip, DartPt1)
            LinePt(DartPt1, FMidHip, LegLength, -dAngle, FMidHip)

            ' Re-places the hip so the curve from the new side waist through the mid-hip keeps its
            ' earlier length, then sets the mid-hip 0.25 short of that length.
            LocatePtArc(FSideWaist, FMidHip, FSideHip, HipCurveLength, FSideHip)

            LocatePtArc(FSideWaist, FMidHip, FSideHip,
            HipCurveLength - 0.25, FMidHip)

            ' If the mid-hip has landed above the side waist, it is placed again with the negated
            ' length.
            If FMidHip.Y > FSideWaist.Y Then
                LocatePtArc(FSideWaist, FMidHip, FSideHip,
                -(HipCurveLength - 0.25), FMidHip)
            End If

            ' The side hem starts directly below the turned hip at Y 0 and is turned about DartPt1
            ' like the rest of the side.
            dpP0.X = FSideHip.X
            dpP0.Y = 0.0
            LegLength = LINELENGTH(DartPt1, dpP0)
            LinePt(DartPt1, dpP0, LegLength, -dAngle, FSideHem)

            ' Waist drawn as an arc from center front through the point 0.25 left of LDart1 to the
            ' side waist; the same arc's length becomes gdFWaistLength.
            dpP1.X = LDart1.X - 0.25
            dpP1.Y = LDart1.Y
            AddArcBP(CfWaistPt, dpP1, FSideWaist)
            gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP1, FSideWaist)

            AddArcBP(FSideWaist, FMidHip, FSideHip)

            AddLineBP(FSideHip, FSideHem)
            FilledRectangleMarking(FSideHip)

            ' Hem middle point 0.25 left of center front at Y 0; this front always uses
            ' DrawHemlineCurve.
            dpP1.X = -0.25
            dpP1.Y = 0.0

            DrawHemlineCurve(FSideHem, dpP1, CfHem)

            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            ' Grainline halfway across the turned hip width, from 2 below the waist to 2 above the
            ' hem.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideHip.X / 2
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)

            ' With seams on, the front hem allowance is drawn for every wrap shape.
            If udtSetting.SeamAll > 0 Then

                DrawSheathFlaredFrontHemline(FSideHip, FSideHem, 0)

                AddSeams(PieceCode.LeftFront1, colLFront, True)
            End If

            ' For DressCoatorRobe or code 16, the front kick pleat depends on the upper closure;
            ' for all other garments, on the lower closure. Both cases also need a hemlined hem
            ' and the front kick-pleat flag.
            Select Case giGarmentType
                Case GarmentCode.DressCoatorRobe, 16
                    If udtStyle.UClosure = ClosureStyles.ClosureonSide And udtStyle.HemlineTreatment = HemlineStyles.Hemlined And udtStyle.FKickPleat Then
                        DrawFrontKickPleat(0)
                    End If
                Case Else
                    If udtStyle.LClosure = ClosureStyles.ClosureonSide And udtStyle.HemlineTreatment = HemlineStyles.Hemlined And udtStyle.FKickPleat Then
                        DrawFrontKickPleat(0)
                    End If
            End Select

            ' Label 4 left of center front and 4 below the waist.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, PieceCode.LeftFront1)

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub


    ''' <summary>
    ''' This subroutine draws the back of the A-Line flared skirt pattern.
    ''' </summary>
    Friend Sub ALineElasticSkirtBack()
        ' Back counterpart of the A-line front; HipCurveLength is not measured here, so this
        ' routine uses the value ALineElasticSkirtFront last stored and must run after it.
        GetLayer(iLayerNum, colLayerColor, LayerIndex.Back)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
            BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        DartPt1.Y = BSideWaist.Y - udtSetting.HipDepth

        ' Half the back dart angle, passed with a positive sign so the back side turns the
        ' opposite way from the front.
        dAngle = CalcAngle(DartPt1, RDart1, LDart1)
        dAngle = dAngle / 2

        LegLength = LINELENGTH(BSideWaist, DartPt1)
        LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)

        ' Side waist placed on the arc from RDart1 through a point 0.25 right of it, at BWaist
        ' minus BCwd.
        dpP1.X = RDart1.X + 0.25
        dpP1.Y = RDart1.Y
        LocatePtArc(RDart1, dpP1, BSideWaist, BWaist - BCwd, BSideWaist)

        LegLength = LINELENGTH(BSideHip, DartPt1)
        LinePt(DartPt1, BSideHip, LegLength, dAngle, BSideHip)

        LegLength = LINELENGTH(BMidHip, DartPt1)
        LinePt(DartPt1, BMidHip, LegLength, dAngle, BMidHip)

        ' Hip and mid-hip are placed on the back side curve using the front's HipCurveLength, with
        ' the same negative-length retry if the mid-hip ends up above the waist.
        LocatePtArc(BSideWaist, BMidHip, BSideHip, HipCurveLength, BSideHip)
        LocatePtArc(BSideWaist, BMidHip, BSideHip,
            HipCurveLength - 0.25, BMidHip)

        If BMidHip.Y > BSideWaist.Y Then
            LocatePtArc(BSideWaist, BMidHip, BSideHip,
                -(HipCurveLength - 0.25), BMidHip)
        End If


        ' The side hem is turned about DartPt1 from below the turned hip, then set FinLength minus
        ' HipDepth below the hip along the seam; for example, 25 and 8 give 17.
        dpP0.X = BSideHip.X
        dpP0.Y = 0.0
        LegLength = LINELENGTH(DartPt1, dpP0)
        LinePt(DartPt1, dpP0, LegLength, dAngle, BSideHem)

        Locate(BSideHip, BSideHem, udtSetting.FinLength - udtSetting.HipDepth, BSideHem)

        dpP1.X = RDart1.X + 0.25
        dpP1.Y = RDart1.Y
        AddArcBP(CbWaistPt, dpP1, BSideWaist)
        gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP1, BSideWaist)

        ' Mid-hip X is reset to the hip X just before the curve is drawn, so the middle point sits
        ' straight above the hip.
        BMidHip.X = BSideHip.X
        AddArcBP(BSideWaist, BMidHip, BSideHip)
        AddLineBP(BSideHip, BSideHem)
        FilledRectangleMarking(BSideHip)

        ' Hem middle point 0.25 right of center back at Y 0.
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = 0.0
        DrawHemlineCurve(CbHem, dpP1, BSideHem)

        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        ' Grainline 4 inside the side hip, from 2 below the center-front waist level to 2 above
        ' the hem.
        dpP0.X = BSideHip.X - 4
        dpP0.Y = CfWaistPt.Y - 2
        dpP1.X = BSideHip.X - 4
        dpP1.Y = 2
        DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then

            DrawSheathFlaredBackHemline(BSideHip, BSideHem, 0)

            AddSeams(PieceCode.LeftBack1, colLBack, True)
        End If

        ' For DressCoatorRobe or code 16, a back kick pleat needs a zipper at the center-back seam
        ' as the back closure; for other garments the lower closure must be on the back. Both also
        ' need a hemlined hem and the back kick-pleat flag.
        Select Case giGarmentType
            Case GarmentCode.DressCoatorRobe, 16
                If udtStyle.BClosure = ClosureStyles.ZipperClosureatCenterBackSeam And udtStyle.HemlineTreatment = HemlineStyles.Hemlined And udtStyle.BKickPleat Then
                    DrawBackKickPleat(0)
                End If
            Case Else
                If udtStyle.LClosure = ClosureStyles.ClosureonBack And udtStyle.HemlineTreatment = HemlineStyles.Hemlined And udtStyle.BKickPleat Then
                    DrawBackKickPleat(0)
                End If
        End Select

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, PieceCode.LeftBack1)

        ' The back offset is fetched into dpP0 and used to move LeftBack1.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(PieceCode.LeftBack1, dpP0)
    End Sub

#End Region

#Region "Flared Goreded Elastic Skirts"

    ''' <summary>
    ''' This subroutine draws the front of the flared gored skirt pattern.
    ''' </summary>
    Friend Sub FlaredGoredElasticSkirtFront()

        ' Splits the front along the dart line into a side-front gore, drawn first on its own
        ' layer, and a center-front gore on the front layer. FlareDepth sets where flaring starts,
        ' and each gore edge is turned by an angle from one third of HemFlare.
        Try
            ' BackFHem takes the center-front hem, BackFDartLeft is where the side seam starts to
            ' flare, and BackFDartRight is where the dart-line edge starts to flare.
            Dim BackFHem As New Point2d,
                BackFDartLeft As New Point2d,
                BackFDartRight As New Point2d

            GetLayer(iLayerNum, colLayerColor, LayerIndex.Front)

            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
            BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            ' The center-front hem goes into BackFHem; CfHem is not touched by this routine.
            CalcFrontSkirtHemline(BackFHem, FSideHip, FSideHem)

            ' Squares the side waist over the hip and moves both dart ends onto DartPt1's X, so
            ' the dart becomes one vertical seam line between the two gores.
            FSideWaist.X = FSideHip.X
            LDart1.X = DartPt1.X
            RDart1.X = DartPt1.X

            ' The casing is drawn before the seams and the gore split, using RDart1 at its
            ' collapsed position.
            DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip)

            SkirtFrontSeams(CfWaistPt, BackFHem, iLayerNum, colLayerColor)

            ' The dart ends are collapsed again after the casing and seam calls, so the gore
            ' drawing below starts from DartPt1.X.
            RDart1.X = DartPt1.X
            LDart1.X = DartPt1.X

            If udtStyle.LWaist = WaistStyles.Casingband Then
                FSideWaist.X = FSideHip.X
            End If

            ' From here until the switch back to the Front layer, every line belongs to the
            ' side-front gore.
            GetLayer(iLayerNum, colLayerColor, LayerIndex.LeftSideFront)

            ' Both hem points of the side-front gore start at the dart's X on the hem line, Y 0,
            ' and are turned outward below.
            FCenterHem.X = DartPt1.X
            FCenterHem.Y = 0.0
            SideFrontHem.X = DartPt1.X
            SideFrontHem.Y = 0.0

            ' With HipDepth 8: FlareDepth 0 flares from the waist, 5 from 5 down the side, 8 from
            ' the hip, and 10 from 2 below the hip; a negative FlareDepth also takes the "less
            ' than HipDepth" branch when HipDepth is positive.
            If udtSetting.FlareDepth = 0 Then
                BackFDartRight.X = DartPt1.X
                BackFDartRight.Y = DartPt1.Y
                BackFDartLeft.X = FSideWaist.X
                BackFDartLeft.Y = FSideWaist.Y

                dpP1.X = FSideWaist.X
                dpP1.Y = SideFrontHem.Y

                ' One third of HemFlare goes into this angle; the ten-gored routines use one
                ' fifth.
                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)
                AddLineBP(LDart1, DartPt1)
                FilledRectangleMarking(DartPt1)

                LegLength = LINELENGTH(FSideHip, FSideWaist)
                ' The side hem is turned by -dAngle and the dart-line hem by +dAngle, so the
                ' gore's two edges turn in opposite directions; the side hem is then set FinLength
                ' minus SsDrop from the waist.
                LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHem)
                Locate(FSideWaist, FSideHem, udtSetting.FinLength - udtSetting.SsDrop, FSideHem)

                AddLineBP(FSideWaist, FSideHem)

                LegLength = LINELENGTH(BackFDartRight, SideFrontHem)
                LinePt(BackFDartRight, SideFrontHem, LegLength, dAngle, SideFrontHem)
                AddLineBP(BackFDartRight, SideFrontHem)

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then

                BackFDartRight.X = DartPt1.X
                BackFDartRight.Y = DartPt1.Y

                Select Case udtStyle.LWaist
                    Case WaistStyles.Casingband
                        ' Casing styles keep a straight side down to the flare start; other styles
                        ' measure FlareDepth along the hip curve, with a middle point 0.25 above
                        ' the hip, and draw that stretch as an arc.
                        Locate(FSideWaist, FSideHip, udtSetting.FlareDepth, BackFDartLeft)
                        AddLineBP(FSideWaist, BackFDartLeft)
                    Case Else
                        dpP1.X = FSideHip.X
                        dpP1.Y = FSideHip.Y + 0.25
                        LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, BackFDartLeft)
                        dpP1.X = BackFDartLeft.X
                        dpP1.Y = BackFDartLeft.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, BackFDartLeft)
                End Select

                dpP1.X = BackFDartLeft.X
                dpP1.Y = SideFrontHem.Y

                ' The angle is taken at the flare start, and the side hem comes from turning the
                ' point straight below it at hem level by -dAngle.
                dAngle = INCHtoRAD(BackFDartLeft, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(BackFDartLeft, dpP1)
                LinePt(BackFDartLeft, dpP1, LegLength, -dAngle, FSideHem)
                AddLineBP(BackFDartLeft, FSideHem)

                ' Both outcomes draw the dart leg LDart1 to DartPt1, the gore edge from DartPt1 to
                ' its turned hem, and the dart-point marker.
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    BackFDartRight.X = DartPt1.X
                    BackFDartRight.Y = DartPt1.Y

                    LegLength = LINELENGTH(BackFDartRight, SideFrontHem)
                    LinePt(BackFDartRight, SideFrontHem, LegLength, dAngle, SideFrontHem)

                    AddLineBP(LDart1, DartPt1)
                    AddLineBP(BackFDartRight, SideFrontHem)
                    FilledRectangleMarking(DartPt1)
                Else
                    BackFDartRight.X = DartPt1.X
                    BackFDartRight.Y = DartPt1.Y

                    LegLength = LINELENGTH(BackFDartRight, SideFrontHem)
                    LinePt(BackFDartRight, SideFrontHem, LegLength, dAngle, SideFrontHem)

                    AddLineBP(LDart1, DartPt1)
                    AddLineBP(BackFDartRight, SideFrontHem)
                    FilledRectangleMarking(DartPt1)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                ' BackFDartRight.Y starts at minus LFDartLength, but both branches below replace
                ' it before it is used.
                BackFDartRight.X = DartPt1.X
                BackFDartRight.Y = -udtSetting.LFDartLength
                BackFDartLeft.X = FSideHip.X
                BackFDartLeft.Y = FSideHip.Y

                ' Side from waist to hip: straight for casing (markings only with a side button
                ' closure), otherwise an arc through a point 0.25 above the hip.
                Select Case udtStyle.LWaist
                    Case WaistStyles.Casingband
                        Select Case udtStyle.LClosure
                            Case ClosureStyles.ButtonClosureatSideSeam
                                DrawMarkings(FSideWaist, FSideHip)
                            Case Else
                                AddLineBP(FSideWaist, FSideHip)
                        End Select
                    Case Else
                        dpP1.X = FSideHip.X
                        dpP1.Y = FSideHip.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHip)
                End Select

                dpP1.X = BackFDartLeft.X
                dpP1.Y = SideFrontHem.Y

                dAngle = INCHtoRAD(BackFDartLeft, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(BackFDartLeft, dpP1)
                LinePt(BackFDartLeft, dpP1, LegLength, -dAngle, FSideHem)
                AddLineBP(BackFDartLeft, FSideHem)

                ' When FlareDepth reaches the dart length, the dart-line edge runs straight from
                ' DartPt1 down to hip level and flares from there; otherwise it flares straight
                ' from DartPt1.
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    BackFDartRight.Y = FSideHip.Y

                    LegLength = LINELENGTH(BackFDartRight, SideFrontHem)
                    LinePt(BackFDartRight, SideFrontHem, LegLength, dAngle, SideFrontHem)

                    AddLineBP(LDart1, DartPt1)
                    AddLineBP(DartPt1, BackFDartRight)
                    AddLineBP(BackFDartRight, SideFrontHem)
                    FilledRectangleMarking(DartPt1)
                Else
                    BackFDartRight.Y = DartPt1.Y

                    LegLength = LINELENGTH(BackFDartRight, SideFrontHem)
                    LinePt(BackFDartRight, SideFrontHem, LegLength, dAngle, SideFrontHem)

                    AddLineBP(LDart1, DartPt1)
                    AddLineBP(BackFDartRight, SideFrontHem)
                    FilledRectangleMarking(DartPt1)
                End If

            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                Select Case udtStyle.LWaist
                    Case WaistStyles.Casingband
                        Select Case udtStyle.LClosure
                            Case ClosureStyles.ButtonClosureatSideSeam
                                DrawMarkings(FSideWaist, FSideHip)
                            Case Else
                                AddLineBP(FSideWaist, FSideHip)
                        End Select
                    Case Else
                        dpP1.X = FSideHip.X
                        dpP1.Y = FSideHip.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHip)
                End Select

                ' Flaring starts FlareDepth minus HipDepth below the hip along the side seam, for
                ' example 10 and 8 give 2; the dart-line edge drops to that same Y before it
                ' flares.
                Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BackFDartLeft)
                AddLineBP(FSideHip, BackFDartLeft)

                dpP1.X = BackFDartLeft.X
                dpP1.Y = SideFrontHem.Y

                dAngle = INCHtoRAD(BackFDartLeft, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(BackFDartLeft, dpP1)
                LinePt(BackFDartLeft, dpP1, LegLength, -dAngle, FSideHem)
                AddLineBP(BackFDartLeft, FSideHem)

                AddLineBP(LDart1, DartPt1)
                FilledRectangleMarking(DartPt1)

                BackFDartRight.X = DartPt1.X
                BackFDartRight.Y = BackFDartLeft.Y

                AddLineBP(DartPt1, BackFDartRight)

                LegLength = LINELENGTH(BackFDartRight, SideFrontHem)
                LinePt(BackFDartRight, SideFrontHem, LegLength, dAngle, SideFrontHem)

                AddLineBP(BackFDartRight, SideFrontHem)
            End If

            ' The side-front gore's waist runs from LDart1 to the side waist; the center gore's
            ' part is added after the layer switch.
            gdFWaistLength = LINELENGTH(LDart1, FSideWaist)

            ' Grainline 2 left of the dart line, from 2 below the waist to 2 above the side hem.
            dpP0.X = LDart1.X - 2
            dpP0.Y = LDart1.Y - 2
            dpP1.X = LDart1.X - 2
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)
            ' Measuring point 3 left of SideFrontHem and 0.25 below it; it is used only for the
            ' arc length, since DrawHemline takes just the two ends.
            dpP1.X = SideFrontHem.X - 3
            dpP1.Y = SideFrontHem.Y - 0.25
            DrawHemline(FSideHem, SideFrontHem)

            gdFHemline = LENGTHOFARC(SideFrontHem, dpP1, FSideHem) +
            gdFHemlineExt

            ' Back on the front layer for the center-front gore; dAngle and BackFDartRight still
            ' hold the values set in the side-front branch above.
            GetLayer(iLayerNum, colLayerColor, LayerIndex.Front)

            ' Adds the center gore's waist, center front to RDart1, to the side-front part.
            gdFWaistLength = gdFWaistLength + LINELENGTH(CfWaistPt, RDart1)

            ' This test uses LFDartLength rather than HipDepth: up to the dart length, the center
            ' gore flares from DartPt1; beyond it, the edge first drops straight to
            ' BackFDartRight.
            If udtSetting.FlareDepth = 0 Then

                AddLineBP(RDart1, DartPt1)
                FilledRectangleMarking(DartPt1)

                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y

                LegLength = LINELENGTH(DartPt1, FCenterHem)
                LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)

                AddLineBP(DartPt1, FCenterHem)

                ' With two gores, the center-front edge is also turned, by +dAngle about the waist
                ' point, so the center line flares too.
                If udtStyle.NumGores = 2 Then
                    LegLength = LINELENGTH(CfWaistPt, BackFHem)
                    LinePt(CfWaistPt, BackFHem, LegLength, dAngle, BackFHem)
                    AddLineBP(CfWaistPt, BackFHem)
                End If

            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then

                AddLineBP(RDart1, DartPt1)
                FilledRectangleMarking(DartPt1)

                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y

                LegLength = LINELENGTH(DartPt1, FCenterHem)
                LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)

                AddLineBP(DartPt1, FCenterHem)

                If udtStyle.NumGores = 2 Then
                    LegLength = LINELENGTH(CfWaistPt, BackFHem)
                    LinePt(CfWaistPt, BackFHem, LegLength, dAngle, BackFHem)
                    AddLineBP(CfWaistPt, BackFHem)
                End If

            Else

                AddLineBP(RDart1, DartPt1)
                FilledRectangleMarking(DartPt1)

                AddLineBP(DartPt1, BackFDartRight)
                FCenterHem.X = BackFDartRight.X
                FCenterHem.Y = FCenterHem.Y

                LegLength = LINELENGTH(BackFDartRight, FCenterHem)
                LinePt(BackFDartRight, FCenterHem, LegLength, -dAngle, FCenterHem)

                AddLineBP(BackFDartRight, FCenterHem)

                ' Two gores with a deep flare: center front stays straight at X 0 down to the
                ' flare start, then turns outward to the hem.
                If udtStyle.NumGores = 2 Then
                    dpP1.X = 0.0
                    dpP1.Y = BackFDartRight.Y

                    AddLineBP(CfWaistPt, dpP1)

                    LegLength = LINELENGTH(dpP1, BackFHem)
                    LinePt(dpP1, BackFHem, LegLength, dAngle, BackFHem)
                    AddLineBP(dpP1, BackFHem)
                End If
            End If

            ' The Straight wrap shape gets only markings along the center-gore hem; other shapes
            ' draw it as a line.
            Select Case udtStyleText.SkirtWrapShape
                Case "Straight"
                    DrawMarkings(BackFHem, FCenterHem)
                Case Else
                    AddLineBP(BackFHem, FCenterHem)
            End Select

            ' Adds the straight center-gore hem to the side-front arc length already stored.
            gdFHemline = gdFHemline + LINELENGTH(BackFHem, FCenterHem)

            ' The hemline allowance uses both gores' flare starts and hem ends; it and AddSeams
            ' for both pieces run only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then
                DrawFlaredGoredFrontHemline(BackFHem, DartPt1, DartPt1, FSideHip, FCenterHem, SideFrontHem, FSideHem, 0)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(PieceCode.LeftFront1, colLFront, True)
                AddSeams(PieceCode.LeftSideFront2, colLSFront, True)
            End If

            ' Both gores are labeled, but only the side-front gore is moved, using the front
            ' offset returned into dpP0.
            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, PieceCode.LeftFront1)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, PieceCode.LeftSideFront2)

            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(PieceCode.LeftSideFront2, dpP0)

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This subroutine draws the back of the flared gored skirt pattern.
    ''' </summary>
    Friend Sub FlaredGoredElasticSkirtBack()
        ' Back of the gored skirt: the side-back gore is drawn on its own layer, then the
        ' center-back gore on the back layer, with dAngle signs mirrored from the front and circle
        ' markers at the dart point. There is no exception handler. BackBSide marks where the side
        ' seam starts to flare and DartSideBackHem where the dart-line edge does.
        Dim BackBSide As New Point2d,
            DartSideBackHem As New Point2d

        GetLayer(iLayerNum, colLayerColor, LayerIndex.Back)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
            BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        BSideWaist.X = BSideHip.X
        LDart1.X = DartPt1.X
        RDart1.X = DartPt1.X


        ' The back casing is drawn with LDart1 at its collapsed X, before the seams.
        DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip)

        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        GetLayer(iLayerNum, colLayerColor, LayerIndex.LeftSideBack)

        RDart1.X = DartPt1.X
        LDart1.X = DartPt1.X

        BCenterHem.X = DartPt1.X
        BCenterHem.Y = 0.0
        SideBackHem.X = DartPt1.X
        SideBackHem.Y = 0.0

        If udtStyle.LWaist = WaistStyles.Casingband Then
            BSideWaist.X = BSideHip.X
        End If

        ' Same FlareDepth cascade as the front (zero, below, equal to or above HipDepth), with one
        ' third of HemFlare for the angle.
        If udtSetting.FlareDepth = 0 Then
            DartSideBackHem.X = DartPt1.X
            DartSideBackHem.Y = DartPt1.Y

            BackBSide.X = BSideWaist.X
            BackBSide.Y = BSideWaist.Y

            dpP1.X = BSideWaist.X
            dpP1.Y = SideBackHem.Y

            dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 3)

            AddLineBP(RDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            LegLength = LINELENGTH(BSideHip, BSideWaist)
            ' The side hem is turned by +dAngle and set FinLength minus SsDrop from the waist; the
            ' dart-line edge uses -dAngle.
            LinePt(BSideWaist, BSideHip, LegLength, dAngle, BSideHem)
            Locate(BSideWaist, BSideHem, udtSetting.FinLength - udtSetting.SsDrop, BSideHem)

            AddLineBP(BSideWaist, BSideHem)

            LegLength = LINELENGTH(DartSideBackHem, SideBackHem)
            LinePt(DartSideBackHem, SideBackHem, LegLength, -dAngle, SideBackHem)

            AddLineBP(DartSideBackHem, SideBackHem)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then

            DartSideBackHem.X = DartPt1.X
            DartSideBackHem.Y = DartPt1.Y

            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband
                    Locate(BSideWaist, BSideHip, udtSetting.FlareDepth, BackBSide)
                    AddLineBP(BSideWaist, BackBSide)
                Case Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BackBSide)
                    dpP1.X = BackBSide.X
                    dpP1.Y = BackBSide.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BackBSide)
            End Select

            dpP1.X = BackBSide.X
            dpP1.Y = SideBackHem.Y

            dAngle = INCHtoRAD(BackBSide, dpP1, udtSetting.HemFlare / 3)
            LegLength = LINELENGTH(BackBSide, dpP1)
            LinePt(BackBSide, dpP1, LegLength, dAngle, BSideHem)
            AddLineBP(BackBSide, BSideHem)

            AddLineBP(RDart1, DartPt1)

            ' Both outcomes draw the same dart leg, gore edge and circle marker.
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                DartSideBackHem.X = DartPt1.X
                DartSideBackHem.Y = DartPt1.Y

                LegLength = LINELENGTH(DartSideBackHem, SideBackHem)
                LinePt(DartSideBackHem, SideBackHem, LegLength, -dAngle, SideBackHem)

                AddLineBP(RDart1, DartPt1)
                AddLineBP(DartSideBackHem, SideBackHem)
                FilledCircleMarking(DartPt1)
            Else
                DartSideBackHem.X = DartPt1.X
                DartSideBackHem.Y = DartPt1.Y

                LegLength = LINELENGTH(DartSideBackHem, SideBackHem)
                LinePt(DartSideBackHem, SideBackHem, LegLength, -dAngle, SideBackHem)

                AddLineBP(RDart1, DartPt1)
                AddLineBP(DartSideBackHem, SideBackHem)
                FilledCircleMarking(DartPt1)
            End If

        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then

            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband
                    Select Case udtStyle.LClosure
                        Case ClosureStyles.ButtonClosureatSideSeam
                            DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHip)
            End Select

            dpP1.X = BSideHip.X
            dpP1.Y = SideBackHem.Y

            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 3)
            LegLength = LINELENGTH(BSideHip, dpP1)
            LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
            AddLineBP(BSideHip, BSideHem)

            ' When FlareDepth reaches LBDartLength, the dart-line edge drops straight to hip level
            ' before flaring.
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                DartSideBackHem.X = DartPt1.X
                DartSideBackHem.Y = BSideHip.Y

                LegLength = LINELENGTH(DartSideBackHem, SideBackHem)
                LinePt(DartSideBackHem, SideBackHem, LegLength, -dAngle, SideBackHem)

                AddLineBP(RDart1, DartPt1)
                AddLineBP(DartPt1, DartSideBackHem)
                AddLineBP(DartSideBackHem, SideBackHem)
                FilledCircleMarking(DartPt1)
            Else
                DartSideBackHem.Y = DartPt1.Y

                LegLength = LINELENGTH(DartSideBackHem, SideBackHem)
                LinePt(DartSideBackHem, SideBackHem, LegLength, -dAngle, SideBackHem)

                AddLineBP(RDart1, DartPt1)
                AddLineBP(DartSideBackHem, SideBackHem)
                FilledCircleMarking(DartPt1)
            End If

        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband
                    Select Case udtStyle.LClosure
                        Case ClosureStyles.ButtonClosureatSideSeam
                            DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHip)
            End Select

            ' Flaring starts FlareDepth minus HipDepth below the back hip; the dart-line edge
            ' drops to the same Y.
            Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BackBSide)
            AddLineBP(BSideHip, BackBSide)

            dpP1.X = BackBSide.X
            dpP1.Y = SideBackHem.Y

            dAngle = INCHtoRAD(BackBSide, dpP1, udtSetting.HemFlare / 3)
            LegLength = LINELENGTH(BackBSide, dpP1)
            LinePt(BackBSide, dpP1, LegLength, dAngle, BSideHem)
            AddLineBP(BackBSide, BSideHem)

            AddLineBP(RDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            DartSideBackHem.X = DartPt1.X
            DartSideBackHem.Y = BackBSide.Y
            AddLineBP(DartPt1, DartSideBackHem)

            LegLength = LINELENGTH(DartSideBackHem, SideBackHem)
            LinePt(DartSideBackHem, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(DartSideBackHem, SideBackHem)
        End If

        ' Measuring point 3 right of SideBackHem and 0.25 below it; the arc through it gives the
        ' side-back hem length.
        dpP1.X = SideBackHem.X + 3
        dpP1.Y = SideBackHem.Y - 0.25
        DrawHemline(BSideHem, SideBackHem)

        gdBHemline = LENGTHOFARC(SideBackHem, dpP1, BSideHem) + gdBHemlineExt

        ' The side-back gore's waist runs from RDart1 to the side; the center-back part is added
        ' after the layer switch.
        gdBWaistLength = LINELENGTH(RDart1, BSideWaist)
        ' Grainline 2 right of the dart line, from 2 below the waist to 2 above the side hem.
        dpP0.X = LDart1.X + 2
        dpP0.Y = LDart1.Y - 2
        dpP1.X = LDart1.X + 2
        dpP1.Y = BSideHem.Y + 2
        DrawGrainline(dpP0, dpP1)

        ' Back layer for the center-back gore; dAngle and DartSideBackHem carry over from the
        ' side-back branch.
        GetLayer(iLayerNum, colLayerColor, LayerIndex.Back)

        gdBWaistLength = gdBWaistLength + LINELENGTH(CbWaistPt, LDart1)

        ' With zero or shallow flare, the center-back gore flares from DartPt1; deeper flare first
        ' drops to the DartSideBackHem level set above.
        If udtSetting.FlareDepth = 0 Then
            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y

            LegLength = LINELENGTH(DartPt1, BCenterHem)
            LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)

            AddLineBP(DartPt1, BCenterHem)

            ' With two gores, the center-back edge is turned by -dAngle about CbWaistPt.
            If udtStyle.NumGores = 2 Then
                LegLength = LINELENGTH(CbWaistPt, CbHem)
                LinePt(CbWaistPt, CbHem, LegLength, -dAngle, CbHem)
                AddLineBP(CbWaistPt, CbHem)
            End If

        ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y

            LegLength = LINELENGTH(DartPt1, BCenterHem)
            LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)

            AddLineBP(DartPt1, BCenterHem)

            If udtStyle.NumGores = 2 Then
                LegLength = LINELENGTH(CbWaistPt, CbHem)
                LinePt(CbWaistPt, CbHem, LegLength, -dAngle, CbHem)
                AddLineBP(CbWaistPt, CbHem)
            End If

        Else
            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            ' Only X is set; Y keeps the flare-start level from the side-back branch.
            DartSideBackHem.X = DartPt1.X
            AddLineBP(DartPt1, DartSideBackHem)
            BCenterHem.X = DartSideBackHem.X
            BCenterHem.Y = BCenterHem.Y

            LegLength = LINELENGTH(DartSideBackHem, BCenterHem)
            LinePt(DartSideBackHem, BCenterHem, LegLength, dAngle, BCenterHem)

            AddLineBP(DartSideBackHem, BCenterHem)

            ' Two gores with a deep flare: center back stays straight down to that level, then
            ' turns outward to CbHem.
            If udtStyle.NumGores = 2 Then
                dpP1.X = CbWaistPt.X
                dpP1.Y = DartSideBackHem.Y

                AddLineBP(CbWaistPt, dpP1)

                LegLength = LINELENGTH(dpP1, CbHem)
                LinePt(dpP1, CbHem, LegLength, -dAngle, CbHem)
                AddLineBP(dpP1, CbHem)
            End If
        End If

        ' Center-back gore hem drawn as a line from CbHem to BCenterHem.
        DrawHemline(CbHem, BCenterHem)

        ' This is the center-back gore hem length.
        gdHemLength = LINELENGTH(CbHem, BCenterHem)
        ' The total back hem is the side-back arc plus this line.
        gdBHemline = gdBHemline + gdHemLength

        If udtSetting.SeamAll > 0 Then
            DrawFlaredGoredBackHemline(CbHem, DartPt1, DartPt1, BackBSide, BCenterHem, SideBackHem, BSideHem, 0)
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(PieceCode.LeftBack1, colLBack, True)
            AddSeams(PieceCode.LeftSideBack2, colLSBack, True)
        End If

        ' Labels: the back 1 inside the body width; the side back at minus (body width less BCwd
        ' and BDart) plus 0.5, for example 20, 3 and 1 give X -15.5.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, PieceCode.LeftBack1)

        dpP0.X = -(gdBodyWidth - (BCwd + BDart)) + 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, PieceCode.LeftSideBack2)
        ' The side back is moved by the back offset; the center back then moves 3 further left,
        ' with Y reset to 0.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(PieceCode.LeftSideBack2, dpP0)

        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        SeparatePieces(PieceCode.LeftBack1, dpP0)


    End Sub

#End Region

#Region "Flared Ten Goreded Elastic Skirts"

    ''' <summary>
    ''' This subroutine draws the front of the flared ten-gored skirt pattern.
    ''' </summary>
    Friend Sub FlaredTenGoredElasticSkirtFront()
        ' Splits the front at two dart lines into three panels, each on its own layer: an outer
        ' panel from DartPt2 to the side, a middle panel between the darts, and a center panel
        ' from center front to DartPt1. Each panel flares with an angle from one fifth of
        ' HemFlare, and the front hem total sums all three panel hems.
        Try
            ' BackFASide tracks the side flare start (later the DartPt2 edge), BackFBSide the
            ' dart-line flare start (later DartPt1), BackFHemRight the outer panel's dart-edge
            ' hem, and BackFBHem a copy kept for the hemline routine.
            Dim BackFHem As New Point2d,
                BackFASide As New Point2d,
                BackFHemRight As New Point2d,
                BackFBSide As New Point2d,
                BackFBHem As New Point2d

            ' Forces two front waist darts in udtStyle before the dimension and dart calls; the
            ' setting stays changed after the routine returns.
            udtStyle.NumFWaistDarts = 2

            GetLayer(iLayerNum, colLayerColor, LayerIndex.Front)

            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
                BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            CalcTwoFrontSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

            CalcFrontSkirtHemline(BackFHem, FSideHip, FSideHem)

            SkirtFrontSeams(CfWaistPt, BackFHem, iLayerNum, colLayerColor)

            ' The outer panel, from DartPt2 to the side seam, is drawn on this layer.
            GetLayer(iLayerNum, colLayerColor, LayerIndex.LeftCenterFront)

            FCenterHem.X = DartPt2.X
            FCenterHem.Y = 0.0
            SideFrontHem.X = DartPt2.X
            SideFrontHem.Y = 0.0
            BackFHemRight.X = DartPt2.X
            BackFHemRight.Y = 0.0

            ' Only casing styles square the side waist and move the dart ends onto their dart
            ' points here; other styles keep the dart ends as calculated.
            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband, WaistStyles.CasingbandwithDrawstring
                    FSideWaist.X = FSideHip.X
                    RDart1.X = DartPt1.X
                    LDart1.X = DartPt1.X
                    RDart2.X = DartPt2.X
                    LDart2.X = DartPt2.X
            End Select

            ' Same FlareDepth cascade as the gored skirt, with DartPt2 as the inner edge; HemFlare
            ' 6 puts 1.2 into this angle, against 2 in the gored routines.
            If udtSetting.FlareDepth = 0 Then
                BackFBSide.X = DartPt2.X
                BackFBSide.Y = DartPt2.Y
                BackFASide.X = FSideWaist.X
                BackFASide.Y = FSideWaist.Y

                dpP1.X = FSideWaist.X
                dpP1.Y = BackFHemRight.Y

                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 5)
                AddLineBP(LDart2, DartPt2)
                FilledRectangleMarking(DartPt2)

                LegLength = LINELENGTH(FSideHip, FSideWaist)
                LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHem)

                Locate(FSideWaist, FSideHem, udtSetting.FinLength - udtSetting.SsDrop, FSideHem)
                ' Tucked-facing placket: arc markings over the side hip curve, the placket
                ' closure, and a seam line from hip to hem only.
                Select Case udtStyle.LWaist
                    Case WaistStyles.PlacketClosurewithTuckedFacing
                        FMidHip.X = FSideHip.X
                        FMidHip.Y = FSideHip.Y + 0.25
                        DrawArcMarkings(FSideWaist, FMidHip, FSideHip)
                        FrontSidePlacketClosure(CfWaistPt, FSideWaist, FSideHip)
                        AddLineBP(FSideHip, FSideHem)
                    Case Else
                        AddLineBP(FSideWaist, FSideHem)
                End Select

                LegLength = LINELENGTH(BackFBSide, BackFHemRight)
                LinePt(BackFBSide, BackFHemRight, LegLength, dAngle, BackFHemRight)

                AddLineBP(BackFBSide, BackFHemRight)

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then

                BackFBSide.X = DartPt2.X
                BackFBSide.Y = DartPt2.Y

                Select Case udtStyle.LWaist
                    Case WaistStyles.Casingband
                        Locate(FSideWaist, FSideHip, udtSetting.FlareDepth, BackFASide)
                        AddLineBP(FSideWaist, BackFASide)
                    Case Else
                        dpP1.X = FSideHip.X
                        dpP1.Y = FSideHip.Y + 0.25
                        LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, BackFASide)
                        dpP1.X = BackFASide.X
                        dpP1.Y = BackFASide.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, BackFASide)
                End Select

                dpP1.X = BackFASide.X
                dpP1.Y = BackFHemRight.Y

                dAngle = INCHtoRAD(BackFASide, dpP1, udtSetting.HemFlare / 5)
                LegLength = LINELENGTH(BackFASide, dpP1)
                LinePt(BackFASide, dpP1, LegLength, -dAngle, FSideHem)
                AddLineBP(BackFASide, FSideHem)

                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    BackFBSide.X = DartPt2.X
                    BackFBSide.Y = DartPt2.Y

                    LegLength = LINELENGTH(BackFBSide, BackFHemRight)
                    LinePt(BackFBSide, BackFHemRight, LegLength, dAngle, BackFHemRight)

                    AddLineBP(LDart2, DartPt2)
                    AddLineBP(BackFBSide, BackFHemRight)
                    FilledRectangleMarking(DartPt2)
                Else
                    BackFBSide.X = DartPt2.X
                    BackFBSide.Y = DartPt2.Y

                    LegLength = LINELENGTH(BackFBSide, BackFHemRight)
                    LinePt(BackFBSide, BackFHemRight, LegLength, dAngle, BackFHemRight)

                    AddLineBP(LDart2, DartPt2)
                    AddLineBP(BackFBSide, BackFHemRight)
                    FilledRectangleMarking(DartPt2)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then

                BackFBSide.X = DartPt2.X
                BackFBSide.Y = -udtSetting.LFDartLength
                BackFASide.X = FSideHip.X
                BackFASide.Y = FSideHip.Y

                Select Case udtStyle.LWaist
                    Case WaistStyles.Casingband
                        Select Case udtStyle.LClosure
                            Case ClosureStyles.ButtonClosureatSideSeam
                                DrawMarkings(FSideWaist, FSideHip)
                            Case Else
                                AddLineBP(FSideWaist, FSideHip)
                        End Select
                    Case Else
                        dpP1.X = FSideHip.X
                        dpP1.Y = FSideHip.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHip)
                End Select

                dpP1.X = BackFASide.X
                dpP1.Y = BackFHemRight.Y

                dAngle = INCHtoRAD(BackFASide, dpP1, udtSetting.HemFlare / 5)
                LegLength = LINELENGTH(BackFASide, dpP1)
                LinePt(BackFASide, dpP1, LegLength, -dAngle, FSideHem)
                AddLineBP(BackFASide, FSideHem)

                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    BackFBSide.X = DartPt2.X
                    BackFBSide.Y = FSideHip.Y

                    LegLength = LINELENGTH(BackFBSide, BackFHemRight)
                    LinePt(BackFBSide, BackFHemRight, LegLength, dAngle, BackFHemRight)

                    AddLineBP(LDart2, DartPt2)
                    AddLineBP(DartPt2, BackFBSide)
                    AddLineBP(BackFBSide, BackFHemRight)
                    FilledRectangleMarking(DartPt2)
                Else
                    BackFBSide.Y = DartPt2.Y

                    LegLength = LINELENGTH(BackFBSide, BackFHemRight)
                    LinePt(BackFBSide, BackFHemRight, LegLength, dAngle, BackFHemRight)

                    AddLineBP(LDart2, DartPt2)
                    AddLineBP(BackFBSide, BackFHemRight)
                    FilledRectangleMarking(DartPt2)
                End If

            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then

                Select Case udtStyle.LWaist
                    Case WaistStyles.Casingband
                        Select Case udtStyle.LClosure
                            Case ClosureStyles.ButtonClosureatSideSeam
                                DrawMarkings(FSideWaist, FSideHip)
                            Case Else
                                AddLineBP(FSideWaist, FSideHip)
                        End Select
                    Case Else
                        dpP1.X = FSideHip.X
                        dpP1.Y = FSideHip.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHip)
                End Select

                Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BackFASide)
                AddLineBP(FSideHip, BackFASide)

                dpP1.X = BackFASide.X
                dpP1.Y = BackFHemRight.Y

                dAngle = INCHtoRAD(BackFASide, dpP1, udtSetting.HemFlare / 5)
                LegLength = LINELENGTH(BackFASide, dpP1)
                LinePt(BackFASide, dpP1, LegLength, -dAngle, FSideHem)
                AddLineBP(BackFASide, FSideHem)

                AddLineBP(LDart2, DartPt2)
                FilledRectangleMarking(DartPt2)

                BackFBSide.X = DartPt2.X
                BackFBSide.Y = BackFASide.Y
                AddLineBP(DartPt2, BackFBSide)

                LegLength = LINELENGTH(BackFBSide, BackFHemRight)
                LinePt(BackFBSide, BackFHemRight, LegLength, dAngle, BackFHemRight)
                AddLineBP(BackFBSide, BackFHemRight)
            End If


            ' BackFBHem keeps the outer panel's dart-edge flare start for the hemline routine,
            ' because BackFBSide is reused for the middle panel.
            BackFBHem.X = BackFBSide.X
            BackFBHem.Y = BackFBSide.Y
            ' The outer panel's waist line is drawn only for non-casing styles; casing styles get
            ' their waist from the casing routine later.
            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband, WaistStyles.CasingbandwithDrawstring
                Case Else
                    AddLineBP(LDart2, FSideWaist)
            End Select


            ' The outer panel's waist starts the running waist total.
            gdFWaistLength = LINELENGTH(LDart2, FSideWaist)

            dpP0.X = LDart2.X - 2
            dpP0.Y = LDart2.Y - 2
            dpP1.X = LDart2.X - 2
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)
            ' Measuring point 3 left of the outer panel's dart-edge hem and 0.25 below it; the arc
            ' through it gives dSideHemLength.
            dpP1.X = BackFHemRight.X - 3
            dpP1.Y = BackFHemRight.Y - 0.25
            DrawHemline(FSideHem, BackFHemRight)

            dSideHemLength = LENGTHOFARC(FSideHem, dpP1, BackFHemRight)

            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Side Front"
            DrawText(dpP0, PieceCode.LeftSpFront2)

            ' The middle panel, between DartPt1 and DartPt2, goes on this layer.
            GetLayer(iLayerNum, colLayerColor, LayerIndex.LeftSideFront)

            SideFrontHem.X = DartPt1.X
            SideFrontHem.Y = 0.0
            FPanelHem.X = DartPt2.X
            FPanelHem.Y = 0.0

            ' The angle is recomputed at DartPt2 only when there is no flare depth; the other
            ' branches use the dAngle left by the outer panel.
            If udtSetting.FlareDepth = 0 Then
                BackFBSide.X = DartPt1.X
                BackFBSide.Y = DartPt1.Y
                BackFASide.X = DartPt2.X
                BackFASide.Y = DartPt2.Y

                dpP1.X = DartPt2.X
                dpP1.Y = FPanelHem.Y

                dAngle = INCHtoRAD(DartPt2, dpP1, udtSetting.HemFlare / 5)
                AddLineBP(LDart1, DartPt1)
                FilledRectangleMarking(DartPt1)

                AddLineBP(RDart2, DartPt2)
                FilledRectangleMarking(DartPt2)

                ' The DartPt2 edge turns by -dAngle and the DartPt1 edge by +dAngle, in opposite
                ' directions.
                LegLength = LINELENGTH(FPanelHem, DartPt2)
                LinePt(DartPt2, FPanelHem, LegLength, -dAngle, FPanelHem)

                AddLineBP(DartPt2, FPanelHem)

                LegLength = LINELENGTH(BackFBSide, SideFrontHem)
                LinePt(BackFBSide, SideFrontHem, LegLength, dAngle, SideFrontHem)
                AddLineBP(BackFBSide, SideFrontHem)

            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then

                AddLineBP(LDart1, DartPt1)
                FilledRectangleMarking(DartPt1)

                AddLineBP(RDart2, DartPt2)
                FilledRectangleMarking(DartPt2)

                LegLength = LINELENGTH(DartPt1, SideFrontHem)
                LinePt(DartPt1, SideFrontHem, LegLength, dAngle, SideFrontHem)

                LegLength = LINELENGTH(DartPt2, FPanelHem)
                LinePt(DartPt2, FPanelHem, LegLength, -dAngle, FPanelHem)

                AddLineBP(DartPt1, SideFrontHem)
                AddLineBP(DartPt2, FPanelHem)
            Else
                BackFBSide.X = DartPt1.X
                BackFASide.X = DartPt2.X

                AddLineBP(LDart1, DartPt1)
                FilledRectangleMarking(DartPt1)

                AddLineBP(RDart2, DartPt2)
                FilledRectangleMarking(DartPt2)

                AddLineBP(DartPt1, BackFBSide)
                SideFrontHem.X = BackFBSide.X
                SideFrontHem.Y = SideFrontHem.Y

                LegLength = LINELENGTH(BackFBSide, SideFrontHem)
                LinePt(BackFBSide, SideFrontHem, LegLength, dAngle, SideFrontHem)
                AddLineBP(BackFBSide, SideFrontHem)

                AddLineBP(DartPt2, BackFASide)
                FPanelHem.X = BackFASide.X
                LegLength = LINELENGTH(BackFASide, FPanelHem)
                LinePt(BackFASide, FPanelHem, LegLength, -dAngle, FPanelHem)
                AddLineBP(BackFASide, FPanelHem)
            End If


            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband, WaistStyles.CasingbandwithDrawstring
                Case Else
                    AddLineBP(LDart1, RDart2)
            End Select

            ' The middle panel's waist, LDart1 to RDart2, is added to the total whether or not its
            ' line was drawn.
            gdFWaistLength = gdFWaistLength + LINELENGTH(LDart1, RDart2)

            dpP0.X = LDart1.X - 1
            dpP0.Y = LDart1.Y - 2
            dpP1.X = LDart1.X - 1
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)
            ' Measuring point 1 right of FPanelHem and 0.125 below it; the arc through it gives
            ' dCenterHemLength.
            dpP1.X = FPanelHem.X + 1
            dpP1.Y = FPanelHem.Y - 0.125
            DrawHemline(FPanelHem, SideFrontHem)
            dCenterHemLength = LENGTHOFARC(FPanelHem, dpP1, SideFrontHem)

            ' The "Skirt Center Front" label sits 0.5 right of RDart2 and is tied to
            ' LeftSideFront2, the middle panel.
            dpP0.X = RDart2.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Center Front"
            DrawText(dpP0, PieceCode.LeftSideFront2)

            ' Adds the center panel's waist, center front to RDart1, completing the sum of three
            ' panel segments.
            gdFWaistLength = gdFWaistLength + LINELENGTH(CfWaistPt, RDart1)


            GetLayer(iLayerNum, colLayerColor, LayerIndex.Front)


            ' Casing styles collapse the darts again; DressCoatorRobe gets only the waist line to
            ' RDart1, others get the ten-gored casing. The listed non-casing styles draw the waist
            ' line and replace the three-segment total with the straight center-front-to-side
            ' length.
            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband, WaistStyles.CasingbandwithDrawstring
                    FSideWaist.X = FSideHip.X
                    LDart1.X = DartPt1.X
                    RDart1.X = DartPt1.X
                    LDart2.X = DartPt2.X
                    RDart2.X = DartPt2.X
                    If giGarmentType = GarmentCode.DressCoatorRobe Then
                        AddLineBP(CfWaistPt, RDart1)
                    Else
                        DrawSkirtTenGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, RDart2, FSideHip)
                    End If
                Case WaistStyles.Elasticinwaist, WaistStyles.BasicFBrief, WaistStyles.BasicFLBrief, WaistStyles.FlyFrontWBelt, WaistStyles.FrontInverseDartsWBelt, WaistStyles.PlacketClosurewithTuckedFacing, WaistStyles.StraightWaistband
                    AddLineBP(CfWaistPt, RDart1)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' Center panel: its DartPt1 edge turns by -dAngle, starting from DartPt1 itself or,
            ' for deeper flare, from BackFBSide at the level set for the middle panel.
            If udtSetting.FlareDepth = 0 Then
                AddLineBP(RDart1, DartPt1)
                FilledRectangleMarking(DartPt1)

                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y

                LegLength = LINELENGTH(DartPt1, FCenterHem)
                LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)

                AddLineBP(DartPt1, FCenterHem)

            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
                AddLineBP(RDart1, DartPt1)
                FilledRectangleMarking(DartPt1)

                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y

                LegLength = LINELENGTH(DartPt1, FCenterHem)
                LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)

                AddLineBP(DartPt1, FCenterHem)
            Else
                AddLineBP(RDart1, DartPt1)
                FilledRectangleMarking(DartPt1)

                AddLineBP(DartPt1, BackFBSide)
                FCenterHem.X = BackFBSide.X
                FCenterHem.Y = FCenterHem.Y

                LegLength = LINELENGTH(BackFBSide, FCenterHem)
                LinePt(BackFBSide, FCenterHem, LegLength, -dAngle, FCenterHem)

                AddLineBP(BackFBSide, FCenterHem)

            End If

            ' Front hem total = center panel arc + dSideHemLength + dCenterHemLength +
            ' gdFHemlineExt; for example, 4, 6, 5 and 0.5 give 15.5.
            dpP1.X = BackFHem.X - 3
            dpP1.Y = BackFHem.Y
            DrawHemline(BackFHem, FCenterHem)
            gdFHemline = LENGTHOFARC(BackFHem, dpP1, FCenterHem) +
                 dSideHemLength + dCenterHemLength + gdFHemlineExt

            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, PieceCode.LeftFront1)

            ' The hemline allowance needs the flare starts and all hem ends of the three panels.
            If udtSetting.SeamAll > 0 Then
                DrawFlaredPrincessPanelFrontHemline(BackFHem,
                                                    DartPt1, DartPt1, BackFASide, BackFBHem,
                            FCenterHem, SideFrontHem, FSideHem,
                            FPanelHem, BackFHemRight, 0)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(PieceCode.LeftFront1, colLFront, True)
                AddSeams(PieceCode.LeftSideFront2, colLSFront, True)
                AddSeams(PieceCode.LeftSpFront2, colLSSFront, True)
            End If

            ' The middle panel moves by the front offset, the outer panel 5 further left with Y 0,
            ' and the center panel stays where it was drawn.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(PieceCode.LeftSideFront2, dpP0)

            dpP0.X = dpP0.X - 5
            dpP0.Y = 0
            SeparatePieces(PieceCode.LeftSpFront2, dpP0)

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' This subroutine draws the back of the flared ten-gored skirt pattern.
    ''' </summary>
    Friend Sub FlaredTenGoredElasticSkirtBack()

        ' Back with three panels: the outer panel (DartPt2 to side) on RightCenterBack, the middle
        ' panel on LeftSideBack, and the center-back panel on Back, with angle signs mirrored from
        ' the front and no exception handler. BackBHip tracks the side flare start, BackBSide the
        ' dart-line flare start, BackBHip2 the outer panel's dart-edge hem, and BackBSide2 a saved
        ' copy.
        Dim BackBSide As New Point2d,
        BackBHip As New Point2d,
        BackBSide2 As New Point2d,
        BackBHip2 As New Point2d


        ' Forces two back waist darts in udtStyle before the dimension and dart calls; the setting
        ' stays changed afterwards.
        udtStyle.NumBWaistDarts = 2


        GetLayer(iLayerNum, colLayerColor, LayerIndex.Back)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip,
            BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        CalcTwoBackSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        GetLayer(iLayerNum, colLayerColor, LayerIndex.RightCenterBack)

        ' Dart ends are moved onto their dart points for every waist style here, while the
        ' ten-gored front does this only for casing styles.
        RDart1.X = DartPt1.X
        LDart1.X = DartPt1.X
        RDart2.X = DartPt2.X
        LDart2.X = DartPt2.X

        BCenterHem.X = DartPt2.X
        BCenterHem.Y = 0.0
        SideBackHem.X = DartPt2.X
        SideBackHem.Y = 0.0
        ' The outer panel's dart-edge hem starts at DartPt2's X and the side hem's Y.
        BackBHip2.X = DartPt2.X
        BackBHip2.Y = BSideHem.Y

        Select Case udtStyle.LWaist
            Case WaistStyles.Casingband, WaistStyles.CasingbandwithDrawstring
                BSideWaist.X = BSideHip.X
        End Select

        If udtSetting.FlareDepth = 0 Then
            BackBSide.X = DartPt2.X
            BackBSide.Y = DartPt2.Y

            BackBHip.X = BSideWaist.X
            BackBHip.Y = BSideWaist.Y

            dpP1.X = BSideWaist.X
            dpP1.Y = BackBHip2.Y

            dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 5)

            AddLineBP(RDart2, DartPt2)
            FilledCircleMarking(DartPt2)

            ' The side hem is turned about the side waist at its current distance; this branch
            ' makes no FinLength adjustment.
            LegLength = LINELENGTH(BSideHem, BSideWaist)
            LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)

            ' Tucked-facing placket: arc markings over the hip curve, the back placket closure,
            ' and a seam line from hip to hem only.
            Select Case udtStyle.LWaist
                Case WaistStyles.PlacketClosurewithTuckedFacing
                    BMidHip.X = BSideHip.X
                    BMidHip.Y = BSideHip.Y + 0.25
                    DrawArcMarkings(BSideWaist, BMidHip, BSideHip)
                    BackSidePlacketClosure(CbWaistPt, BSideWaist, BSideHip)
                    AddLineBP(BSideHip, BSideHem)
                Case Else
                    AddLineBP(BSideWaist, BSideHem)
            End Select

            LegLength = LINELENGTH(BackBSide, BackBHip2)
            LinePt(BackBSide, BackBHip2, LegLength, -dAngle, BackBHip2)

            AddLineBP(BackBSide, BackBHip2)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then

            BackBSide.X = DartPt2.X
            BackBSide.Y = DartPt2.Y

            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband
                    Locate(BSideWaist, BSideHip, udtSetting.FlareDepth, BackBHip)
                    AddLineBP(BSideWaist, BackBHip)
                ' Tucked-facing placket draws the waist line to RDart2, arc markings over the hip
                ' curve, and the placket closure.
                Case WaistStyles.PlacketClosurewithTuckedFacing
                    AddLineBP(BSideWaist, RDart2)
                    BMidHip.X = BSideHip.X
                    BMidHip.Y = BSideHip.Y + 0.25
                    DrawArcMarkings(BSideWaist, BMidHip, BSideHip)
                    BackSidePlacketClosure(CbWaistPt, BSideWaist, BSideHip)
                Case Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BackBHip)
                    dpP1.X = BackBHip.X
                    dpP1.Y = BackBHip.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BackBHip)
            End Select


            dpP1.X = BackBHip.X
            dpP1.Y = BackBHip2.Y

            dAngle = INCHtoRAD(BackBHip, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(BackBHip, dpP1)
            LinePt(BackBHip, dpP1, LegLength, dAngle, BSideHem)
            AddLineBP(BackBHip, BSideHem)

            AddLineBP(RDart2, DartPt2)

            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                BackBSide.X = DartPt2.X
                BackBSide.Y = DartPt2.Y

                LegLength = LINELENGTH(BackBSide, BackBHip2)
                LinePt(BackBSide, BackBHip2, LegLength, -dAngle, BackBHip2)

                AddLineBP(RDart2, DartPt2)
                AddLineBP(BackBSide, BackBHip2)
                FilledCircleMarking(DartPt2)
            Else
                BackBSide.X = DartPt2.X
                BackBSide.Y = DartPt2.Y

                LegLength = LINELENGTH(BackBSide, BackBHip2)
                LinePt(BackBSide, BackBHip2, LegLength, -dAngle, BackBHip2)

                AddLineBP(RDart2, DartPt2)
                AddLineBP(BackBSide, BackBHip2)
                FilledCircleMarking(DartPt2)

            End If

        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            BackBSide.X = DartPt2.X
            ' BackBSide.Y starts at minus LFDartLength; both branches below overwrite it.
            BackBSide.Y = -udtSetting.LFDartLength
            BackBHip.X = BSideHip.X
            BackBHip.Y = BSideHip.Y

            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband
                    Select Case udtStyle.LClosure
                        Case ClosureStyles.ButtonClosureatSideSeam
                            DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHip)
            End Select

            dpP1.X = BSideHip.X
            dpP1.Y = BackBHip2.Y

            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(BSideHip, dpP1)
            LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
            AddLineBP(BSideHip, BSideHem)

            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                BackBSide.X = DartPt2.X
                BackBSide.Y = BSideHip.Y

                LegLength = LINELENGTH(BackBSide, BackBHip2)
                LinePt(BackBSide, BackBHip2, LegLength, -dAngle, BackBHip2)

                AddLineBP(RDart2, DartPt2)
                AddLineBP(DartPt2, BackBSide)
                AddLineBP(BackBSide, BackBHip2)
                FilledCircleMarking(DartPt2)
            Else
                BackBSide.Y = DartPt2.Y

                LegLength = LINELENGTH(BackBSide, BackBHip2)
                LinePt(BackBSide, BackBHip2, LegLength, -dAngle, BackBHip2)

                AddLineBP(RDart2, DartPt2)
                AddLineBP(BackBSide, BackBHip2)
                FilledCircleMarking(DartPt2)
            End If

        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then

            Select Case udtStyle.LWaist
                Case WaistStyles.Casingband
                    Select Case udtStyle.LClosure
                        Case ClosureStyles.ButtonClosureatSideSeam
                            DrawMarkings(BSideWaist, BSideHip)
                        Case Else
                            AddLineBP(BSideWaist, BSideHip)
                    End Select
                Case WaistStyles.PlacketClosurewithTuckedFacing
                    AddLineBP(BSideWaist, RDart2)
                    BMidHip.X = BSideHip.X
                    BMidHip.Y = BSideHip.Y + 0.25
                    DrawArcMarkings(BSideWaist, BMidHip, BSideHip)
                    BackSidePlacketClosure(CbWaistPt, BSideWaist, BSideHip)
                Case Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHip)
            End Select

            ' Flaring starts FlareDepth minus HipDepth below the back hip along the side seam, and
            ' the DartPt2 edge drops to the same Y.
            Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BackBHip)
            AddLineBP(BSideHip, BackBHip)

            dpP1.X = BackBHip.X
            dpP1.Y = BackBHip2.Y

            dAngle = INCHtoRAD(BackBHip, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(BackBHip, dpP1)
            LinePt(BackBHip, dpP1, LegLength, dAngle, BSideHem)
            AddLineBP(BackBHip, BSideHem)

            AddLineBP(RDart2, DartPt2)
            FilledCircleMarking(DartPt2)

            BackBSide.X = DartPt2.X
            BackBSide.Y = BackBHip.Y
            AddLineBP(DartPt2, BackBSide)

            LegLength = LINELENGTH(BackBSide, BackBHip2)
            LinePt(BackBSide, BackBHip2, LegLength, -dAngle, BackBHip2)
            AddLineBP(BackBSide, BackBHip2)
        End If

        ' Saves the outer panel's dart-edge flare start, because BackBSide is reassigned for the
        ' middle and center panels while the hemline routine needs this value.
        BackBSide2.X = BackBSide.X
        BackBSide2.Y = BackBSide.Y

        ' Measuring point 3 right of BackBHip2 at Y 0; the arc gives dSideHemLength.
        dpP1.X = BackBHip2.X + 3
        dpP1.Y = 0.0
        DrawHemline(BSideHem, BackBHip2)
        dSideHemLength = LENGTHOFARC(BSideHem, dpP1, BackBHip2)

        Select Case udtStyle.LWaist
            Case WaistStyles.Casingband, WaistStyles.CasingbandwithDrawstring
            Case Else
                AddLineBP(RDart2, BSideWaist)
        End Select

        ' The outer panel's waist, RDart2 to the side, starts the back waist total.
        gdBWaistLength = LINELENGTH(RDart2, BSideWaist)
        dpP0.X = RDart2.X + 1
        dpP0.Y = RDart1.Y - 2
        dpP1.X = RDart2.X + 1
        dpP1.Y = BSideHem.Y + 2
        DrawGrainline(dpP0, dpP1)
        dpP0.X = RDart2.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, PieceCode.RightSpBack2)

        ' The middle panel, between the two dart lines, goes on this layer.
        GetLayer(iLayerNum, colLayerColor, LayerIndex.LeftSideBack)

        SideBackHem.X = DartPt1.X
        SideBackHem.Y = 0.0
        BPanelHem.X = DartPt2.X
        BPanelHem.Y = 0.0

        ' dAngle is recomputed only for zero flare depth; otherwise the outer panel's value is
        ' used.
        If udtSetting.FlareDepth = 0 Then
            BackBSide.X = DartPt1.X
            BackBSide.Y = DartPt1.Y
            BackBHip.X = BSideWaist.X
            BackBHip.Y = BSideWaist.Y

            dpP1.X = DartPt2.X
            dpP1.Y = BPanelHem.Y

            dAngle = INCHtoRAD(DartPt2, dpP1, udtSetting.HemFlare / 5)
            AddLineBP(RDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            AddLineBP(LDart2, DartPt2)
            FilledCircleMarking(DartPt2)

            LegLength = LINELENGTH(BPanelHem, DartPt2)
            LinePt(DartPt2, BPanelHem, LegLength, dAngle, BPanelHem)

            AddLineBP(DartPt2, BPanelHem)

            LegLength = LINELENGTH(BackBSide, SideBackHem)
            LinePt(BackBSide, SideBackHem, LegLength, -dAngle, SideBackHem)

            AddLineBP(BackBSide, SideBackHem)

        ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
            AddLineBP(RDart1, DartPt1)
            FilledRectangleMarking(DartPt1)

            AddLineBP(LDart2, DartPt2)
            FilledRectangleMarking(DartPt2)

            LegLength = LINELENGTH(DartPt1, SideBackHem)
            LinePt(DartPt1, SideBackHem, LegLength, -dAngle, SideBackHem)

            LegLength = LINELENGTH(DartPt2, BPanelHem)
            LinePt(DartPt2, BPanelHem, LegLength, dAngle, BPanelHem)

            AddLineBP(DartPt1, SideBackHem)
            AddLineBP(DartPt2, BPanelHem)

        Else
            BackBSide.X = DartPt1.X
            BackBHip.X = DartPt2.X

            AddLineBP(RDart1, DartPt1)
            FilledRectangleMarking(DartPt1)

            AddLineBP(LDart2, DartPt2)
            FilledRectangleMarking(DartPt2)

            AddLineBP(DartPt1, BackBSide)
            SideBackHem.X = BackBSide.X
            SideBackHem.Y = SideBackHem.Y

            LegLength = LINELENGTH(BackBSide, SideBackHem)
            LinePt(BackBSide, SideBackHem, LegLength, -dAngle, SideBackHem)
            AddLineBP(BackBSide, SideBackHem)

            AddLineBP(DartPt2, BackBHip)
            BPanelHem.X = BackBHip.X

            LegLength = LINELENGTH(BackBHip, BPanelHem)
            LinePt(BackBHip, BPanelHem, LegLength, dAngle, BPanelHem)

            AddLineBP(BackBHip, BPanelHem)
        End If

        ' Measuring point 3 right of SideBackHem at Y 0; the arc gives dCenterHemLength.
        dpP1.X = SideBackHem.X + 3
        dpP1.Y = 0.0
        DrawHemline(BPanelHem, SideBackHem)
        dCenterHemLength = LENGTHOFARC(BPanelHem, dpP1, SideBackHem)

        Select Case udtStyle.LWaist
            Case WaistStyles.Casingband, WaistStyles.CasingbandwithDrawstring
            Case Else
                AddLineBP(RDart1, LDart2)
        End Select

        gdBWaistLength = gdBWaistLength + LINELENGTH(RDart1, LDart2)

        dpP0.X = LDart2.X - 1
        dpP0.Y = LDart2.Y - 2
        dpP1.X = LDart2.X - 1
        dpP1.Y = BSideHem.Y + 2
        DrawGrainline(dpP0, dpP1)

        dpP0.X = LDart1.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Center Back"
        DrawText(dpP0, PieceCode.LeftSideBack2)

        GetLayer(iLayerNum, colLayerColor, LayerIndex.Back)

        ' Casing and waist-length handling as on the front: the listed styles replace the total
        ' with the straight CbWaistPt-to-BSideWaist length.
        Select Case udtStyle.LWaist
            Case WaistStyles.Casingband, WaistStyles.CasingbandwithDrawstring
                BSideWaist.X = BSideHip.X
                LDart1.X = DartPt1.X
                RDart1.X = DartPt1.X
                LDart2.X = DartPt2.X
                RDart2.X = DartPt2.X

                If giGarmentType = GarmentCode.DressCoatorRobe Then
                    AddLineBP(CbWaistPt, LDart1)
                Else
                    DrawSkirtTenGoredBackCasing(CbWaistPt, BSideWaist, LDart1, LDart2, BSideHip)
                End If
            Case WaistStyles.Elasticinwaist, WaistStyles.BasicFBrief, WaistStyles.BasicFLBrief, WaistStyles.FlyFrontWBelt, WaistStyles.FrontInverseDartsWBelt, WaistStyles.PlacketClosurewithTuckedFacing, WaistStyles.StraightWaistband
                AddLineBP(CbWaistPt, LDart1)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        If udtSetting.FlareDepth = 0 Then
            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y

            LegLength = LINELENGTH(DartPt1, BCenterHem)
            LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)

            AddLineBP(DartPt1, BCenterHem)

        ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then

            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y

            LegLength = LINELENGTH(DartPt1, BCenterHem)
            LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)

            AddLineBP(DartPt1, BCenterHem)
        Else

            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            ' BackBSide moves to DartPt1's X and keeps its Y from the middle-panel step, so the
            ' center panel's edge drops to that level first.
            BackBSide.X = DartPt1.X
            BackBSide.Y = BackBSide.Y

            AddLineBP(DartPt1, BackBSide)

            BCenterHem.X = BackBSide.X
            BCenterHem.Y = BCenterHem.Y

            LegLength = LINELENGTH(BackBSide, BCenterHem)
            LinePt(BackBSide, BCenterHem, LegLength, dAngle, BCenterHem)

            AddLineBP(BackBSide, BCenterHem)

        End If

        ' Hem middle point 0.25 right of CbHem; total back hem = center panel arc + the two stored
        ' panel hems + gdBHemlineExt.
        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y

        DrawHemline(CbHem, BCenterHem)

        gdBHemline = LENGTHOFARC(CbHem, dpP1, BCenterHem) +
            dSideHemLength + dCenterHemLength + gdBHemlineExt

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, PieceCode.LeftBack1)

        ' The hemline allowance uses the saved BackBSide2 and all panel hem ends; seams are then
        ' added for the three pieces.
        If udtSetting.SeamAll > 0 Then
            DrawFlaredPrincessPanelBackHemline(CbHem,
                                               DartPt1, DartPt1, BackBHip, BackBSide2,
                        BCenterHem, SideBackHem, BSideHem,
                        BPanelHem, BackBHip2, 0)

            AddSeams(PieceCode.LeftBack1, colLBack, True)
            AddSeams(PieceCode.LeftSideBack2, colLSBack, True)
            AddSeams(PieceCode.RightSpBack2, colLSSBack, True)
        End If

        ' Pieces are moved one after another, each 6 further left than the last: outer panel, then
        ' middle panel, then center back, with Y reset to 0 after the first.
        GetSeparatePiecesBackOffset(dpP0)
        dpP0.X = dpP0.X - 6
        SeparatePieces(PieceCode.RightSpBack2, dpP0)

        dpP0.X = dpP0.X - 6
        dpP0.Y = 0
        SeparatePieces(PieceCode.LeftSideBack2, dpP0)

        dpP0.X = dpP0.X - 6
        dpP0.Y = 0
        SeparatePieces(PieceCode.LeftBack1, dpP0)

    End Sub

#End Region

End Module
