''' <summary>
''' Drafts the front and back pattern pieces of a flared skirt in two forms: a plain version with
''' one piece per half, and a gored version that splits each half into a centre panel and a side
''' panel at the dart position. Each routine loads the shared waist and hip points through
''' GetKnitSkirtDimensions. It then draws the centre seam, rotates the side seam outward by an angle
''' derived from HemFlare, and draws the waist, grainline, hem curve, optional seam allowances and
''' label. Finally it moves each finished layer away with SeparatePieces. The module-level points
''' are scratch state, reassigned inside each routine before use. Hem lengths go out through
''' gdFHemline and gdBHemline.
''' </summary>
Module modSkirtsFlared

    ''' <summary>
    ''' Scratch point reused for several purposes within one routine: flare reference, hip marker,
    ''' grainline start, label anchor and move offset. Its value only means something right after it
    ''' is assigned.
    ''' </summary>
    Private dpP0 As Point2d
    ''' <summary>
    ''' Second scratch point, used as the lower end of the flare reference line, the grainline end
    ''' and the middle point of the hem arc.
    ''' </summary>
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private LeftBot As Point2d
    Private RightBot As Point2d
    Private RDart3 As Point2d
    Private LDart3 As Point2d
    Private SideFrontHem As Point2d
    Private SideBackHem As Point2d
    Private FCenterHem As Point2d
    Private FPanelHem As Point2d
    Private BCenterHem As Point2d
    Private BPanelHem As Point2d
    Private CfHem As Point2d
    Private CbHem As Point2d
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private CfWaistPt As Point2d
    Private CbWaistPt As Point2d
    Private FMidHip As Point2d
    Private BMidHip As Point2d
    Private FWaist As Double
    Private BWaist As Double
    ''' <summary>
    ''' Length of the side seam before it is rotated, passed to LinePt so the swung seam keeps that
    ''' length.
    ''' </summary>
    Private LegLength As Double
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private RDart1 As Point2d
    Private RDart2 As Point2d
    Private LDart1 As Point2d
    Private LDart2 As Point2d
    Private DartPt1 As Point2d
    Private DartPt2 As Point2d
    ''' <summary>
    ''' Flare angle from INCHtoRAD. Front routines pass -dAngle and back routines pass dAngle, so
    ''' the two side seams rotate in opposite senses about their waist points.
    ''' </summary>
    Private dAngle As Double

    ''' <summary>
    ''' Drafts the plain flared front on lFrntSeamL; any exception is caught and reported through
    ''' GeneralError with this method's name.
    ''' </summary>
    Friend Sub FlaredSkirtFront()

        Dim dLength As Double = 0

        Try

            gActiveCAD.SetLayer(-1, lFrntSeamL)
            gActiveCAD.SetColor(-1, colLFront)
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            SkirtFrontSeams(CfWaistPt, CfHem)
            dLength = LINELENGTH(CfWaistPt, CfHem)

            'End of Front seams
            FSideHem.X = FSideHip.X
            FSideHem.Y = CfHem.Y

            DartPt1.Y = FSideWaist.Y - udtSetting.HipDepth

            ' Vertical reference from the bust-point X at waist level down to hem level; INCHtoRAD
            ' turns HemFlare into an angle measured against this line.
            dpP0.X = -udtMeas.BustPoint  'current bust point
            dpP0.Y = CfWaistPt.Y

            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y

            dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)

            LegLength = LINELENGTH(FSideHem, FSideWaist)
            ' Rotates the side hem about FSideWaist by -dAngle. Locate then places it FinLength -
            ' SsDrop from the waist along the rotated line; for example, FinLength 24 and SsDrop
            ' 0.5 give a 23.5 side seam.
            LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
            Locate(FSideWaist, FSideHem, udtSetting.FinLength - udtSetting.SsDrop, FSideHem)
            AddLineBP(FSideWaist, FSideHem)

            ' The hip marker is only placed when the skirt reaches below hip depth; otherwise it
            ' would fall past the hem.
            If udtSetting.FinLength > udtSetting.HipDepth Then
                Locate(FSideWaist, FSideHem, udtSetting.HipDepth, dpP0)
                FilledRectangleMarking(dpP0)

            End If

            ' Waist styles 1 and 3 draw a casing instead of a plain waist line, and in that branch
            ' gdFWaistLength is not set here.
            Select Case udtStyle.LWaist
                Case 1, 3
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip, lFrntSeamL, colLFront)

                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            End Select

            ' Grainline runs down the middle of the hip width, from 2 below the waist to Y = 2.
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 2

            dpP1.X = FSideHip.X / 2
            dpP1.Y = 2

            DrawGrainline(dpP0, dpP1)

            ' The arc's middle point sits 0.25 off CfHem at the same height, giving a slight curve
            ' into the centre front; the recorded hem adds gdFHemlineExt to the arc length.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            AddArcBP(FSideHem, dpP1, CfHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            ' Seam allowances are added only when SeamAll is positive.
            If udtSetting.SeamAll > 0 Then
                AddSeams(lFrntSeamL, colLFront, True)

            End If

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, lFrntSeamL)

            ' Shifts the piece down by FinLength + 3 so it clears the drafting area; FinLength 24
            ' gives an offset of -27.
            dpP0.X = 0
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces(lFrntSeamL, dpP0)

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of FlaredSkirtFront. It takes its flare reference at -(gdBodyWidth - 3),
    ''' rotates by +dAngle and labels with DrawText. It has no Try, so exceptions reach the caller.
    ''' </summary>
    Friend Sub FlaredSkirtBack()

        gActiveCAD.SetLayer(-1, lBackSeamL)
        gActiveCAD.SetColor(-1, colLBack)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        SkirtBackSeams(CbWaistPt, CbHem)
        BSideHem.X = BSideHip.X
        BSideHem.Y = CbHem.Y
        DartPt1.Y = BSideWaist.Y - udtSetting.HipDepth
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = CbWaistPt.Y

        dpP1.X = dpP0.X
        dpP1.Y = BSideHem.Y

        dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)

        Dim pt1 As Point2d
        pt1.X = BSideWaist.X
        pt1.Y = BSideWaist.Y
        LegLength = LINELENGTH(BSideHem, BSideWaist)
        LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
        Locate(BSideWaist, BSideHem, udtSetting.FinLength - udtSetting.SsDrop, BSideHem)
        AddLineBP(BSideWaist, BSideHem)

        If udtSetting.FinLength > udtSetting.HipDepth Then
            Locate(BSideWaist, BSideHem, udtSetting.HipDepth, dpP0)
            FilledRectangleMarking(dpP0)

        End If

        Select Case udtStyle.LWaist
            Case 1, 3
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip, lBackSeamL, colLBack)

            Case Else
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        End Select

        dpP0.X = CbWaistPt.X + 3
        dpP0.Y = CbWaistPt.Y - 2

        dpP1.X = CbWaistPt.X + 3
        dpP1.Y = 2
        DrawGrainline(dpP0, dpP1)

        ' Middle point of the hem arc, 0.25 past centre back.
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = 0
        AddArcBP(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        If udtSetting.SeamAll > 0 Then
            AddSeams(lBackSeamL, colLBack, True)

        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, lBackSeamL)

        ' The back moves to gdBackXOffset - 5 horizontally, at the same vertical drop as the
        ' front.
        dpP0.X = gdBackXOffset - 5
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces(lBackSeamL, dpP0)

    End Sub

    ''' <summary>
    ''' Drafts a gored front. A line at the dart position splits it into a centre front panel on
    ''' lFrntSeamL and a side front panel on lSdFrntSL, and each panel gets its own seams, label and
    ''' final offset.
    ''' </summary>
    Friend Sub FlaredGoredSkirtFront()

        Try
            Dim bdPt1 As Point2d
            Dim bdPt2 As Point2d
            Dim bdPt3 As Point2d

            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            ' Fills bdPt3, the centre front hem point, and the starting FSideHem from the hip
            ' point.
            CalcFrontSkirtHemline(bdPt3, FSideHip, FSideHem)
            ' Both dart legs share one waist point, so the panels meet at the waist with no
            ' intake. DartPt1 lies LFDartLength straight below it, and the panel seam continues
            ' vertically to hem level.
            Locate(CfWaistPt, FSideWaist, udtSetting.FDartPosition, RDart1)
            LDart1.X = RDart1.X
            LDart1.Y = RDart1.Y
            DartPt1.X = RDart1.X
            DartPt1.Y = RDart1.Y - udtSetting.LFDartLength

            ' FCenterHem and SideFrontHem share one position at the foot of the panel seam, one
            ' for each panel.
            FCenterHem.X = DartPt1.X
            FCenterHem.Y = bdPt3.Y

            SideFrontHem.X = DartPt1.X
            SideFrontHem.Y = bdPt3.Y

            gdpEmpireFRDart.X = RDart1.X
            gdpEmpireFLDart.X = LDart1.X

            gActiveCAD.SetLayer(-1, lFrntSeamL)
            gActiveCAD.SetColor(-1, colLFront)

            DrawSkirtGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, FSideHip, lFrntSeamL, colLFront, lSdFrntSL, colLSFront)
            SkirtFrontSeams(CfWaistPt, bdPt3)

            AddLineBP(RDart1, DartPt1)
            FCenterHem.X = DartPt1.X
            FCenterHem.Y = FCenterHem.Y

            LegLength = LINELENGTH(DartPt1, FCenterHem)
            AddLineBP(DartPt1, FCenterHem)
            DrawMarkings(bdPt3, FCenterHem)
            ' Straight hem length of the centre panel, added later into gdFHemline.
            gdHemLength = LINELENGTH(bdPt3, FCenterHem)

            ' From here drawing goes to the side front layer.
            gActiveCAD.SetLayer(-1, lSdFrntSL)
            gActiveCAD.SetColor(-1, colLSFront)

            bdPt1.X = DartPt1.X
            bdPt1.Y = DartPt1.Y

            bdPt2.X = FSideWaist.X
            bdPt2.Y = FSideWaist.Y

            dpP1.X = FSideWaist.X
            dpP1.Y = SideFrontHem.Y

            ' The side panel flares by only a third of HemFlare; HemFlare 3 gives 1 inch of swing
            ' at the hem.
            dAngle = INCHtoRAD(FSideWaist, dpP1, CDbl(udtSetting.HemFlare / 3))

            ' The panel seam is drawn again on the side layer so each piece has its own edge.
            AddLineBP(LDart1, DartPt1)

            LegLength = LINELENGTH(FSideHem, FSideWaist)
            LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
            AddLineBP(FSideWaist, FSideHem)

            LegLength = LINELENGTH(bdPt1, SideFrontHem)
            AddLineBP(bdPt1, SideFrontHem)

            dpP0.X = LDart1.X - 2
            dpP0.Y = LDart1.Y - 2

            dpP1.X = LDart1.X - 2
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)

            ' Curve middle point 1 inch toward the centre from the panel seam foot.
            dpP1.X = SideFrontHem.X - 1
            dpP1.Y = SideFrontHem.Y
            DrawHemlineCurve(FSideHem, dpP1, SideFrontHem)
            ' gdHemLength holds the centre front panel's hem length set above, and it is added
            ' here.
            gdFHemline = LENGTHOFARC(SideFrontHem, dpP1, FSideHem) + gdHemLength + gdFHemlineExt

            If udtSetting.SeamAll > 0 Then
                ' The flared hemline is drawn only together with seam allowances.
                DrawFlaredGoredFrontHemline(bdPt3, DartPt1, DartPt1, FSideWaist, FCenterHem, SideFrontHem, FSideHem, 0)
                AddSeams(lFrntSeamL, colLFront, True)
                AddSeams(lSdFrntSL, colLSFront, True)

            End If

            dpP0.X = -2
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, lFrntSeamL)

            dpP0.X = FSideHip.X + 3
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Side Front"
            DrawText(dpP0, lSdFrntSL)

            'this is where pieces ar moved to their final location
            dpP0.X = 0
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces(lFrntSeamL, dpP0)
            ' The side front is placed 10 left of the front, so the two panels do not overlap.
            dpP0.X = -10
            dpP0.Y = -(udtSetting.FinLength + 3)
            SeparatePieces(lSdFrntSL, dpP0)

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of FlaredGoredSkirtFront, splitting at BDartPosition from centre back. It
    ''' labels both pieces with DrawText and has no Try.
    ''' </summary>
    Friend Sub FlaredGoredSkirtBack()

        gActiveCAD.SetLayer(-1, lBackSeamL)
        gActiveCAD.SetColor(-1, colLBack)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        ' Fills CbHem and the starting BSideHem before the dart split uses CbHem's height.
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        Locate(CbWaistPt, BSideWaist, udtSetting.BDartPosition, LDart1)
        RDart1.X = LDart1.X
        RDart1.Y = LDart1.Y

        DartPt1.X = RDart1.X
        DartPt1.Y = LDart1.Y - udtSetting.LBDartLength

        BCenterHem.X = DartPt1.X
        BCenterHem.Y = CbHem.Y

        SideBackHem.X = DartPt1.X
        SideBackHem.Y = CbHem.Y

        DrawSkirtGoredBackCasing(CbWaistPt, BSideWaist, LDart1, BSideHip, lBackSeamL, colLBack, lSdBackSL, colLSBack)
        SkirtBackSeams(CbWaistPt, CbHem)
        AddLineBP(LDart1, DartPt1)
        BCenterHem.X = DartPt1.X
        BCenterHem.Y = BCenterHem.Y

        LegLength = LINELENGTH(DartPt1, BCenterHem)
        AddLineBP(DartPt1, BCenterHem)
        ' The centre back panel gets a straight hem, and its length goes into gdHemLength for the
        ' total.
        DrawHemline(CbHem, BCenterHem)
        gdHemLength = LINELENGTH(CbHem, BCenterHem)

        gActiveCAD.SetLayer(-1, lSdBackSL)
        gActiveCAD.SetColor(-1, colLSBack)

        Dim pt1 As Point2d
        Dim pt2 As Point2d

        pt2.X = DartPt1.X
        pt2.Y = DartPt1.Y

        pt1.X = BSideWaist.X
        pt1.Y = BSideWaist.Y

        dpP1.X = BSideWaist.X
        dpP1.Y = SideBackHem.Y

        ' As on the front, the side back panel flares by a third of HemFlare, here with a positive
        ' angle.
        dAngle = INCHtoRAD(BSideWaist, dpP1, CDbl(udtSetting.HemFlare / 3))

        AddLineBP(RDart1, DartPt1)

        LegLength = LINELENGTH(BSideHem, BSideWaist)
        LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
        AddLineBP(BSideWaist, BSideHem)

        'add an arc SideHem to SideBackHem
        LegLength = LINELENGTH(pt2, SideBackHem)
        AddLineBP(pt2, SideBackHem)
        ' Curve middle point 1 inch past the panel seam foot, mirroring the front's -1.
        dpP1.X = SideBackHem.X + 1
        dpP1.Y = SideBackHem.Y
        DrawHemlineCurve(BSideHem, dpP1, SideBackHem)
        gdBHemline = LENGTHOFARC(SideBackHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt

        dpP0.X = LDart1.X + 2
        dpP0.Y = LDart1.Y - 2

        dpP1.X = LDart1.X + 2
        dpP1.Y = BSideHem.Y + 2

        DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            ' The hemline is drawn before the allowances, which the next block adds under the same
            ' SeamAll test.
            DrawFlaredGoredBackHemline(CbHem, DartPt1, DartPt1, pt1, BCenterHem, SideBackHem, BSideHem, 0)

        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(lBackSeamL, colLBack, True)
            AddSeams(lSdBackSL, colLSBack, True)

        End If

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, lBackSeamL)

        dpP0.X = RDart1.X + 1
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Side Back"
        DrawText(dpP0, lSdBackSL)

        'this is where pieces ar moved to their final location
        dpP0.X = -20
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces(lSdBackSL, dpP0)

        dpP0.X = -35
        dpP0.Y = -(udtSetting.FinLength + 3)
        SeparatePieces(lBackSeamL, dpP0)

    End Sub

End Module
