''' <summary>
''' Drafts culotte and skort pattern pieces on CAD layers 108, 111 and 112: darted, box-pleat and
''' elastic-waist culotte fronts and backs, plus a skort side panel. Each drafting method first
''' loads the base pant dimensions into the module's shared Point2d and Double fields. It then moves
''' and swings those points by a flare angle, trims the inseam to the finished length, and draws
''' outlines, darts, crotch curves, grainlines, knee lines, markings, seams and a label. Measured
''' lengths are published to gd-prefixed globals. The culotte back methods read gdFSideseamLength,
''' which in this module only the culotte front methods write, so a front has to be drafted before
''' its back.
''' </summary>
Module modCulottes
    ''' <summary>
    ''' Knee points filled by GetFrontKneeLine or GetBackKneeLine. They are read only by the elastic
    ''' methods, for the knee line. Module fields keep their values between calls, so each method
    ''' refills every field it reads.
    ''' </summary>
    Dim SsAtKnee As Point2d
    Dim InseamAtKnee As Point2d
    Dim FMidCrotch As Point2d
    Dim BMidCrotch As Point2d

    ''' <summary>
    ''' Distance from the provisional hem centre to the crotch point. With PantsFinLength
    ''' subtracted, it becomes the distance handed to Locate when the inseam is shortened.
    ''' </summary>
    Dim InseamDiff As Double
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d

    Dim BSideWaist As Point2d
    Dim CfWaistPt As Point2d
    Dim Ss As Point2d
    Dim Inseam As Point2d
    Dim BCrotchPt As Point2d

    ''' <summary>
    ''' Scratch points reused by nearly every drawing step. Each coordinate is set right before the
    ''' call that reads it, so their values mean nothing from one step to the next.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim CenterHem As Point2d
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d

    Dim FWaist As Double
    Dim BWaist As Double
    Dim SDart As Double
    Dim Crotch As Double

    Dim FGrain As Double
    Dim BGrain As Double
    Dim FHem As Double
    Dim BHem As Double

    Dim FDart As Double
    Dim BDart As Double
    Dim FCrotchExt As Double
    Dim BCrotchExt As Double

    Dim CbWaistPt As Point2d
    Dim FSideWaist As Point2d

    ''' <summary>
    ''' Angle that INCHtoRAD derives from PantFlare over the waist-to-origin span. Front methods
    ''' pass it negated and back methods pass it unchanged, so the two pieces swing in opposite
    ''' rotational directions by the same amount.
    ''' </summary>
    Dim dAngle As Double
    Dim RDart1 As Point2d
    Dim RDart2 As Point2d
    Dim RDart3 As Point2d
    Dim LDart1 As Point2d
    Dim LDart2 As Point2d
    Dim LDart3 As Point2d
    ''' <summary>
    ''' Apex returned by CalcOneFrontPantDartPoint or CalcOneBackPantDartPoint in the darted and
    ''' box-pleat methods. The elastic methods instead set it on the waist line, where it serves
    ''' only as the pivot for the side waist.
    ''' </summary>
    Dim DartPt1 As Point2d
    Dim DartPt2 As Point2d
    Dim DartPt3 As Point2d
    Dim MidDart1 As Point2d
    Dim MidDart2 As Point2d
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim FCrotchPt As Point2d
    Dim bReturnVal As Boolean = False

    'VV(21)   Front Panel Flat Pattern
    Friend Sub DartedCulottes()
        ' An exception anywhere in the drafting is reported through GeneralError with this
        ' method's name, and the remaining steps are skipped.
        Try

            ' Layer 108 and colLFront are repeated in the AddSeams and DrawStyleText calls below,
            ' so a change here has to be made there as well.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            ' Every outline point, width and dart amount is refreshed here, overwriting whatever a
            ' previous drafting method left in the module fields.
            GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist,
                                    FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)


            ' Crotch depth plus ease; half of it places the mid-hip point. Example: gdCrotchDepth
            ' 10 and CrotchEase 1 give 11, so FMidHip lands 5.5 below the waist before
            ' FCrotchHeight adjusts it.
            Crotch = gdCrotchDepth + udtSetting.CrotchEase

            ' The hem centre starts at Y = 0, directly under the crotch point. The two points
            ' share X, so InseamDiff below measures only their vertical drop.
            CenterHem.X = FCrotchPt.X
            CenterHem.Y = 0

            'Locate Mid Hip point.
            FMidHip.X = udtSetting.FCrotchWidth
            ' The mid-hip X is FCrotchWidth alone, with no offset from CfWaistPt.X.
            FMidHip.Y = CfWaistPt.Y - Crotch / 2 + udtSetting.FCrotchHeight

            gdFWaistLength = FWaist

            ' *********  SKIRT FRONT

            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0
            dpP1.Y = 0
            ' Both points lie on X = 0, spanning from the waist height down to the origin, and
            ' INCHtoRAD converts PantFlare over that span into dAngle.
            dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)

            'Adjust Front Inseam
            InseamDiff = LINELENGTH(CenterHem, FCrotchPt)
            ' Locate gets the hem centre, the crotch point and InseamDiff minus PantsFinLength,
            ' and its result replaces CenterHem. Example: with the crotch point 30 above Y = 0 and
            ' PantsFinLength 20, the distance passed is 10.
            Locate(CenterHem, FCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

            'Draw waist line
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            ' The waist runs from centre front at X = 0 to the right dart leg. The segment from
            ' LDart1 outward is drawn only after the side waist has been moved.
            AddLineBP(dpP0, RDart1)

            DrawDartLeg(RDart1, DartPt1)
            DrawDartLeg(LDart1, DartPt1)

            LegLength = LINELENGTH(FSideWaist, DartPt1)
            ' LinePt receives the dart point, the current distance from it to FSideWaist, and
            ' -dAngle, and its result overwrites FSideWaist. Because of this, the LDart1 line on
            ' the next step ends at the swung side waist.
            LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)
            AddLineBP(LDart1, FSideWaist)

            'Draw Inseam from FSIDEWAIST to FSIDEHEM
            dpP0.X = FSideWaist.X
            dpP0.Y = CenterHem.Y
            LegLength = LINELENGTH(FSideWaist, dpP0)
            ' dpP0 sits straight below the moved side waist at hem level. Its distance and the
            ' same -dAngle produce FSideHem, so the lower side line carries the flare down to the
            ' hem.
            LinePt(FSideWaist, dpP0, LegLength, -dAngle, FSideHem)

            'Draw line from FSIDEWAIST to FSIDEHIP
            Call AddLineBP(FSideWaist, FSideHip)
            'Draw side seam or inseam from FSIDEHIP to CenterHem
            Call AddLineBP(FSideHip, FSideHem)
            ' Total front side seam is waist-to-hip plus hip-to-hem. The back methods later place
            ' their side waist from this global.
            gdFSideseamLength = LINELENGTH(FSideHip, FSideHem) + LINELENGTH(FSideWaist, FSideHip)
            FilledRectangleMarking(FSideHip)

            ' Grainline at half the hip X, starting 2 below the waist and ending 2 above the hem.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideHip.X / 2
            dpP1.Y = CenterHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)


            dpP1.X = FMidHip.X
            dpP1.Y = FMidHip.Y - 0.25
            ' The crotch curve is an arc from mid-hip to the crotch point through a point 0.25
            ' below mid-hip. Its length is added to the straight upper segment to form
            ' gdFCrotchLength.
            AddArcBP(FMidHip, dpP1, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, dpP1, FCrotchPt)
            ' Closure style 9 draws the upper centre front as a marking instead of a cut line; the
            ' same style triggers CutOnFlyFront further down. The crotch length counts this
            ' segment either way.
            Select Case udtStyle.LClosure

                Case 9
                    Call DrawMarkings(CfWaistPt, FMidHip)

                Case Else
                    Call AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength


            AddLineBP(CenterHem, FCrotchPt)


            ' The hem arc passes through a point 1 left of the hem centre, shaping the hem where
            ' it meets the inseam.
            dpP1.X = CenterHem.X - 1.0#
            dpP1.Y = CenterHem.Y
            Call DrawHemlineCurve(FSideHem, dpP1, CenterHem)
            gdFHemline = LENGTHOFARC(CenterHem, dpP1, FSideHem)

            ' The midpoint between the two dart legs goes to TrueFirstFrontDart. This runs after
            ' both waist segments are drawn.
            MidDart1 = LocateMid1(RDart1, LDart1)
            TrueFirstFrontDart(RDart1, LDart1, MidDart1, DartPt1)

            ' The knee line is drawn only when the finished length is strictly greater than the
            ' knee's drop below the crotch. Example: KneeDepth 22 and gdCrotchDepth 10 leave 12,
            ' so a length of 14 draws it and a length of 12 does not.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                'Draw front knee line in black Dynamically
                dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                DrawKneeline(dpP1, dpP0)
                gdFKneeWidth = LINELENGTH(dpP0, dpP1)


            End If
            ' Closure style 21 adds the side button closure along the waist-to-hip edge.
            If udtStyle.LClosure = 21 Then
                Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If
            ' The flared hem allowance is drawn only when a seam allowance is set, and it comes
            ' before AddSeams.
            If udtSetting.SeamAll > 0 Then DrawFlaredFrontHemline(FSideHip, FSideHem, CenterHem)

            If udtStyle.LClosure = 9 Then CutOnFlyFront(CfWaistPt, FMidHip)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            ' The label goes 4 left of centre front and 4 below the waist; gsPieceName must be set
            ' before DrawStyleText reads it.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub


    'VV(22)   Back Panel Flat Pattern
    Friend Sub DartedCulottesBack()

        ' Unlike the front methods, this method has no Try block, so an exception here reaches the
        ' caller.
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist,
                                    FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Back dart legs and apex come from CalcOneBackPantDartPoint, using the dimensions just
        ' loaded.
        CalcOneBackPantDartPoint(RDart1, LDart1, DartPt1)

        Crotch = gdCrotchDepth + udtSetting.CrotchEase

        'Locate Mid Crotch point.

        BMidHip.X = CbWaistPt.X + udtSetting.BCrotchWidth
        ' The mid-hip point sits BCrotchWidth right of the centre back waist. Its height uses the
        ' same half-crotch rule as the front.
        BMidHip.Y = CbWaistPt.Y - Crotch / 2 + udtSetting.BCrotchHeight

        gdBWaistLength = BWaist

        'Draw Back Waist
        dpP0.X = 0
        ' The angle is built from CfWaistPt.Y, exactly as on the front, so both pieces swing by
        ' the same amount.
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 0
        dpP1.Y = 0
        dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)

        ' The back hem centre starts BCrotchExt left of the centre back waist. It need not lie
        ' under BCrotchPt, so InseamDiff can be a slanted distance.
        CenterHem.X = CbWaistPt.X - BCrotchExt
        CenterHem.Y = 0

        InseamDiff = LINELENGTH(CenterHem, BCrotchPt)
        ' The result replaces CenterHem, trimming the back inseam by the same rule as the front.
        Locate(CenterHem, BCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

        ' The back waist starts at centre back and goes to the left dart leg, the reverse of the
        ' front's leg order.
        AddLineBP(CbWaistPt, LDart1)
        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        ' The swing uses +dAngle, the opposite of the front.
        LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)
        'Draw Inseam from BSideWaist to BSideHem AND RDart1 to BSideWaist
        dpP0.X = BSideWaist.X
        dpP0.Y = CenterHem.Y
        LegLength = LINELENGTH(BSideWaist, dpP0)
        LinePt(BSideWaist, dpP0, LegLength, dAngle, BSideHem)
        ' Locate gets the side hem, the side waist and the front side seam length, and its result
        ' replaces BSideWaist. This ties the back side seam to the value the front stored, so a
        ' stale value from an earlier front gives a mismatched seam.
        Locate(BSideHem, BSideWaist, gdFSideseamLength, BSideWaist)

        'Draw line from BSideWaist to BSideHip
        Call AddLineBP(BSideWaist, BSideHip)

        'Draw side seam or inseam from BSideHip to CenterHem
        Call AddLineBP(BSideHip, BSideHem)

        ' The segment from RDart1 is drawn only now because BSideWaist was moved just above.
        AddLineBP(RDart1, BSideWaist)
        RectangleMarking(BSideHip)

        'Draw a new inseam line from CbHem to BCrotchPt
        Call AddLineBP(CenterHem, BCrotchPt)
        ' The back hem arc bows through a point 0.25 right of the hem centre.
        dpP1.X = CenterHem.X + 0.25
        dpP1.Y = CenterHem.Y
        DrawHemlineCurve(CenterHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CenterHem, dpP1, BSideHem)

        'Draw a new line
        AddLineBP(BMidHip, CbWaistPt)

        ' The straight centre back segment is measured first and added to the crotch arc length
        ' below to form gdBCrotchLength.
        LegLength = LINELENGTH(BMidHip, CbWaistPt)
        dpP1.X = BMidHip.X
        dpP1.Y = BMidHip.Y - 0.25
        AddArcBP(BCrotchPt, dpP1, BMidHip)


        gdBCrotchLength = LENGTHOFARC(BCrotchPt, dpP1, BMidHip) + LegLength

        ' Grainline 2 right of the centre back, inset 2 from the hem and the waist.
        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CenterHem.Y + 2
        dpP1.X = CbWaistPt.X + 2
        dpP1.Y = CbWaistPt.Y - 2
        Call DrawGrainline(dpP0, dpP1)

        MidDart1 = LocateMid1(LDart1, RDart1)
        TrueFirstBackDart(RDart1, LDart1, MidDart1, DartPt1)
        ' The back knee line uses the same length test as the front, but it is centred on
        ' BSideHip.X − BGrain.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            'Draw back knee line in black and may move line to some keyboard input later to change back knee height variables
            dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            DrawBackKneeline(dpP0, dpP1)
            gdBKneeWidth = LINELENGTH(dpP0, dpP1)
        End If
        ' The flared back hem and the seams are both drawn only when a seam allowance is set.
        If udtSetting.SeamAll > 0 Then
            DrawFlaredBackHemline(BSideHip, BSideHem, CenterHem)
            AddSeams(112, colLBack, True)
        End If
        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"

        DrawText(dpP0, 112)
        ' The offset depends only on PantFlare. Example: a PantFlare of 2 separates layer 112 by
        ' −9 in X.
        dpP0.X = -4.5 * udtSetting.PantFlare
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

    End Sub


    Friend Sub BoxPleatCulotteFront()
        ' Errors are handled as in DartedCulottes.
        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist,
                                    FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)

            ' Same crotch depth with ease as the darted front.
            Crotch = gdCrotchDepth + udtSetting.CrotchEase

            'Locate Mid Hip point.
            FMidHip.X = CfWaistPt.X + 5 + udtSetting.FCrotchWidth
            ' Together with the X set just above, this shifts the mid-hip 5 right of the darted
            ' layout. The strip between X = 0 and X = 5 carries the pleat markings drawn below.
            FMidHip.Y = CfWaistPt.Y - Crotch / 2 + udtSetting.FCrotchHeight

            ' The crotch point moves 5 right before CenterHem copies its X, so the hem centre and
            ' the inseam follow the shift.
            FCrotchPt.X = FCrotchPt.X + 5

            CenterHem.X = FCrotchPt.X
            CenterHem.Y = 0

            gdFWaistLength = FWaist

            ' *********  SKIRT FRONT

            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0
            dpP1.Y = 0
            dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)

            CenterHem.X = FCrotchPt.X
            CenterHem.Y = 0
            'Adjust Front Inseam
            InseamDiff = LINELENGTH(CenterHem, FCrotchPt)
            Locate(CenterHem, FCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

            'Draw waist line to create waist point 
            dpP0.X = 5
            ' The waist line starts at X = 5, the shifted centre front edge, rather than at 0.
            dpP0.Y = CfWaistPt.Y
            AddLineBP(dpP0, RDart1)

            DrawDartLeg(RDart1, DartPt1)
            DrawDartLeg(LDart1, DartPt1)

            LegLength = LINELENGTH(FSideWaist, DartPt1)
            LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)
            AddLineBP(LDart1, FSideWaist)

            'Draw Inseam from FSIDEWAIST to FSIDEHEM
            dpP0.X = FSideWaist.X
            dpP0.Y = CenterHem.Y
            LegLength = LINELENGTH(FSideWaist, dpP0)
            LinePt(FSideWaist, dpP0, LegLength, -dAngle, FSideHem)

            'Draw line from FSIDEWAIST to FSIDEHIP
            Call AddLineBP(FSideWaist, FSideHip)

            'Draw side seam or inseam from FSIDEHIP to CenterHem
            Call AddLineBP(FSideHip, FSideHem)
            gdFSideseamLength = LINELENGTH(FSideHip, FSideHem) + LINELENGTH(FSideWaist, FSideHip)
            FilledRectangleMarking(FSideHip)


            Call AddLineBP(CenterHem, FCrotchPt)

            dpP1.X = CenterHem.X - 1.0#
            dpP1.Y = CenterHem.Y
            Call DrawHemlineCurve(FSideHem, dpP1, CenterHem)
            gdFHemline = LENGTHOFARC(CenterHem, dpP1, FSideHem)

            ' The pleat is marked as three vertical lines on X = 0 and X = 5. In each case,
            ' gActiveCAD.Last follows DrawMarkings directly, so the handle it reads belongs to
            ' that marking when SetLineType runs.
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y

            dpP1.X = 0
            dpP1.Y = CfWaistPt.Y - 4.5

            'Draw marking waist to C/F
            DrawMarkings(dpP0, dpP1)
            gActiveCAD.Last(glEHandle0)
            SetLineType(18)
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y - 4.5
            dpP1.X = 0
            dpP1.Y = CenterHem.Y
            'Draw line for Pleat and knife
            DrawMarkings(dpP0, dpP1)
            gActiveCAD.Last(glEHandle0)
            SetLineType(26)
            dpP0.X = 5
            ' The inner pleat line at X = 5 starts half the crotch depth below the waist and runs
            ' to the hem.
            dpP0.Y = CfWaistPt.Y - Crotch / 2
            dpP1.X = 5
            dpP1.Y = CenterHem.Y
            'Draw line for Pleat 
            DrawMarkings(dpP0, dpP1)
            gActiveCAD.Last(glEHandle0)
            SetLineType(9)
            dpP1.X = 0
            dpP1.Y = CfWaistPt.Y - 4.5
            ' A filled circle marks the point 4.5 below the waist, where the centre front marking
            ' changes line type.
            Call FilledCircleMarking(dpP1)


            'Add Marking line
            dpP1.X = FMidHip.X
            dpP1.Y = FMidHip.Y - 0.25
            AddArcBP(FMidHip, dpP1, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, dpP1, FCrotchPt)

            ' The upper crotch line starts from the shifted waist point. dpP1 recomputes the same
            ' coordinates as FMidHip.
            dpP0.X = CfWaistPt.X + 5
            dpP0.Y = CfWaistPt.Y
            dpP1.X = CfWaistPt.X + 5 + udtSetting.FCrotchWidth
            dpP1.Y = CfWaistPt.Y - Crotch / 2 + udtSetting.FCrotchHeight
            Select Case udtStyle.LClosure
                Case 9
                    Call DrawMarkings(dpP0, dpP1)
                Case Else
                    Call AddLineBP(dpP0, dpP1)
            End Select
            ' The crotch length is the straight shifted segment plus the arc length measured
            ' above.
            gdFCrotchLength = LINELENGTH(dpP0, dpP1) + LegLength

            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideHip.X / 2
            dpP1.Y = CenterHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)

            MidDart1 = LocateMid1(RDart1, LDart1)
            TrueFirstFrontDart(RDart1, LDart1, MidDart1, DartPt1)

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then

                'Draw front knee line in black Dynamically
                dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

                DrawKneeline(dpP1, dpP0)
                gdFKneeWidth = LINELENGTH(dpP0, dpP1)

            End If

            ' The cut-on fly uses the shifted waist point, so it lines up with the crotch line
            ' drawn above.
            dpP0.X = CfWaistPt.X + 5
            dpP0.Y = CfWaistPt.Y
            If udtStyle.LClosure = 9 Then CutOnFlyFront(dpP0, FMidHip)
            If udtSetting.SeamAll > 0 Then
                DrawFlaredFrontHemline(FSideHip, FSideHem, CenterHem)
                AddSeams(108, colLFront, True)
            End If
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub


    'VV(24)   Back Panel Flat Pattern
    Friend Sub BoxPleatCulottesBack()

        ' No Try block here; exceptions reach the caller.
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist,
                                    FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        CalcOneBackPantDartPoint(RDart1, LDart1, DartPt1)

        Crotch = gdCrotchDepth + udtSetting.CrotchEase

        BMidHip.X = CbWaistPt.X - 5 + udtSetting.BCrotchWidth
        ' BMidHip.X above already includes the −5 shift that is applied to CbWaistPt later, so it
        ' matches the shifted outline.
        BMidHip.Y = CbWaistPt.Y - Crotch / 2 + udtSetting.BCrotchHeight

        gdBWaistLength = BWaist

        'Draw Back Waist
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 0
        dpP1.Y = 0
        dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)

        CenterHem.X = CbWaistPt.X - BCrotchExt
        CenterHem.Y = 0
        InseamDiff = LINELENGTH(CenterHem, BCrotchPt)
        Locate(CenterHem, BCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

        'Draw Waist Pleat Point on Back
        dpP0.X = CbWaistPt.X
        ' The pleat markings are placed on the unshifted centre back line, 4.5 below the waist,
        ' before the outline moves.
        dpP0.Y = CbWaistPt.Y - 4.5

        DrawMarkings(CbWaistPt, dpP0)
        gActiveCAD.Last(glEHandle0)
        SetLineType(18)
        FilledCircleMarking(dpP0)

        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - 4.5
        dpP1.X = CbWaistPt.X
        dpP1.Y = CenterHem.Y
        'Draw line for Pleat and knife
        DrawMarkings(dpP0, dpP1)
        gActiveCAD.Last(glEHandle0)
        SetLineType(26)
        dpP0.X = CbWaistPt.X - 5
        dpP0.Y = CbWaistPt.Y - Crotch / 2
        dpP1.X = CbWaistPt.X - 5
        dpP1.Y = CenterHem.Y
        'Draw line for Pleat 
        DrawMarkings(dpP0, dpP1)
        gActiveCAD.Last(glEHandle0)
        SetLineType(9)


        ' The hem centre is reset to its untrimmed position, so the trim below starts over from
        ' the shifted points.
        CenterHem.X = CbWaistPt.X - BCrotchExt
        CenterHem.Y = 0

        ' CbWaistPt, CenterHem and BCrotchPt move 5 left, and the outline is drawn from here.
        ' These module fields stay shifted until the next GetCulottePantDimensions call overwrites
        ' them.
        CbWaistPt.X = CbWaistPt.X - 5
        CenterHem.X = CenterHem.X - 5
        BCrotchPt.X = BCrotchPt.X - 5


        InseamDiff = LINELENGTH(CenterHem, BCrotchPt)
        ' The inseam is re-trimmed from the shifted hem centre to the shifted crotch point.
        Locate(CenterHem, BCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y
        AddLineBP(CbWaistPt, LDart1)
        DrawDartLeg(LDart1, DartPt1)
        DrawDartLeg(RDart1, DartPt1)

        LegLength = LINELENGTH(BSideWaist, DartPt1)
        LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)

        'Draw Inseam from BSideWaist to BSideHem AND RDart1 to BSideWaist
        dpP0.X = BSideWaist.X
        dpP0.Y = CenterHem.Y
        LegLength = LINELENGTH(BSideWaist, dpP0)
        LinePt(BSideWaist, dpP0, LegLength, dAngle, BSideHem)
        ' As in the darted back, the side waist is re-placed using the front side seam length.
        Locate(BSideHem, BSideWaist, gdFSideseamLength, BSideWaist)

        'Draw line from BSideWaist to BSideHip
        Call AddLineBP(BSideWaist, BSideHip)

        'Draw side seam or inseam from BSideHip to CenterHem
        Call AddLineBP(BSideHip, BSideHem)
        AddLineBP(RDart1, BSideWaist)
        RectangleMarking(BSideHip)

        'Draw a new inseam line from CbHem to BCrotchPt
        Call AddLineBP(CenterHem, BCrotchPt)
        dpP1.X = CenterHem.X + 0.25
        dpP1.Y = CenterHem.Y
        DrawHemlineCurve(CenterHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CenterHem, dpP1, BSideHem)

        'Draw a new line
        dpP0.X = CbWaistPt.X + udtSetting.BCrotchWidth
        ' CbWaistPt is already shifted, so dpP0 coincides with BMidHip. Example: CbWaistPt.X 20
        ' and BCrotchWidth 1 give BMidHip.X 16, and dpP0.X = 15 + 1 = 16.
        dpP0.Y = CbWaistPt.Y - Crotch / 2 + udtSetting.BCrotchHeight
        AddLineBP(dpP0, CbWaistPt)
        LegLength = LINELENGTH(dpP0, CbWaistPt)

        dpP1.X = CbWaistPt.X + udtSetting.BCrotchWidth
        ' The arc's middle point sits 0.25 below the mid-hip, as in the other crotch curves.
        dpP1.Y = CbWaistPt.Y - Crotch / 2 - 0.25 + udtSetting.BCrotchHeight
        AddArcBP(BCrotchPt, dpP1, BMidHip)
        gdBCrotchLength = LENGTHOFARC(BCrotchPt, dpP1, BMidHip) + LegLength

        ' Grainline 10 right of the shifted centre back, inset 2 from the hem and the waist.
        dpP0.X = CbWaistPt.X + 10
        dpP0.Y = CenterHem.Y + 2
        dpP1.X = CbWaistPt.X + 10
        dpP1.Y = CbWaistPt.Y - 2
        Call DrawGrainline(dpP0, dpP1)

        MidDart1 = LocateMid1(LDart1, RDart1)
        TrueFirstBackDart(RDart1, LDart1, MidDart1, DartPt1)
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            'Draw back knee line in black and may move line to some keyboard input later to change back knee height variables
            dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
            dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop

            DrawBackKneeline(dpP0, dpP1)
            gdBKneeWidth = LINELENGTH(dpP0, dpP1)
        End If
        If udtSetting.SeamAll > 0 Then
            DrawFlaredBackHemline(BSideHip, BSideHem, CenterHem)
            AddSeams(112, colLBack, True)
        End If
        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        ' Same flare-based separation as DartedCulottesBack.
        dpP0.X = -4.5 * udtSetting.PantFlare
        dpP0.Y = 0
        SeparatePieces(112, dpP0)
    End Sub


    'VV(25)   Front Panel Flat Pattern
    Friend Sub ElasticCulottesFront()
        ' Errors are handled as in DartedCulottes.
        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist,
                                    FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            ' The knee points for the knee line are computed here from the loaded side, crotch,
            ' grain and hem values.
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)
            Crotch = gdCrotchDepth + udtSetting.CrotchEase

            CenterHem.X = FCrotchPt.X
            CenterHem.Y = 0

            'Locate Mid Hip point.
            FMidHip.X = udtSetting.FCrotchWidth
            FMidHip.Y = CfWaistPt.Y - Crotch / 2 + udtSetting.FCrotchHeight

            gdFWaistLength = FWaist

            ' *********  SKIRT FRONT

            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0
            dpP1.Y = 0
            dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)

            'Adjust Front Inseam
            InseamDiff = LINELENGTH(CenterHem, FCrotchPt)
            Locate(CenterHem, FCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)

            'calculate waist point
            DartPt1.X = -udtSetting.FDartPosition
            ' Together with the X on the line above, this places DartPt1 on the waist at X =
            ' −FDartPosition. No dart is drawn; the point is only a pivot for swinging the side
            ' waist.
            DartPt1.Y = CfWaistPt.Y


            LegLength = LINELENGTH(FSideWaist, DartPt1)
            LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)

            'Draw Inseam from FSIDEWAIST to FSIDEHEM
            dpP0.X = FSideWaist.X
            dpP0.Y = CenterHem.Y
            LegLength = LINELENGTH(FSideWaist, dpP0)
            LinePt(FSideWaist, dpP0, LegLength, -dAngle, FSideHem)
            ' The hip point is recomputed HipDepth along the swung side seam, replacing the value
            ' from GetCulottePantDimensions.
            Locate(FSideWaist, FSideHem, udtSetting.HipDepth, FSideHip)

            ' Waist styles 2, 3, 5 and 12 get a casing. Styles 1, 7, 9 and 13 get a plain waist
            ' line and a recomputed gdFWaistLength. Any other style draws no waist, and
            ' gdFWaistLength stays FWaist.
            Select Case udtStyle.LWaist
                Case 2, 3, 5, 12

                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 1, 7, 9, 13
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            End Select

            ' With closure 21, the upper side is only marked, so the button closure can be added
            ' later; otherwise the side is one cut line from waist to hem.
            Select Case udtStyle.LClosure
                Case 21
                    Call DrawMarkings(FSideWaist, FSideHip)
                    Call AddLineBP(FSideHip, FSideHem)
                Case Else
                    Call AddLineBP(FSideWaist, FSideHem)
            End Select


            ' The side seam length here is the straight waist-to-hem distance, which the back
            ' methods then read.
            gdFSideseamLength = LINELENGTH(FSideWaist, FSideHem)


            FilledRectangleMarking(FSideHip)

            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideHip.X / 2
            dpP1.Y = CenterHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)

            dpP1.X = FMidHip.X
            dpP1.Y = FMidHip.Y - 0.25
            AddArcBP(FMidHip, dpP1, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, dpP1, FCrotchPt)
            Select Case udtStyle.LClosure

                Case 9
                    Call DrawMarkings(CfWaistPt, FMidHip)

                Case Else
                    Call AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength


            AddLineBP(CenterHem, FCrotchPt)

            dpP1.X = CenterHem.X - 1.0#
            dpP1.Y = CenterHem.Y
            ' A plain arc replaces DrawHemlineCurve, still through a point 1 left of the hem
            ' centre.
            Call AddArcBP(FSideHem, dpP1, CenterHem)
            gdFHemline = LENGTHOFARC(CenterHem, dpP1, FSideHem)

            ' Same length test as the darted front; the end points come from GetFrontKneeLine.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                'Draw front knee line in black Dynamically
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(SsAtKnee, InseamAtKnee)
            End If

            ' For a seated figure, a dart centre line runs from the mid-hip X to the side hip at
            ' hip level.
            If udtMeas.SeatedFigure Then
                dpP0.X = FMidHip.X
                dpP0.Y = FSideHip.Y
                DrawDartCenter(dpP0, FSideHip)
                LegLength = LINELENGTH(dpP0, FSideHip)
                ' Two arc markings bow 0.5 above and 0.5 below the hip line between the same end
                ' points, outlining the hip dart.
                dpP1.X = -LegLength / 2
                dpP1.Y = FSideHip.Y - 0.5
                DrawArcMarkings(dpP0, dpP1, FSideHip)
                dpP1.X = -LegLength / 2
                dpP1.Y = FSideHip.Y + 0.5
                DrawArcMarkings(dpP0, dpP1, FSideHip)
            End If
            If udtStyle.LClosure = 21 Then
                Call FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If
            If udtStyle.LClosure = 9 Then CutOnFlyFront(CfWaistPt, FMidHip)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try
    End Sub


    'VV(25)   Back Panel Flat Pattern
    Friend Sub ElasticCulottesBack()

        ' No Try block; exceptions reach the caller.
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetCulottePantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FWaist, BWaist,
                                    FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Back knee points come from GetBackKneeLine; the knee line later uses them in reversed
        ' order.
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        Crotch = gdCrotchDepth + udtSetting.CrotchEase

        'Locate Mid Crotch point.

        BMidHip.X = CbWaistPt.X + udtSetting.BCrotchWidth
        BMidHip.Y = CbWaistPt.Y - Crotch / 2 + udtSetting.BCrotchHeight

        gdBWaistLength = BWaist

        'Draw Back Waist
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 0
        dpP1.Y = 0
        dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.PantFlare)

        CenterHem.X = CbWaistPt.X - BCrotchExt
        CenterHem.Y = 0

        InseamDiff = LINELENGTH(CenterHem, BCrotchPt)
        Locate(CenterHem, BCrotchPt, InseamDiff - udtSetting.PantsFinLength, CenterHem)
        'calculate waist point
        DartPt1.X = -(gdBodyWidth - udtSetting.BDartPosition)
        ' Together with the X on the line above, the pivot sits at X = −(gdBodyWidth −
        ' BDartPosition). Example: body width 10 and dart position 3 put it at −7.
        DartPt1.Y = CbWaistPt.Y

        LegLength = LINELENGTH(BSideWaist, DartPt1)
        LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)
        'Draw Inseam from BSideWaist to BSideHem AND RDart1 to BSideWaist
        dpP0.X = BSideWaist.X
        dpP0.Y = CenterHem.Y
        LegLength = LINELENGTH(BSideWaist, dpP0)
        LinePt(BSideWaist, dpP0, LegLength, dAngle, BSideHem)
        ' The side waist is tied to the front side seam length, as in the darted back.
        Locate(BSideHem, BSideWaist, gdFSideseamLength, BSideWaist)
        ' The hip is located after the side waist has moved, so it lies HipDepth along the final
        ' side seam.
        Locate(BSideWaist, BSideHem, udtSetting.HipDepth, BSideHip)

        ' The waist style list differs from the front in one value: 4 appears here where the front
        ' has 7.
        Select Case udtStyle.LWaist
            Case 2, 3, 5, 12

                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 1, 4, 9, 13
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        End Select

        Select Case udtStyle.LClosure
            Case 21
                Call DrawMarkings(BSideWaist, BSideHip)
                Call AddLineBP(BSideHip, BSideHem)
            Case Else
                Call AddLineBP(BSideWaist, BSideHem)
        End Select

        RectangleMarking(BSideHip)

        'Draw a new inseam line from CbHem to BCrotchPt
        Call AddLineBP(CenterHem, BCrotchPt)
        dpP1.X = CenterHem.X + 0.25
        dpP1.Y = CenterHem.Y
        ' A plain arc through a point 0.25 right of the hem centre forms the back hem.
        Call AddArcBP(CenterHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CenterHem, dpP1, BSideHem)

        'Draw a new line
        AddLineBP(BMidHip, CbWaistPt)
        LegLength = LINELENGTH(BMidHip, CbWaistPt)
        dpP1.X = BMidHip.X
        dpP1.Y = BMidHip.Y - 0.25
        AddArcBP(BCrotchPt, dpP1, BMidHip)
        ' The back crotch length is the arc plus the straight centre back segment measured just
        ' above.
        gdBCrotchLength = LENGTHOFARC(BCrotchPt, dpP1, BMidHip) + LegLength
        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CenterHem.Y + 2
        dpP1.X = CbWaistPt.X + 2
        dpP1.Y = CbWaistPt.Y - 2
        Call DrawGrainline(dpP0, dpP1)

        ' Same knee test as the other methods; its end points come from GetBackKneeLine.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(SsAtKnee, InseamAtKnee)
        End If
        ' Closure 21 adds the back side button closure along the marked upper side.
        If udtStyle.LClosure = 21 Then
            Call BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If
        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        dpP0.X = -4.5 * udtSetting.PantFlare
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

    End Sub


    'VV(26)   Front Panel Flat Pattern
    Friend Sub SkortFrontPanel()
        ' dPanelDart1 stays 0 for any SkirtWrapShape not listed below.
        Dim dPanelDart1 As Double = 0
        ' The skort panel uses its own layer 111 and colour, which AddSeams, DrawText and
        ' SeparatePieces repeat.
        gActiveCAD.SetLayer(-1, 111)
        gActiveCAD.SetColor(-1, colLCFront)

        ' The full pant dimension set is loaded here, including the mid-crotch points that the
        ' culotte methods do not use.
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch,
                                FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' SlackFrontPantLength fills Ss and Inseam. Ss.Y sets the side hem level, and Inseam.Y
        ' sets the centre front knee level below.
        SlackFrontPantLength(Ss, Inseam)
        ' The dart count selects the waist drawing. With 0 darts, a plain waist line is drawn and
        ' measured; counts above 3 draw no waist here.
        Select Case udtStyle.NumFWaistDarts
            Case 0
                AddLineBP(CfWaistPt, FSideWaist)
                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            Case 1
                DrawOneFrontPantDart(FSideWaist, RDart1, LDart1, DartPt1)
            Case 2
                DrawTwoFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
            Case 3
                DrawThreeFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3)
        End Select
        ' The panel edge X depends on the wrap shape. Example: with FDartPosition 3, shape 1 gives
        ' 8, shapes 2–5 give 3, and shape 6 gives 6.
        Select Case udtStyle.SkirtWrapShape
            Case 1
                dPanelDart1 = udtSetting.FDartPosition * 2 + 2
            Case 2, 3, 4, 5
                dPanelDart1 = udtSetting.FDartPosition
            Case 6
                dPanelDart1 = udtSetting.FDartPosition * 2
        End Select
        Dim pcCFKnee, pcRightKnee As Point2d
        pcCFKnee.X = 0
        ' Together with the X on the line above, this puts pcCFKnee on centre front and
        ' pcRightKnee under the side hip, both at the knee level.
        pcCFKnee.Y = Inseam.Y
        pcRightKnee.X = FSideHip.X
        pcRightKnee.Y = Inseam.Y
        'Draw side curve from waist to hip
        dpP1.X = FSideHip.X
        ' The side curve runs from waist to hip through a point 0.25 above the hip.
        dpP1.Y = FSideHip.Y + 0.25
        AddArcBP(FSideWaist, dpP1, FSideHip)
        FilledRectangleMarking(FSideHip)

        dpP1.X = FSideHip.X
        dpP1.Y = Ss.Y
        AddLineBP(FSideHip, dpP1)
        ' gActiveCAD.Last reads the handle of the hip-to-hem line just drawn, and
        ' SetDoNotCopyXData then flags that entity.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y

        ' Shape 6 stops the centre front line at half KneeDepth below the waist; every other shape
        ' runs it to the knee.
        If udtStyle.SkirtWrapShape = 6 Then
            dpP1.X = pcCFKnee.X
            dpP1.Y = CfWaistPt.Y - udtSetting.KneeDepth / 2
            DrawCF(dpP0, dpP1)
        Else
            DrawCF(dpP0, pcCFKnee)
        End If

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = dPanelDart1
        dpP1.Y = CfWaistPt.Y
        ' The waist segment runs from CfWaistPt to the panel edge. Waist style 3 draws it with
        ' DrawCF instead of a cut line.
        Select Case udtStyle.LWaist
            Case 3
                DrawCF(CfWaistPt, dpP1)
            Case Else
                AddLineBP(CfWaistPt, dpP1)
        End Select

        ' Each wrap shape closes the panel differently. All except shape 6 draw the side hem
        ' across at Ss.Y.
        Select Case udtStyle.SkirtWrapShape
            Case 1
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                'Draw Front Skort Hemline
                DrawHemline(dpP0, dpP1)
                dpP1.X = dPanelDart1
                dpP1.Y = pcCFKnee.Y
                DrawHemline(pcCFKnee, dpP1)
                'Draw Side Dart1
                dpP0.X = dPanelDart1
                dpP0.Y = pcCFKnee.Y
                dpP1.X = dPanelDart1
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)

            Case 4
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = dPanelDart1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = dPanelDart1
                dpP1.Y = CfWaistPt.Y - 0.25
                dpP2.X = 0
                dpP2.Y = pcCFKnee.Y
                AddArcBP(dpP0, dpP1, dpP2)

            Case 6
                dpP0.X = dPanelDart1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = dPanelDart1
                dpP1.Y = CfWaistPt.Y - 0.25
                AddArcBP(dpP0, dpP1, pcRightKnee)

            Case 5
                Dim dEndCurveHt As Double = 0
                LegLength = LINELENGTH(CfWaistPt, pcCFKnee)
                ' For shape 5, the edge is split into ten arcs, each a tenth of the waist-to-knee
                ' length. Example: a length of 20 gives ten arcs of 2, each bulging 0.5 right at
                ' its midpoint.
                dEndCurveHt = LegLength / 10
                dpP0.X = dPanelDart1
                dpP0.Y = CfWaistPt.Y
                For aa = 1 To 10
                    dpP1.X = dPanelDart1 + 0.5
                    dpP1.Y = dpP0.Y - dEndCurveHt / 2
                    dpP2.X = dPanelDart1
                    dpP2.Y = dpP0.Y - dEndCurveHt

                    AddArcBP(dpP0, dpP1, dpP2)
                    ' Stepping dpP0 down after each arc chains the arcs end to end down the edge.
                    dpP0.Y = dpP0.Y - dEndCurveHt
                Next
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                'Draw Front Skort Hemline
                AddLineBP(dpP0, dpP1)
                dpP0.X = dPanelDart1
                dpP0.Y = pcCFKnee.Y
                AddLineBP(pcCFKnee, dpP0)

            Case 2
                dpP0.X = dPanelDart1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = 0
                dpP1.Y = pcCFKnee.Y
                'Draw Front Skort Hemline
                AddLineBP(dpP0, dpP1)
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                AddLineBP(dpP0, dpP1)

            Case 3
                dpP0.X = FSideHip.X
                dpP0.Y = Ss.Y
                dpP1.X = 0
                dpP1.Y = Ss.Y
                'Draw Front Skort Hemline
                AddLineBP(dpP0, dpP1)
                dpP0.X = dPanelDart1
                dpP0.Y = CfWaistPt.Y
                dpP1.X = dPanelDart1
                ' The straight edge for shape 3 stops 3 above the knee. An arc then turns it
                ' toward half the panel X, and a line closes back to centre front.
                dpP1.Y = pcCFKnee.Y + 3
                'Draw side box pleat Right
                AddLineBP(dpP0, dpP1)
                dpP0.X = dPanelDart1
                dpP0.Y = pcCFKnee.Y + 3
                dpP1.X = dPanelDart1
                dpP1.Y = pcCFKnee.Y + 2.75
                dpP2.X = dPanelDart1 / 2
                dpP2.Y = pcCFKnee.Y
                AddArcBP(dpP0, dpP1, dpP2)
                AddLineBP(pcCFKnee, dpP2)
        End Select

        'Draw front skort grainline

        dpP0.X = FSideHip.X + FGrain
        ' Together with the X on the line above, the grainline is drawn FGrain from the side hip,
        ' from hip level to half the hip Y.
        dpP0.Y = FSideHip.Y
        dpP1.X = FSideHip.X + FGrain
        dpP1.Y = FSideHip.Y / 2
        DrawGrainline(dpP0, dpP1)
        ' Shape 1 also gets a centre line halfway across the widened panel.
        If udtStyle.SkirtWrapShape = 1 Then
            dpP0.X = dPanelDart1 / 2
            dpP0.Y = pcCFKnee.Y
            dpP1.X = dPanelDart1 / 2
            dpP1.Y = CfWaistPt.Y
            Call DrawCF(dpP0, dpP1)
        End If

        If udtSetting.SeamAll > 0 Then
            ' Hem allowance lines are drawn only for shape 1. They use HemWidth below the side hem
            ' and the knee hem, with ends inset or extended by SeamAll.
            If udtStyle.SkirtWrapShape = 1 Then
                dpP0.X = FSideHip.X - udtSetting.SeamAll
                dpP0.Y = Ss.Y
                dpP1.X = FSideHip.X - udtSetting.SeamAll
                dpP1.Y = Ss.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = FSideHip.X - udtSetting.SeamAll
                dpP0.Y = Ss.Y - udtSetting.HemWidth
                dpP1.X = dPanelDart1 + udtSetting.SeamAll
                dpP1.Y = Ss.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = dPanelDart1 + udtSetting.SeamAll
                dpP0.Y = pcCFKnee.Y
                dpP1.X = dPanelDart1 + udtSetting.SeamAll
                dpP1.Y = pcCFKnee.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
                dpP0.X = pcCFKnee.X
                dpP0.Y = pcCFKnee.Y - udtSetting.HemWidth
                dpP1.X = dPanelDart1 + udtSetting.SeamAll
                dpP1.Y = pcCFKnee.Y - udtSetting.HemWidth
                DrawHemlineSeam(dpP0, dpP1)
            End If
        End If
        ' For a seated figure, a front hip dart is added on the panel's own layer.
        If udtMeas.SeatedFigure Then
            DrawFrontHipDart(FSideWaist, FSideHip, 111, colLCFront)
        End If
        If udtSetting.SeamAll > 0 Then AddSeams(111, colLCFront, True)

        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Skort Side Panel"
        DrawText(dpP0, 111)

        ' The panel is separated by the hip width plus 8, independent of flare.
        dpP0.X = Math.Abs(FSideHip.X) + 8
        dpP0.Y = 0
        SeparatePieces(111, dpP0)
        ' A facing is drafted only when the wrap shape's text is not "Straight" and a skort panel
        ' is selected. It reuses the knee points and the panel edge computed above.
        If udtStyleText.SkirtWrapShape <> "Straight" Then
            If udtStyle.SkortPanel Then
                SkirtFrontFacing(CfWaistPt, pcCFKnee, pcRightKnee, dPanelDart1)
            End If
        End If
    End Sub

End Module
