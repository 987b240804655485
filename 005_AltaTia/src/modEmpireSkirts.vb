' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modEmpireSkirts

    Private dpP0 As Point2d = New Point2d()
    Private dpP1 As Point2d = New Point2d()
    Private dpP2 As Point2d = New Point2d()
    Private LegLength As Double
    Private P0 As Point2d = New Point2d()
    Private P1 As Point2d = New Point2d()
    Private P2 As Point2d = New Point2d()
    Private P3 As Point2d = New Point2d()
    Private P4 As Point2d = New Point2d()
    Private FrontFinLength, BackFinLength, HemAllowance As Double
    Private FSideHem, CfHem, CbHem, BSideHem As Point2d
    Private bReturnVal As Boolean
    Private colLayerColor As Color
    Private FLDartPoint As Point2d = New Point2d()
    Private BUDartPoint As Point2d = New Point2d()
    Private FSideWaist, BSideWaist, CfWaistPt, CbWaistPt As Point2d
    Private WaistLeftDart As Point2d = New Point2d()
    Private WaistRightDart As Point2d = New Point2d()
    Private FHip, BHip, FWaist As Double
    Private FUDartPoint As Point2d = New Point2d()
    Private BLDartPoint As Point2d = New Point2d()
    Private iLayerNum As Integer = -1
    Private BWaist As Double
    Private BSideHip, FSideHip As Point2d

    ''' <summary>
    ''' Draws the sheath front with side seam, waist line and darts, labels and seams it, then draws
    ''' the back as well.
    ''' </summary>
    Friend Sub EmpireSheathSkirtFront()
        GetLayer(iLayerNum, colLayerColor, 1)

        GetHip(FHip, BHip)
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth
        ' The side waist comes 0.75 in from the hip toward center front, which gives the side seam
        ' its slope.
        FSideWaist.X = FSideHip.X + 0.75
        FSideWaist.Y = 0

        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        EmpireFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

        ' This override comes after CalcFrontSkirtHemline. The hemline is still worked out from
        ' the eased hip point, and only the side seam drawn afterwards uses the straightened X.
        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = gdpFSideWaist.X
            FSideHip.X = gdpFSideWaist.X
        End If
        'add side seam
        AddLineBP(gdpFSideWaist, FSideWaist)


        Select Case udtStyle.NumFTorsoDarts


            Case 0

                AddLineBP(CfWaistPt, gdpFSideWaist)
            Case Else
                AddLineBP(CfWaistPt, gdpEmpireFRDart)
                AddLineBP(gdpEmpireFLDart, gdpFSideWaist)
        End Select

        If udtStyle.NumFTorsoDarts > 0 Then
            AddLineBP(gdpEmpireFLDart, gdpEmpireFRDart)
        End If

        If udtStyle.NumFTorsoDarts > 0 Then
            EmpireSkirtFrontWaistDarts(iLayerNum, colLayerColor)
        End If

        DrawSheathFrontSkirt(FSideWaist, FHip)

        dpP0.X = -(FHip / 2)
        dpP0.Y = -5

        gsPieceName = "Skirt Front"
        DrawStyleText(dpP0, BodiceMarkingLayers.lFront)

        If udtSetting.SeamAll > 0 Then
            AddSeams(BodiceMarkingLayers.lFront, colLFront, True)
        End If

        ' Only suit skirts move the front piece; for other types it stays where it was drawn.
        Select Case giGarmentType
            Case GarmentTypes.iSuitSkirt
                dpP0.X = 0
                dpP0.Y = -4
                SeparatePieces(BodiceMarkingLayers.lFront, dpP0)
            Case Else

        End Select
        ' Calling the front always draws the back too, so the two are never generated separately
        ' here.
        EmpireSheathSkirtBack() 'start a new skirt piece
    End Sub

    ''' <summary>
    ''' Draws the gathered front as a rectangle widened by SkirtGathers, then draws the back.
    ''' </summary>
    Friend Sub EmpireSkirtGatheredFront()
        'Makes the front of the gathered skirts
        Dim FrontExtension As Double
        Dim SLWidth As Double

        GetLayer(iLayerNum, colLayerColor, 1)

        FrontFinLength = -udtSetting.FinLength
        FrontExtension = udtSetting.SeamAll
        ' Quarter width of the gathered skirt. With SkirtGathers 1.5, WaistCir 28 and WaistEase 1,
        ' it is 1.5 * 29 / 4 = 10.875.
        SLWidth = udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4

        HemAllowance = udtSetting.HemWidth

        'Front
        FSideHip.X = -(SLWidth)
        ' The side top sits RaiseWaist above the waist line, while the hem sits FinLength below
        ' it.
        FSideHip.Y = udtSetting.RaiseWaist

        FSideHem.X = FSideHip.X
        FSideHem.Y = FrontFinLength
        CfHem.X = 0
        ' Center front can drop lower than the side hem by CfExtension. A trapezoid hem drops it
        ' further by FrontHemDepth.
        CfHem.Y = FrontFinLength - udtSetting.CfExtension

        'trapezoid hem shape
        Select Case udtStyle.HemShape
            Case HLineShapes.iTrapezoid
                'trapezoid
                CfHem.X = 0
                CfHem.Y = CfHem.Y - udtSetting.FrontHemDepth
            Case Else
                'Do Nothing
        End Select

        EmpireFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

        GetLayer(iLayerNum, colLayerColor, 1)

        AddLineBP(CfWaistPt, FSideHip)
        AddLineBP(FSideHip, FSideHem)

        ' A train replaces the usual hem-shape routine for the front hem entirely.
        Select Case udtStyle.TrainStyle
            Case TrainStyles.iTrain
                'rounded hemline

                CutOnTrainStraightFront(CfHem, FSideHem)

            Case Else
                'circular and handkerchief hemlines

                SkirtFrontHemShapes(CfHem, FSideHem)

        End Select

        dpP0.X = -8
        dpP0.Y = CfWaistPt.Y - 3
        gsPieceName = "Skirt Front"
        DrawStyleText(dpP0, BodiceMarkingLayers.lFront)

        If udtSetting.SeamAll > 0 Then
            AddSeams(BodiceMarkingLayers.lFront, colLFront, False)
        End If
        Select Case giGarmentType
            Case GarmentTypes.iSuitSkirt
                dpP0.X = 0
                dpP0.Y = -4
                SeparatePieces(BodiceMarkingLayers.lFront, dpP0)
            Case Else

        End Select

        'draw back piece also
        EmpireGatheredSkirtBack()

    End Sub

    ''' <summary>
    ''' Draws the princess front as two pieces, center front and side front, on separate marking
    ''' layers.
    ''' </summary>
    Friend Sub EmpireSheathPrincessSkirtFront()
        'PURPOSE:
        '   Front panel
        GetLayer(iLayerNum, colLayerColor, 1)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        'change so goes from center front
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth

        FSideWaist.X = FSideHip.X + 0.75
        FSideWaist.Y = 0

        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        EmpireFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colLayerColor)
        AddLineBP(CfWaistPt, gdpEmpireFRDart)
        ' For seated figures, a dart center and two markings 0.5 above and below the hip line are
        ' placed across the center front panel.
        If udtMeas.SeatedFigure Then

            dpP0.X = CfWaistPt.X
            dpP0.Y = FSideHip.Y
            dpP1.X = gdpEmpireFRDart.X
            dpP1.Y = FSideHip.Y
            DrawDartCenter(dpP0, dpP1)

            dpP0.X = gdpEmpireFRDart.X
            dpP0.Y = FSideHip.Y + 0.5
            dpP1.X = CfWaistPt.X
            dpP1.Y = FSideHip.Y + 0.5
            DrawMarkings(dpP0, dpP1)
            dpP0.X = gdpEmpireFRDart.X
            dpP0.Y = FSideHip.Y - 0.5
            dpP1.X = CfWaistPt.X
            dpP1.Y = FSideHip.Y - 0.5
            DrawMarkings(dpP0, dpP1)
        End If

        ' Lines after this point go on a different layer from the center-front lines above.
        GetLayer(iLayerNum, colLayerColor, 7)

        If udtStyle.WaistFit = 3 Then
            FSideWaist.X = gdpFSideWaist.X
            FSideHip.X = gdpFSideWaist.X
        End If

        'add side seam
        AddLineBP(gdpFSideWaist, FSideWaist)


        'go over to the dart
        AddLineBP(gdpEmpireFLDart, gdpFSideWaist)

        ' The grainline runs 2 in from the side hip, from 2 below the waist to 2 above the hem.
        dpP0.X = FSideHip.X + 2
        dpP0.Y = FSideWaist.Y - 2
        dpP1.X = FSideHip.X + 2
        dpP1.Y = FSideHem.Y + 2
        DrawGrainline(dpP0, dpP1)

        If udtStyle.HemlineSweep = 1 Then
            EmpireSkirtPrincessFrontWaistDarts(gdpEmpireFRDart, gdpEmpireFLDart, gdpEmpireFRDart, gdpEmpireFLDart)
        End If

        DrawSheathPrincessFrontSkirt(FLDartPoint, gdpEmpireFRDart, gdpEmpireFLDart, FSideWaist, FHip)

        If udtSetting.SeamAll > 0 Then ' make a seam
            AddSeams(BodiceMarkingLayers.lFront, colLFront, True)
            AddSeams(BodiceMarkingLayers.lSFront, colLSFront, True)

        End If

        dpP0.X = WaistRightDart.X - 1
        dpP0.Y = -5
        gsPieceName = "Skirt Front"
        DrawStyleText(dpP0, BodiceMarkingLayers.lFront)

        dpP0.X = FSideHip.X + 2
        dpP0.Y = -5
        gsPieceName = "Skirt Side Front"
        DrawText(dpP0, BodiceMarkingLayers.lSFront)

        Select Case giGarmentType
            Case GarmentTypes.iSuitSkirt

                dpP0.X = 0
                dpP0.Y = -4
                SeparatePieces(BodiceMarkingLayers.lFront, dpP0)

                dpP0.X = -3
                dpP0.Y = -4
                SeparatePieces(BodiceMarkingLayers.lSFront, dpP0)
            Case Else
                dpP0.X = -3
                dpP0.Y = 0
                SeparatePieces(BodiceMarkingLayers.lSFront, dpP0)
        End Select

        EmpireSheathPrincessSkirtBack()

    End Sub

    ''' <summary>
    ''' Draws the flounced front, cuts its hem at the tier points, then draws the back before the
    ''' flounce pieces.
    ''' </summary>
    Friend Sub EmpireFlouncedSkirtFront()
        Const sROUTINE As String = "EmpireFlouncedSkirtFront"
        Dim dDartPlacement As Double

        Try 'start of error trap
            GetLayer(iLayerNum, colLayerColor, 1)

            GetEmpireFinLength(CfWaistPt.Y, BackFinLength)
            GetHip(FHip, BHip)

            CfWaistPt.X = 0
            FrontFinLength = -udtSetting.FinLength
            HemAllowance = udtSetting.HemWidth

            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            FSideWaist.X = FSideHip.X + 0.75
            FSideWaist.Y = 0
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            AddLineBP(CfWaistPt, gdpEmpireFRDart)
            AddLineBP(gdpFSideWaist, FSideWaist)
            AddLineBP(gdpEmpireFLDart, gdpFSideWaist)

            If udtStyle.NumFTorsoDarts > 0 Then
                AddLineBP(gdpEmpireFLDart, gdpEmpireFRDart)

            End If
            If udtStyle.NumFTorsoDarts > 0 Then
                EmpireSkirtFrontWaistDarts(BodiceMarkingLayers.lFront, colLFront)
            End If

            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y - udtSetting.RaiseWaist
            dpP1.X = 0
            dpP1.Y = FSideHem.Y
            ' LegLength runs down center front from RaiseWaist below CfWaistPt.Y to the current
            ' hem.
            LegLength = LINELENGTH(dpP0, dpP1)

            ' Any NumTiers other than 1, 2 or 3 leaves dDartPlacement at 0 and FSideHem where
            ' CalcFrontSkirtHemline put it. That 0 is what the ruffle routine below then receives.
            Select Case udtStyle.NumTiers
                Case 1
                    ' Tier spacing divides by NumTiers + 2, so one tier gives /3, two give /4 and
                    ' three give /5. With LegLength 24, HipDepth 8 and RaiseWaist 2, the spacing
                    ' is (24 - 8 + 2) / 3 = 6. P0 then lands 6 below the start point and P1 lands
                    ' 12 below it.
                    dDartPlacement = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 3
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Locate(dpP0, dpP1, dDartPlacement, P0)
                    Locate(dpP0, dpP1, dDartPlacement * 2, P1)

                    dpP0.X = CfWaistPt.X
                    dpP0.Y = FSideHip.Y
                    DrawMarkings(dpP0, FSideHip)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)

                    dpP0.X = 0
                    dpP0.Y = P1.Y
                    AddLineBP(dpP0, P1)

                    ' The piece's hem is pulled up to the last tier point. Everything below that
                    ' point is left for the flounce routine to draw.
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P1.Y

                    DrawCF(CfWaistPt, P1)
                    ' The handle is read straight after DrawCF. Any entity added between the two
                    ' calls would change which entity gets the mirror-line data.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)

                Case 2
                    dDartPlacement = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 4
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Locate(dpP0, dpP1, dDartPlacement, P0)
                    Locate(dpP0, dpP1, dDartPlacement * 2, P1)
                    Locate(dpP0, dpP1, dDartPlacement * 3, P2)

                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    DrawMarkings(dpP0, FSideHip)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    DrawMarkings(P1, dpP0)

                    dpP0.X = 0
                    dpP0.Y = P2.Y
                    AddLineBP(dpP0, P2)

                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P2.Y

                    DrawCF(CfWaistPt, P2)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)

                Case 3
                    dDartPlacement = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 5
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Locate(dpP0, dpP1, dDartPlacement, P0)
                    Locate(dpP0, dpP1, dDartPlacement * 2, P1)
                    Locate(dpP0, dpP1, dDartPlacement * 3, P2)
                    Locate(dpP0, dpP1, dDartPlacement * 4, P3)

                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    DrawMarkings(dpP0, FSideHip)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    DrawMarkings(P1, dpP0)

                    dpP0.X = FSideHip.X
                    dpP0.Y = P2.Y
                    DrawMarkings(P2, dpP0)

                    dpP0.X = 0
                    dpP0.Y = P3.Y

                    AddLineBP(dpP0, P3)

                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P3.Y
                    DrawCF(CfWaistPt, P3)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)

            End Select

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' The side seam curves through a point 0.25 above the hip, which rounds the hip.
            AddArcBP(FSideWaist, dpP1, FSideHip)

            FilledRectangleMarking(FSideHip)
            AddLineBP(FSideHip, FSideHem)

            dpP1.X = 0
            dpP1.Y = FSideHem.Y
            AddLineBP(FSideHem, dpP1)
            gdFHemline = LINELENGTH(FSideHem, dpP1)

            dpP0.X = -(FHip / 2)
            dpP0.Y = -5
            gsPieceName = "Skirt Front"
            DrawStyleText(dpP0, BodiceMarkingLayers.lFront)

            If udtSetting.SeamAll > 0 Then
                AddSeams(BodiceMarkingLayers.lFront, colLFront, True)
            End If

            'draw back piece
            EmpireFlouncedSkirtBack()

            'front and back hemlines are drawn in otherwise corners don't pull together correct
            Select Case udtStyleText.SkirtFlounce
                ' Only the front's dDartPlacement goes to the ruffle routines. The back computes
                ' its own spacing but keeps it local.
                Case "Flounce"
                    CircularRuffles(dDartPlacement)

                Case "Gathered"
                    StraightRuffles(dDartPlacement)

                Case "Pleated"
                    KnifePleatedHem(dDartPlacement)
                Case "Handkerchief"
                    HandkerchiefFlounce(dDartPlacement)
                Case "Petal"
                    'subtract the waist horizonal reduction
                    PetalHemline(dDartPlacement, Math.Abs(FSideHip.X), gdBodyWidth - Math.Abs(BSideHip.X))
                Case Else
                    'do nothing
            End Select

        Catch ex As Exception            'error handler
            Dim sMsg As String = System.Reflection.MethodBase.GetCurrentMethod().Name 'For getting Module, Class & Method name
            GeneralError(sMsg, ex) 'Show error information
        End Try
    End Sub

    ''' <summary>
    ''' Draws the front yoke, which stops at the hip line, then draws the back yoke.
    ''' </summary>
    Friend Sub EmpireYokedSkirtFront()
        GetLayer(iLayerNum, colLayerColor, 3)

        GetEmpireFinLength(CfWaistPt.Y, BackFinLength)
        FrontFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.HemWidth
        GetHip(FHip, BHip)

        'start at center front top
        'goes down to hem and around the bottom
        'then up the side seam

        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth
        FSideWaist.X = FSideHip.X + 0.75
        FSideWaist.Y = 0

        'calculate the hemlines first so SHem will have a value for the bellwidth calc
        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        ' The yoke ends at hip depth, so both hem points are lifted to the hip line before the
        ' side seam is worked out.
        CfHem.Y = FSideHip.Y
        FSideHem.Y = CfHem.Y

        EmpireFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

        GetLayer(iLayerNum, colLayerColor, 3)

        AddLineBP(gdpFSideWaist, FSideWaist)
        AddLineBP(CfWaistPt, gdpEmpireFRDart)
        AddLineBP(gdpEmpireFLDart, gdpFSideWaist)

        If udtStyle.NumFTorsoDarts > 0 Then
            AddLineBP(gdpEmpireFLDart, gdpEmpireFRDart)

        End If

        If udtStyle.NumFTorsoDarts > 0 Then
            EmpireSkirtFrontWaistDarts(111, colLCFront)
        End If

        ' This holds when the hip line sits higher than the lower front dart length. In that case
        ' the side hem point is found by walking LYokeDepth along the curved hip arc, then dropped
        ' back onto the yoke line.
        If FSideHem.Y > -udtSetting.LFDartLength Then

            'center the arc around the side seam
            'if bellwidth is more than back hemline offset then extend a circular arc
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            LocatePtArc(FSideWaist, dpP1, FSideHip, Math.Abs(udtSetting.LYokeDepth), FSideHem)
            FSideHem.Y = CfHem.Y

            ' For waist fits 1 and 2, a straight line is used when the waist lies outside the hem
            ' point or within 0.1 of it horizontally. Within that gap the three arc points are
            ' nearly in one vertical line, so an arc would be almost flat with a huge radius.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then 'straight waistline
                If FSideWaist.X < FSideHem.X Then
                    AddLineBP(FSideWaist, FSideHem)
                ElseIf (Math.Abs(FSideHem.X - FSideWaist.X) < 0.1) Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
                    dpP1.X = FSideHem.X
                    dpP1.Y = FSideHem.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else
                AddLineBP(FSideWaist, FSideHem)
            End If
            'add the hip marking

            FilledRectangleMarking(FSideHem)

        Else
            ' This is an exact match of doubles, so it only fires when the hem sits precisely
            ' HipDepth below CfWaistPt.Y.
            If FSideHem.Y = CfWaistPt.Y - udtSetting.HipDepth Then
                FSideHem.Y = CfHem.Y

                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then 'straight waistline
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHem)
                    ElseIf (Math.Abs(FSideHem.X - FSideWaist.X) < 0.1) Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHem)
                End If
                'add the hip marking
                FilledRectangleMarking(FSideHem)

            ElseIf FSideHem.Y > CfWaistPt.Y - udtSetting.HipDepth Then

                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25


                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.LYokeDepth, FSideHem)
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then 'straight waistline
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHem)
                    ElseIf (Math.Abs(FSideHem.X - FSideWaist.X) < 0.1) Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHem)
                End If
                FilledRectangleMarking(FSideHem)
            Else
                ' In this branch the seam curves only down to the hip and then runs straight to
                ' the hem. The marking goes at the hip, not the hem.
                FSideHem.Y = CfHem.Y

                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25

                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then 'straight waistline
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHip)
                    ElseIf (Math.Abs(FSideHem.X - FSideWaist.X) < 0.1) Then
                        AddLineBP(FSideWaist, FSideHip)
                    Else
                        AddArcBP(FSideWaist, dpP1, FSideHip)
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHip)
                End If
                AddLineBP(FSideHip, FSideHem)
                FilledRectangleMarking(FSideHip)
            End If
        End If
        'add the bottom line of bell skirt
        AddLineBP(CfHem, FSideHem)

        dpP0.X = -(FHip / 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Front"

        DrawStyleText(dpP0, BodiceMarkingLayers.lCFront)

        If udtSetting.SeamAll > 0 Then
            AddSeams(BodiceMarkingLayers.lCFront, colLCFront, True)
        End If
        dpP0.X = 0
        ' The yoke is separated upward by twice RaiseWaist.
        dpP0.Y = udtSetting.RaiseWaist * 2
        SeparatePieces(BodiceMarkingLayers.lCFront, dpP0)

        EmpireYokedSkirtBack()

    End Sub

    ''' <summary>
    ''' Draws one of eight identical gores, plus its raised waist band and facing. Errors are
    ''' reported through GeneralError instead of being passed on to the caller.
    ''' </summary>
    Friend Sub EmpirePanelSkirtFront()
        Dim MinHemWidth As Double
        Dim SLWidth As Point2d
        Dim SLHem As Point2d
        Dim BackGore As Double

        Try
            GetLayer(iLayerNum, colLayerColor, 1)

            MinHemWidth = udtSetting.FinLength + 3

            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            FSideWaist.X = FSideHip.X + 0.75
            FSideWaist.Y = 0

            '********************************************************************************
            'this is the eight gore for an empire panel skirt
            '********************************************************************************

            'side pattern

            CfWaistPt.X = 0
            CfWaistPt.Y = udtSetting.FinLength

            FHip = Math.Abs(FSideHip.X)

            ' The gore waist runs from center front out to half the front waist. For FWaist 7,
            ' FSideWaist.X is -3.5.
            FSideWaist.X = CfWaistPt.X - (FWaist / 2)
            FSideWaist.Y = CfWaistPt.Y

            ' Each side flares out by half the hip-to-waist difference. For FHip 10 and FWaist 7,
            ' FSideHip.X is -3.5 - 1.5 = -5.
            FSideHip.X = FSideWaist.X - ((FHip - FWaist) / 2)
            FSideHip.Y = FSideWaist.Y - udtSetting.HipDepth

            ' The opposite edge mirrors that flare to the right of center front, at X = +1.5 for
            ' the same numbers. The gore is therefore symmetric about FSideWaist.X / 2.
            SLWidth.X = (FHip - FWaist) / 2
            SLWidth.Y = FSideHip.Y

            ' The hem flares a further 2 on each side. For the same numbers it spans X = -7 to X =
            ' +3.5.
            FSideHem.X = FSideHip.X - 2

            'calculate SideWaist.Y
            FSideHem.Y = 0

            SLHem.X = SLWidth.X + 2
            SLHem.Y = FSideHem.Y

            LegLength = LINELENGTH(CfWaistPt, FSideWaist)

            ' This is one eighth of the full empire waist, taken as the sum of the front and back
            ' lengths doubled. For 14 and 14 it gives 56 / 8 = 7.
            BackGore = (gdEmpireFWaistLength + gdEmpireBWaistLength) * 2 / 8

            ' This is half the gap between that eighth and this gore's waist. LegLength is FWaist
            ' / 2 here, so for FWaist 7 it is (7 - 3.5) / 2 = 1.75, added beyond each side of the
            ' raised waist line.
            BackGore = (BackGore - LegLength) / 2

            dpP0.X = CfWaistPt.X + BackGore
            dpP0.Y = CfWaistPt.Y + udtSetting.RaiseWaist
            dpP1.X = FSideWaist.X - BackGore
            dpP1.Y = FSideWaist.Y + udtSetting.RaiseWaist

            AddLineBP(dpP0, dpP1)
            AddLineBP(dpP0, CfWaistPt)
            AddLineBP(dpP1, FSideWaist)

            ' Circles mark the waist corners and filled rectangles mark the hip corners.
            CircleMarking(CfWaistPt)
            CircleMarking(FSideWaist)

            AddLineBP(FSideWaist, FSideHip)
            AddLineBP(SLWidth, CfWaistPt)

            AddLineBP(FSideHip, FSideHem)
            AddLineBP(SLWidth, SLHem)

            FilledRectangleMarking(FSideHip)
            FilledRectangleMarking(SLWidth)

            dpP0.X = FSideWaist.X / 2
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideWaist.X / 2
            dpP1.Y = FSideHem.Y
            DrawGrainline(dpP0, dpP1)

            ' This is the tip of the pointed hem, 3 below the hem line on the gore's center line.
            dpP0.X = FSideWaist.X / 2
            dpP0.Y = FSideHem.Y - 3

            AddLineBP(FSideHem, dpP0)
            AddLineBP(SLHem, dpP0)
            FilledCircleMarking(FSideHem)
            FilledCircleMarking(SLHem)

            'if a margin was desired
            If udtSetting.SeamAll > 0 Then
                AddSeams(BodiceMarkingLayers.lFront, colLFront, True) 'create a seam
            End If
            dpP0.X = FSideHip.X + 1
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Eight Panel"

            DrawStyleText(dpP0, BodiceMarkingLayers.lFront)
            Select Case giGarmentType
                Case GarmentTypes.iSuitSkirt
                    dpP0.X = 0
                    ' For other garment types, dpP0 still holds the hem tip from above. That point
                    ' is what SeparatePieces receives.
                    dpP0.Y = -(udtSetting.FinLength + 4)
                Case Else
                    'do nothing
            End Select

            SeparatePieces(BodiceMarkingLayers.lFront, dpP0)

            ' eight panel skirt style
            EightPanelFacing(FSideHip, FSideHem, SLWidth, SLHem)


        Catch ex As Exception
            Dim sMsg As String = System.Reflection.MethodBase.GetCurrentMethod().Name 'For getting Module, Class & Method name
            GeneralError(sMsg, ex) 'Show error information
        End Try

    End Sub

    ''' <summary>
    ''' Draws the sheath back from center back, adds its darts and side seam, then separates it from
    ''' the front.
    ''' </summary>
    Friend Sub EmpireSheathSkirtBack()
        GetLayer(iLayerNum, colLayerColor, 2)

        GetHip(FHip, BHip)
        'goes from center back
        'draws the side seam, then the back lines
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        'belled skirt starts off with a slight ease from the hip
        BSideWaist.X = BSideHip.X - 0.75
        BSideWaist.Y = 0

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        EmpireBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        Select Case udtStyle.NumBTorsoDarts

            Case 0

                AddLineBP(CbWaistPt, gdpBSideWaist)
            Case Else
                AddLineBP(CbWaistPt, gdpEmpireBLDart)
                AddLineBP(gdpEmpireBRDart, gdpBSideWaist)
        End Select

        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = gdpBSideWaist.X
            BSideHip.X = gdpBSideWaist.X
        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            AddLineBP(gdpEmpireBRDart, gdpEmpireBLDart)
        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            EmpireSkirtBackWaistDarts(iLayerNum, colLayerColor)
        End If

        AddLineBP(BSideWaist, gdpBSideWaist) 'side seam
        DrawSheathBackSkirt(BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Back"
        DrawText(dpP0, BodiceMarkingLayers.lBack)
        If udtSetting.SeamAll > 0 Then
            AddSeams(BodiceMarkingLayers.lBack, colLBack, True)
        End If
        Select Case giGarmentType
            Case GarmentTypes.iSuitSkirt
                ' FSideHip is whatever the front routine last left in the module field. The back
                ' piece's placement therefore depends on EmpireSheathSkirtFront having run first.
                dpP0.X = FSideHip.X
                dpP0.Y = -4
            Case Else
                dpP0.X = FSideHip.X
                dpP0.Y = 0
        End Select

        SeparatePieces(BodiceMarkingLayers.lBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the gathered back from center back, with the same width rule as the front.
    ''' </summary>
    Friend Sub EmpireGatheredSkirtBack()
        'PURPOSE: Makes the back of the skirt

        Dim HipWidth As Double

        GetLayer(iLayerNum, colLayerColor, 2)

        BackFinLength = -udtSetting.FinLength
        HipWidth = udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4

        'change so goes from the center back


        'Back
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength - udtSetting.CbExtension

        ' Measured from center back. For gdBodyWidth 20 and HipWidth 10.875, the side sits at X =
        ' -9.125.
        BSideHip.X = -(gdBodyWidth - HipWidth)
        BSideHip.Y = udtSetting.RaiseWaist
        BSideHem.X = BSideHip.X
        BSideHem.Y = BackFinLength


        'trapezoid hem shape
        Select Case udtStyle.HemShape
            Case HLineShapes.iTrapezoid
                'trapezoid
                CbHem.X = -gdBodyWidth
                CbHem.Y = CbHem.Y - udtSetting.FrontHemDepth
            Case Else
                'Do Nothing
        End Select

        EmpireBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, colLayerColor)

        'add fin line
        AddLineBP(CbWaistPt, BSideHip)
        AddLineBP(BSideHip, BSideHem)

        'make the hemlines
        'check if train style chosen in garment tags
        Select Case udtStyle.TrainStyle
            Case TrainStyles.iTrain
                'rounded hemline
                CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                SkirtBackHemShapes(CbHem, BSideHem)
                'if seam to be added
                If udtSetting.SeamAll > 0 Then
                    'then add them to the corners
                    dpP0.X = CbHem.X - udtSetting.SeamAll
                    ' These two lines close the seam allowance at the center-back hem corner. One
                    ' runs SeamAll outside center back down the hem depth; the other joins it back
                    ' to CbHem at hem depth. They are drawn only when the hem is not a train.
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = CbHem.X
                    dpP0.Y = CbHem.Y - udtSetting.HemWidth
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)

                End If
        End Select
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Back"
        DrawText(dpP0, BodiceMarkingLayers.lBack)
        If udtSetting.SeamAll > 0 Then
            AddSeams(BodiceMarkingLayers.lBack, colLBack, False)

        End If

        Select Case giGarmentType
            Case GarmentTypes.iSuitSkirt
                ' The back is shifted by one and a half quarter widths whatever the garment type;
                ' only the Y offset differs for suit skirts.
                dpP0.X = -(HipWidth * 1.5)
                dpP0.Y = -4
            Case Else
                dpP0.X = -(HipWidth * 1.5)
                dpP0.Y = 0
        End Select

        SeparatePieces(BodiceMarkingLayers.lBack, dpP0)
    End Sub

    ''' <summary>
    ''' Draws the princess back as center back and side back pieces.
    ''' </summary>
    Friend Sub EmpireSheathPrincessSkirtBack()
        GetLayer(iLayerNum, colLayerColor, 2)

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetHip(FHip, BHip)

        BSideHip.X = -(gdBodyWidth - BHip)

        BSideHip.Y = -udtSetting.HipDepth
        BSideWaist.X = BSideHip.X - 0.75
        BSideWaist.Y = 0

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        EmpireBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)
        AddLineBP(CbWaistPt, gdpEmpireBLDart)

        GetLayer(iLayerNum, colLayerColor, 8)

        If udtStyle.WaistFit = 3 Then
            BSideWaist.X = gdpBSideWaist.X
            BSideHip.X = gdpBSideWaist.X
        End If

        AddLineBP(BSideWaist, gdpBSideWaist)
        AddLineBP(gdpEmpireBRDart, gdpBSideWaist)

        If udtStyle.HemlineSweep = 1 Then
            EmpireSkirtPrincessBackWaistDarts(gdpEmpireBLDart, gdpEmpireBRDart, gdpEmpireBLDart, gdpEmpireBRDart)
        End If

        DrawSheathPrincessBackSkirt(BLDartPoint, gdpEmpireBRDart, gdpEmpireBLDart, BSideWaist, BHip)

        dpP0.X = BSideHip.X - 2
        dpP0.Y = BSideWaist.Y - 2
        dpP1.X = BSideHip.X - 2
        dpP1.Y = BSideHem.Y + 2
        DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then
            AddSeams(BodiceMarkingLayers.lBack, colLBack, True)
            AddSeams(BodiceMarkingLayers.lSBack, colLSBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = -5
        gsPieceName = "Skirt Back"
        DrawText(dpP0, BodiceMarkingLayers.lBack)
        dpP0.X = BSideHip.X - 4
        dpP0.Y = -5
        gsPieceName = "Skirt Side Back"
        DrawText(dpP0, BodiceMarkingLayers.lSBack)
        Select Case giGarmentType
            Case GarmentTypes.iSuitSkirt
                ' Both back pieces are separated at fixed X offsets rather than ones derived from
                ' the body size.
                dpP0.X = -14
                dpP0.Y = -4
                SeparatePieces(BodiceMarkingLayers.lBack, dpP0)

                dpP0.X = -11
                dpP0.Y = -4
                SeparatePieces(BodiceMarkingLayers.lSBack, dpP0)

            Case Else
                dpP0.X = -14
                dpP0.Y = 0
                SeparatePieces(BodiceMarkingLayers.lBack, dpP0)
                dpP0.X = -11
                dpP0.Y = 0
                SeparatePieces(BodiceMarkingLayers.lSBack, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the flounced back with the same tier rule as the front. It cuts its hem at the last
    ''' tier point.
    ''' </summary>
    Friend Sub EmpireFlouncedSkirtBack()
        Dim dDartPlacement As Double
        'PURPOSE: makes the pattern for the back and draws it

        GetLayer(iLayerNum, colLayerColor, 2)
        'get the necessary lengths and register points
        GetEmpireFinLength(FrontFinLength, CbWaistPt.Y)
        GetHip(FHip, BHip)

        'start at waist, go to hip use the FHip and BHip lengths for the same waist
        'to make the slope at the side seam


        BSideHip.X = -(gdBodyWidth - BHip)

        BSideHip.Y = -udtSetting.HipDepth
        BSideWaist.X = BSideHip.X - 0.75
        BSideWaist.Y = 0

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        AddLineBP(CbWaistPt, gdpEmpireBLDart)
        AddLineBP(gdpEmpireBRDart, gdpBSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then
            AddLineBP(gdpEmpireBRDart, gdpEmpireBLDart)
        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            EmpireSkirtBackWaistDarts(BodiceMarkingLayers.lBack, colLBack)
        End If
        AddLineBP(BSideWaist, gdpBSideWaist)

        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y - udtSetting.RaiseWaist
        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        LegLength = LINELENGTH(dpP0, dpP1)

        Select Case udtStyle.NumTiers
            Case 1
                dDartPlacement = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 3
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Locate(dpP0, dpP1, dDartPlacement, P0)
                Locate(dpP0, dpP1, dDartPlacement * 2, P1)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)

                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)

                dpP0.X = -gdBodyWidth
                dpP0.Y = P1.Y
                AddLineBP(dpP0, P1)

                BSideHem.X = BSideHip.X
                BSideHem.Y = P1.Y

                ' The center back is a plain line with no mirror-line data, unlike the center
                ' front drawn with DrawCF.
                AddLineBP(CbWaistPt, P1)

            Case 2
                dDartPlacement = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 4
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Locate(dpP0, dpP1, dDartPlacement, P0)
                Locate(dpP0, dpP1, dDartPlacement * 2, P1)
                Locate(dpP0, dpP1, dDartPlacement * 3, P2)

                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)

                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)

                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                DrawMarkings(P1, dpP0)

                dpP0.X = -gdBodyWidth
                dpP0.Y = P2.Y
                AddLineBP(dpP0, P2)

                BSideHem.X = BSideHip.X
                BSideHem.Y = P2.Y

                AddLineBP(CbWaistPt, P2)

            Case 3
                dDartPlacement = (LegLength - udtSetting.HipDepth + udtSetting.RaiseWaist) / 5
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth - udtSetting.RaiseWaist
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Locate(dpP0, dpP1, dDartPlacement, P0)
                Locate(dpP0, dpP1, dDartPlacement * 2, P1)
                Locate(dpP0, dpP1, dDartPlacement * 3, P2)
                Locate(dpP0, dpP1, dDartPlacement * 4, P3)
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)

                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)

                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                DrawMarkings(P1, dpP0)

                dpP0.X = BSideHip.X
                dpP0.Y = P2.Y
                DrawMarkings(P2, dpP0)

                dpP0.X = -gdBodyWidth
                dpP0.Y = P3.Y

                AddLineBP(dpP0, P3)

                BSideHem.X = BSideHip.X
                BSideHem.Y = P3.Y

                AddLineBP(CbWaistPt, P3)

        End Select

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)
        AddLineBP(BSideHip, BSideHem)

        FilledRectangleMarking(BSideHip)
        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        AddLineBP(BSideHem, dpP1)
        ' The stored back hemline includes gdBHemlineExt on top of the measured hem line, whereas
        ' the front stores only the measured length.
        gdBHemline = LINELENGTH(BSideHem, dpP1) + gdBHemlineExt

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Back"
        DrawText(dpP0, BodiceMarkingLayers.lBack)

        If udtSetting.SeamAll > 0 Then
            AddSeams(BodiceMarkingLayers.lBack, colLBack, True)
        End If

        dpP0.X = BSideHip.X
        dpP0.Y = 0
        SeparatePieces(BodiceMarkingLayers.lBack, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the back yoke, mirroring the front's side-seam cases.
    ''' </summary>
    Friend Sub EmpireYokedSkirtBack()
        'PURPOSE: makes the pattern for the back and draws it

        GetLayer(iLayerNum, colLayerColor, 4)


        'get the necessary lengths and register points
        GetEmpireFinLength(FrontFinLength, CbWaistPt.Y)
        GetHip(FHip, BHip)

        'goes from center back
        'draws the side seam, then the back lines
        BSideHip.X = -(gdBodyWidth - BHip)

        BSideHip.Y = -udtSetting.HipDepth
        'belled skirt starts off with a slight ease from the hip
        BSideWaist.X = BSideHip.X - 0.75
        BSideWaist.Y = 0

        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        CbHem.Y = BSideHip.Y

        EmpireBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        AddLineBP(CbWaistPt, gdpEmpireBLDart)
        AddLineBP(gdpBSideWaist, BSideWaist)
        AddLineBP(gdpEmpireBRDart, gdpBSideWaist)

        If udtStyle.NumBTorsoDarts > 0 Then
            AddLineBP(gdpEmpireBRDart, gdpEmpireBLDart)

        End If

        If udtStyle.NumBTorsoDarts > 0 Then
            EmpireSkirtBackWaistDarts(115, colLCBack)
        End If

        If BSideHem.Y > -udtSetting.LBDartLength Then
            'if bellwidth is more than back hemline offset then extend a circular arc
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25

            LocatePtArc(BSideWaist, dpP1, BSideHip, Math.Abs(udtSetting.LYokeDepth), BSideHem)
            BSideHem.Y = CbHem.Y

            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then 'straight waistline
                ' The comparison is reversed from the front because the back opens toward less
                ' negative X from center back.
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHem)
                ElseIf (Math.Abs(BSideHem.X - BSideWaist.X) < 0.1) Then
                    AddLineBP(BSideWaist, BSideHem)
                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            Else
                AddLineBP(BSideWaist, BSideHem)
            End If
            FilledRectangleMarking(BSideHem)
        Else
            If BSideHem.Y = CbWaistPt.Y - udtSetting.HipDepth Then
                BSideHem.Y = CbHem.Y

                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then 'straight waistline
                    If BSideWaist.X > BSideHem.X Then
                        AddLineBP(BSideWaist, BSideHem)
                    ElseIf (Math.Abs(BSideHem.X - BSideWaist.X) < 0.1) Then
                        AddLineBP(BSideWaist, BSideHem)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                Else
                    AddLineBP(BSideWaist, BSideHem)
                End If
                'add the hip marking
                FilledRectangleMarking(BSideHem)
            ElseIf BSideHem.Y > CbWaistPt.Y - udtSetting.HipDepth Then

                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25

                LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.LYokeDepth, BSideHem)
                BSideHem.Y = CbHem.Y

                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then 'straight waistline
                    If BSideWaist.X > BSideHem.X Then
                        AddLineBP(BSideWaist, BSideHem)
                    ElseIf (Math.Abs(BSideHem.X - BSideWaist.X) < 0.1) Then
                        AddLineBP(BSideWaist, BSideHem)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                Else
                    AddLineBP(BSideWaist, BSideHem)
                End If
                FilledRectangleMarking(BSideHem)
            Else

                BSideHem.Y = CbHem.Y

                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25

                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then 'straight waistline
                    If BSideWaist.X > dpP1.X Then
                        AddLineBP(BSideWaist, BSideHip)
                    Else
                        AddArcBP(BSideWaist, dpP1, BSideHip)
                    End If
                Else
                    AddLineBP(BSideWaist, BSideHip)
                End If
                AddLineBP(BSideHip, BSideHem)
                FilledRectangleMarking(BSideHip)
            End If
        End If
        'add bottom line for bell skirt
        AddLineBP(CbHem, BSideHem)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -5
        gsPieceName = "Skirt Back"

        DrawText(dpP0, BodiceMarkingLayers.lCBack)

        If udtSetting.SeamAll > 0 Then
            AddSeams(BodiceMarkingLayers.lCBack, colLCBack, True)
        End If
        ' The back yoke is separated sideways by the front hip width from GetHip.
        dpP0.X = -FHip
        dpP0.Y = udtSetting.RaiseWaist * 2
        SeparatePieces(BodiceMarkingLayers.lCBack, dpP0)

    End Sub

End Module
