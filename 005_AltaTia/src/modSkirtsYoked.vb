' Draws skirt and dress-skirt yoke pieces, front and back, into the active CAD drawing, giving
' each piece its own layer and colour. A front routine first fills the shared module points from
' GetSkirtDimensions or GetDressSkirtDimensions. It then sets the yoke's lower edge with
' GetSkirtYokeFrontHemline and draws the centre front and closure with SkirtYokeFrontSeams. Next
' it shapes the waist, darts and side seam, adds seam allowances and a label, and moves the piece
' with SeparatePieces. All front routines except the straight darted skirt end by calling a back
' routine, which fetches the points again and repeats the steps mirrored about the centre back at
' X -gdBodyWidth. Several routines write into global settings (LYokeDepth, BYokeDepth, LClosure,
' FCwd), and routines that run later read those values.
Imports System.Math
Imports System.Reflection
Imports PLMCOM
Imports Plusoft
Imports CADability

Imports DevExpress.XtraBars


Module modSkirtsYoked

    '#######################################################################################
    '
    ' modSkirtsYoked.vb
    '
    '#######################################################################################




    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    ''' <summary>
    ''' Working points and measures shared by every routine in this module; each routine refills the
    ''' ones it needs before drawing, and a front routine leaves them set when it calls its back
    ''' routine, so DartPt1 and the dart fields hold whatever the last writer stored.
    ''' </summary>
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d
    Dim CfHem As Point2d
    Dim CbHem As Point2d
    Dim FDart As Double
    Dim BDart As Double
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    Dim FSideWaist As Point2d
    Dim BSideWaist As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d
    Dim FCwd As Double
    Dim BCwd As Double
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d
    ''' <summary>
    ''' Angle at DartPt1 between the two dart legs, from CalcAngle; the dartless and chevron
    ''' routines pass its negative to LinePt to swing the side points about the dart point.
    ''' </summary>
    Dim dAngle As Double
    ''' <summary>
    ''' Scratch distance from DartPt1 to the point being repositioned; it is recomputed before each
    ''' LinePt call, so each point keeps its own distance from the dart point.
    ''' </summary>
    Dim LegLength As Double
    Dim P0 As Point2d, P1 As Point2d, P2 As Point2d, P4 As Point2d
    Dim FHip As Double, BHip As Double
    Dim FWaist As Double, BWaist As Double
    Dim RDart3 As Point2d, LDart3 As Point2d, DartPt3 As Point2d
    Dim LDart1 As Point2d, DartPt1 As Point2d, RDart1 As Point2d
    Dim RDart2 As Point2d, LDart2 As Point2d, DartPt2 As Point2d
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last, the call that puts the handle of the entity just
    ''' drawn into glEHandle0 for SetMirrorLineXData.
    ''' </summary>
    Dim bReturnVal As Boolean = False




    '****************************************************************************************************************
    '
    ' Name: StraightDartedYokeSkirtFront
    '
    ' Description: Draws a skirt front consisting of a yoke and straight skirt with front darts
    '              intended to provide wearing ease for a slim fit skirt.
    '         
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************

    Friend Sub StraightDartedYokeSkirtFront()

        ' Yoke height below the centre front waist; the yoke seam, the side waist point and the
        ' centre front point P0 are all measured down from CfWaistPt.Y by this amount.
        Dim YokeHt As Double = 0

        Try

            ' Everything drawn below goes on layer 108 in the front colour, and AddSeams is later
            ' told the same layer and colour so the allowances join this piece.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            ' The waist, side and hip points read below come from the shared fields handed to
            ' GetSkirtDimensions here.
            Call modCalcSkirtDarts.GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            'if the yoke depth is >=  hip depth, then the yoke is lowered and the back yoke is not drawn
            If udtSetting.LYokeDepth >= udtSetting.HipDepth Then
                ' A yoke at or below the hip line is raised to 1 above it, e.g. LYokeDepth 9 with
                ' HipDepth 8 gives YokeHt 7, so the yoke seam still meets the side curve above
                ' FSideHip.
                YokeHt = udtSetting.HipDepth - 1

            Else
                YokeHt = udtSetting.LYokeDepth

            End If


            ' P0 is centre front on the yoke seam line; with CfHem at the origin the skirt hem
            ' lies at Y 0 and the skirt front runs from Y 0 up to this line.
            P0.X = CfWaistPt.X
            P0.Y = CfWaistPt.Y - YokeHt

            CfHem.X = 0
            CfHem.Y = 0

            Call modSkirtClosures.SkirtFrontSeams(P0, CfHem)

            'side waist
            dpP1.X = FSideHip.X
            ' The arc's middle point sits 0.25 directly above the side hip. LocatePtArc receives
            ' the side curve from FSideWaist through dpP1 to FSideHip, the yoke height, and
            ' FSideWaist again as output.
            dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, YokeHt, FSideWaist)

            ' Forcing Y onto the yoke line keeps the yoke seam horizontal from centre front to
            ' side, whatever height the arc lookup produced; only the X found on the side curve is
            ' kept.
            FSideWaist.Y = CfWaistPt.Y - YokeHt

            'draw outline of front yoke
            dpP0.X = CfWaistPt.X
            ' dpP0 repeats P0, and the seam runs from it to the side point; its length goes to
            ' gdFYokeLength, e.g. a side point 7.5 across at the same height gives 7.5.
            dpP0.Y = CfWaistPt.Y - YokeHt
            Call AddLineBP(dpP0, FSideWaist)
            gdFYokeLength = LINELENGTH(dpP0, FSideWaist)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' The side curve is drawn only from the yoke line down to the hip, reusing the 0.25
            ' middle point from the lookup above so both describe the same curve.
            Call AddArcBP(FSideWaist, dpP1, FSideHip)

            Call FilledRectangleMarking(FSideHip)

            'side hem
            If udtStyle.HemlineSweep = 3 Then
                ' With hemline sweep 3 the side hem moves 1 in X from the hip position; the front
                ' adds 1 and the back routine subtracts 1, so the two pieces mirror each other.
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If
            ' The side hem sits at Y 0, level with CfHem, so the hem runs horizontally.
            FSideHem.Y = 0

            'draw hemline front
            If udtStyle.SsBoxPleat = True Then Call DrawSkirtFrontSsBoxPleat(FSideHip, FSideHem) Else Call AddLineBP(FSideHip, FSideHem)
            ' Any positive treatment code gets a plain straight hem from side to centre front;
            ' only code 0 passes through DrawHemline for its shaped hem.
            If udtStyle.HemlineTreatment > 0 Then
                'draw hemline extension to extend length
                Call AddLineBP(FSideHem, CfHem)

            Else
                Call DrawHemline(FSideHem, CfHem)

            End If

            ' Hem length is the straight side-to-centre distance plus gdFHemlineExt, e.g. 10
            ' across with a 1.5 extension gives 11.5.
            gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

            If udtStyle.FKickPleat = True Then Call DrawFrontKickPleat(0)

            ' Seam allowances are generated only for a positive SeamAll; when the hemline
            ' treatment text is "None", the straight front hemline helper runs before AddSeams.
            If udtSetting.SeamAll > 0# Then
                If udtStyleText.HemlineTreatment = "None" Then Call DrawStraightFrontHemline(FSideHem)
                Call AddSeams(108, colLFront, True)
            End If


            ' The label sits at X -6, 4 below the side hip, on layer 108 with the rest of the
            ' piece.
            dpP0.X = -6
            dpP0.Y = FSideHip.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception
            ' Any failure above is reported under this method's own name and the routine ends
            ' without rethrowing.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub


    '****************************************************************************************************************
    '
    ' Name: StraightDartedYokeSkirtBack
    '
    ' Description: Draws a skirt back consisting of a yoke and straight skirt with back darts
    '              intended to provide wearing ease for a slim fit skirt.
    '         
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************

    Friend Sub StraightDartedYokeSkirtBack()

        ' Same yoke height rule as the front, except that the asymmetrical style ignores
        ' LYokeDepth.
        Dim YokeHt As Double = 0

        ' This routine has no exception handler, so a failure here goes to whoever called it.
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        Call modCalcSkirtDarts.GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        'if the yoke depth is >=  hip depth, then the yoke is lowered
        If udtStyleText.LStyle = "Asymmetrical" Then
            ' The asymmetrical yoke sits halfway between the dropped centre front and the hip
            ' line, e.g. (8 - 2) / 2 = 3.
            YokeHt = (udtSetting.HipDepth - udtSetting.CfDrop) / 2
        Else
            If udtSetting.LYokeDepth >= udtSetting.HipDepth Then
                YokeHt = udtSetting.HipDepth - 1

            Else
                YokeHt = udtSetting.LYokeDepth

            End If
        End If

        ' As on the front, the side waist is located on the back side curve, whose middle point is
        ' 0.25 above the back side hip, and then pinned to the yoke line.
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        Call LocatePtArc(BSideWaist, dpP1, BSideHip, YokeHt, BSideWaist)

        BSideWaist.Y = CbWaistPt.Y - YokeHt

        ' A lowered copy of the centre back point is used so the shared CbWaistPt keeps its waist
        ' level for the later calls that read it.
        Dim CbWaistPt1 As Point2d
        CbWaistPt1.X = CbWaistPt.X
        CbWaistPt1.Y = CbWaistPt.Y - YokeHt

        ' CalcBackSkirtHemline supplies CbHem; BSideHem is set again below, so only its CbHem
        ' output is used by the hem line.
        Call modSkirtHemlineShapes.CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        Call modSkirtClosures.SkirtBackSeams(CbWaistPt1, CbHem)

        Call AddLineBP(CbWaistPt1, BSideWaist)
        ' The back yoke seam length goes to gdBYokeLength, matching gdFYokeLength on the front.
        gdBYokeLength = LINELENGTH(CbWaistPt1, BSideWaist)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        Call AddArcBP(BSideWaist, dpP1, BSideHip)

        'side hem
        If udtStyle.HemlineSweep = 3 Then
            ' Sweep 3 moves the back side hem 1 in the opposite X direction to the front.
            BSideHem.X = BSideHip.X - 1
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = 0

        'draw hemline back
        If udtStyle.SsBoxPleat = True Then Call DrawSkirtBackSsBoxPleat(BSideHip, BSideHem) Else Call AddLineBP(BSideHip, BSideHem)

        ' The side hip marking is placed after the side line, at the same point the front uses.
        Call FilledRectangleMarking(BSideHip)

        ' As on the front, a positive treatment gets a plain straight hem and treatment 0 goes
        ' through DrawHemline.
        If udtStyle.HemlineTreatment > 0 Then
            'draw hemline extension to extend length
            Call AddLineBP(BSideHem, CbHem)

        Else
            Call DrawHemline(BSideHem, CbHem)

        End If

        ' Back hem length includes gdBHemlineExt in the same way as the front.
        gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt


        If udtSetting.SeamAll > 0# Then
            If udtStyleText.HemlineTreatment = "None" Then Call DrawStraightBackHemline(BSideHem)
            Call AddSeams(112, colLBack, True)
        End If


        ' A back kick pleat needs no hemline treatment and BKickPleat set. Garment type 3 also
        ' checks for back closure 1; every other type checks for lower closure 4.
        Select Case giGarmentType
            Case 3
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat = True Then Call DrawBackKickPleat(0)
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat = True Then Call DrawBackKickPleat(0)

        End Select


        ' The label sits 2 inside the centre back line at X -gdBodyWidth and 4 below the back side
        ' hip.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = BSideHip.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' The piece offset comes from GetSeparatePiecesBackOffset, and SeparatePieces then moves
        ' layer 112 by it.
        Call GetSeparatePiecesBackOffset(dpP0)

        Call SeparatePieces(112, dpP0)

        ' The yoke waistline facing gets the same yoke height used here; asymmetrical styles skip
        ' it.
        If udtStyleText.LStyle <> "Asymmetrical" Then Call YokeWaistlineFacing(YokeHt)

    End Sub



    '****************************************************************************************************************
    '
    ' Name: DartedSkirtYokeFront
    '
    ' Description: Draws a skirt front consisting of a yoke and a skirt with front darts
    '
    ' Parameters: None
    '
    ' Returns: none
    '
    '****************************************************************************************************************

    Friend Sub DartedSkirtYokeFront()

        ' Draws the front yoke, then ends by drawing the back with DartedSkirtYokeBack, so both
        ' pieces come from one call.
        Try

            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)

            ' Garment type 3 uses the dress dimensions, which take the side waist points first;
            ' type 8 uses the skirt dimensions. Any other type fetches nothing and works from the
            ' shared fields as they stand.
            Select Case giGarmentType
                Case 3
                    Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)  'for sheaths
                Case 8
                    Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            End Select

            ' This must follow the dimension call because it reads the shared FSideHip for the
            ' side hem X.
            Call GetSkirtYokeFrontHemline(CfWaistPt, CfHem, FSideHem)

            ' Besides drawing, SkirtYokeFrontSeams can raise CfWaistPt, replaces FCwd, and for
            ' dresses copies UClosure into LClosure, so the steps below see those changed values.
            Call SkirtYokeFrontSeams(CfWaistPt, CfHem)

            'waist darts
            Select Case udtStyle.LWaist
                ' The elastic darts routine fills the shared dart fields, including the DartPt1
                ' read by the side seam test below.
                Case 8
                    'draw elasticated skirt
                    Call DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                ' Only 1, 2 or 3 front darts are drawn; any other count draws none for these waist
                ' styles.
                Case 1, 2, 4, 5, 6, 11
                    'draw darted skirt
                    If udtStyle.NumFWaistDarts = 1 Then
                        Call modCalcSkirtDarts.DrawOneFrontSkirtDart()

                    ElseIf udtStyle.NumFWaistDarts = 2 Then
                        Call modCalcSkirtDarts.DrawTwoFrontSkirtDarts()

                    ElseIf udtStyle.NumFWaistDarts = 3 Then
                        Call modCalcSkirtDarts.DrawThreeFrontSkirtDarts()

                    End If

                Case 7
                    'draw 1/4 circle curved waist
                    dpP0.X = -FCwd
                    ' The arc's middle point sits FCwd across from centre front and only 0.01
                    ' below the waist, so the waistline is a very shallow curve to the side waist.
                    dpP0.Y = CfWaistPt.Y - 0.01
                    Call AddArcBP(CfWaistPt, dpP0, FSideWaist)
                    ' The drawn arc's length is stored as the front waist length for later use.
                    gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP0, FSideWaist)
            End Select

            'draw hemline side
            If FSideHem.Y > DartPt1.Y Then
                ' Levels the side hem with CfHem, which GetSkirtYokeFrontHemline may have clamped,
                ' while FSideHem.Y itself was not clamped.
                FSideHem.Y = CfHem.Y
                ' For waist fits 1 and 2 the seam is straight when the side waist is at lower X
                ' than the side hem or within 0.1 of it. Otherwise it curves through a point 0.25
                ' above the hem.
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    If FSideWaist.X < FSideHem.X Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    ElseIf Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)

                    End If
                Else
                    Call AddLineBP(FSideWaist, FSideHem)
                End If

                Call FilledRectangleMarking(FSideHem)

            ElseIf FSideHem.Y = CfWaistPt.Y - udtSetting.HipDepth Then
                FSideHem.Y = CfHem.Y
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    If FSideWaist.X < FSideHem.X Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    ElseIf Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)

                    End If
                Else
                    Call AddLineBP(FSideWaist, FSideHem)
                End If

                Call FilledRectangleMarking(FSideHem)

            ElseIf FSideHem.Y > CfWaistPt.Y - udtSetting.HipDepth Then
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    If FSideWaist.X < FSideHem.X Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    ElseIf Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)

                    End If
                Else
                    Call AddLineBP(FSideWaist, FSideHem)
                End If

                Call FilledRectangleMarking(FSideHem)


            Else 'extend to the hem line
                ' Yoke edge below the hip line: the seam goes waist to hip, then straight down to
                ' the hem. The X test still compares against FSideHem.X, but the curve ends at
                ' FSideHip.
                FSideHem.Y = CfHem.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    If FSideWaist.X < FSideHem.X Then
                        Call AddLineBP(FSideWaist, FSideHip)

                    ElseIf Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHip)

                    Else
                        Call AddArcBP(FSideWaist, dpP1, FSideHip)

                    End If
                Else
                    Call AddLineBP(FSideWaist, FSideHip)
                End If
                ' The lower straight part continues the side from the hip point to the yoke hem.
                Call AddLineBP(FSideHip, FSideHem)
                Call FilledRectangleMarking(FSideHip)

            End If

            ' The yoke's lower edge closes the outline from centre front to the side hem point
            ' chosen above.
            Call AddLineBP(CfHem, FSideHem)


            If udtSetting.SeamAll > 0# Then
                Call AddSeams(131, colYFront, True)
            End If


            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Yoke Front"
            Call DrawStyleText(dpP0, 131)

            ' The front yoke layer is moved 4 up by SeparatePieces.
            dpP0.X = 0
            dpP0.Y = 4
            Call SeparatePieces(131, dpP0)


            ' The back is drawn next; it fetches its own dimensions, but its side seam test reads
            ' DartPt1 as left in the shared field.
            DartedSkirtYokeBack()

            Exit Sub

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub


    '****************************************************************************************************************
    '
    ' Name: DartedSkirtYokeBack
    '
    ' Description: Draws a skirt back consisting of a yoke and a skirt with back darts
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************

    Friend Sub DartedSkirtYokeBack()

        ' Back yoke pieces go on layer 132 in the back colour.
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)


        ' Same garment type choice as the front; other types reuse the shared fields unchanged.
        Select Case giGarmentType
            Case 3
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)    'for sheaths
            Case 8
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        ' Sets CbHem and BSideHem from CbWaistPt, CbDrop and the shared BSideHip.
        GetSkirtYokeBackHemline(CbWaistPt, CbHem, BSideHem)

        Call SkirtYokeBackSeams(CbWaistPt, CbHem)

        'waist darts
        Select Case udtStyle.LWaist
            ' The elastic back darts routine is given only the back side waist.
            Case 8  'elasticated skirt
                Call DrawElasticBackSkirtDarts(BSideWaist)
            ' 1, 2 or 3 back darts; any other count draws none. The set of waist styles given
            ' darts differs from the front's set, and here style 4 gets the curved waist instead.
            Case 1, 2, 5, 6, 7, 11
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        Call DrawOneBackSkirtDart()

                    Case 2
                        Call DrawTwoBackSkirtDarts()

                    Case 3
                        Call DrawThreeBackSkirtDarts()

                End Select

            Case 4
                'draw circle curved waist
                dpP0.X = CbWaistPt.X + BCwd
                ' The middle point sits BCwd across from centre back and 0.01 below the waist,
                ' giving the same shallow curve as the front.
                dpP0.Y = CbWaistPt.Y - 0.01
                Call AddArcBP(CbWaistPt, dpP0, BSideWaist)
                gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)
        End Select

        'draw hemline side
        If BSideHem.Y > DartPt1.Y Then
            BSideHem.Y = CbHem.Y
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                ' The X test is reversed from the front because the back piece lies on the other
                ' side of its centre line; a side waist at greater X than the hem gives a straight
                ' seam.
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHem)

                ElseIf Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    Call AddLineBP(BSideWaist, BSideHem)

                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, BSideHem)

                End If
            Else
                Call AddLineBP(BSideWaist, BSideHem)
            End If

            Call FilledRectangleMarking(BSideHem)

        ElseIf BSideHem.Y = CbWaistPt.Y - udtSetting.HipDepth Then
            BSideHem.Y = CbHem.Y
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHem)

                ElseIf Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    Call AddLineBP(BSideWaist, BSideHem)

                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, BSideHem)

                End If
            Else
                Call AddLineBP(BSideWaist, BSideHem)
            End If

            Call FilledRectangleMarking(BSideHem)

        ElseIf BSideHem.Y > CbWaistPt.Y - udtSetting.HipDepth Then
            ' Unlike the front's matching branch, the back also levels the side hem with CbHem
            ' here.
            BSideHem.Y = CbHem.Y
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHem)

                ElseIf Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    Call AddLineBP(BSideWaist, BSideHem)

                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, BSideHem)

                End If
            Else
                Call AddLineBP(BSideWaist, BSideHem)
            End If

            Call FilledRectangleMarking(BSideHem)

        Else 'extend to the hem line
            BSideHem.Y = CbHem.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                ' In this branch the straight/curved choice compares the side waist with the hip
                ' point's X, not with the side hem.
                If BSideWaist.X > dpP1.X Then
                    Call AddLineBP(BSideWaist, BSideHip)
                Else
                    Call AddArcBP(BSideWaist, dpP1, BSideHip)

                End If
            Else
                Call AddLineBP(BSideWaist, BSideHip)
            End If

            Call AddLineBP(BSideHip, BSideHem)
            Call FilledRectangleMarking(BSideHip)

        End If

        ' The back yoke's lower edge runs from centre back to the chosen side hem point.
        Call AddLineBP(CbHem, BSideHem)


        If udtSetting.SeamAll > 0# Then
            Call AddSeams(132, colYBack, True)
        End If


        ' The label is placed 2 inside centre back and 2 below the waist.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Yoke Back"
        Call DrawText(dpP0, 132)

        ' The X offset comes from GetSeparatePiecesBackOffset and the Y offset is replaced by 4,
        ' matching the front yoke's shift.
        Call GetSeparatePiecesBackOffset(dpP0)
        dpP0.Y = 4
        Call SeparatePieces(132, dpP0)

    End Sub

    '****************************************************************************************************************
    '
    ' Name: DressDartedSkirtYokeFront
    '
    ' Description: Draws a skirt front consisting of a straight yoke and a skirt with five front darts
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************

    Friend Sub DressDartedSkirtYokeFront()

        ' Dress version of the darted yoke: dimensions always come from the dress helper, darts
        ' come from DressFrontWaistDarts, and the back is drawn by DressDartedSkirtYokeBack at the
        ' end.
        Try

            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)

            Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)  'for sheaths

            ' The hem helper reads the shared FSideHip just filled by the dress dimensions.
            Call GetSkirtYokeFrontHemline(CfWaistPt, CfHem, FSideHem)

            Call SkirtYokeFrontSeams(CfWaistPt, CfHem)

            'waist darts
            Call DressFrontWaistDarts()

            ' The waistline is a straight line from centre front to side waist, drawn after the
            ' darts rather than as a curve.
            Call AddLineBP(CfWaistPt, FSideWaist)

            'draw hemline side
            If FSideHem.Y > DartPt1.Y Then
                FSideHem.Y = CfHem.Y
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    If FSideWaist.X < FSideHem.X Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    ElseIf Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)

                    End If
                Else
                    Call AddLineBP(FSideWaist, FSideHem)
                End If

                Call FilledRectangleMarking(FSideHem)

            ElseIf FSideHem.Y = CfWaistPt.Y - udtSetting.HipDepth Then
                FSideHem.Y = CfHem.Y
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    If FSideWaist.X < FSideHem.X Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    ElseIf Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)

                    End If
                Else
                    Call AddLineBP(FSideWaist, FSideHem)
                End If

                Call FilledRectangleMarking(FSideHem)

            ElseIf FSideHem.Y > CfWaistPt.Y - udtSetting.HipDepth Then
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    If FSideWaist.X < FSideHem.X Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    ElseIf Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHem)

                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)

                    End If
                Else
                    Call AddLineBP(FSideWaist, FSideHem)
                End If

                Call FilledRectangleMarking(FSideHem)

            Else 'extend to the hem line
                ' Below the hip line the side runs to FSideHip and then straight to the hem.
                FSideHem.Y = CfHem.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    If FSideWaist.X < FSideHem.X Then
                        Call AddLineBP(FSideWaist, FSideHip)

                    ElseIf Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHip)

                    Else
                        Call AddArcBP(FSideWaist, dpP1, FSideHip)

                    End If
                Else
                    Call AddLineBP(FSideWaist, FSideHip)
                End If
                Call AddLineBP(FSideHip, FSideHem)
                Call FilledRectangleMarking(FSideHip)
            End If

            ' The lower edge closes the front yoke from centre front to the side hem.
            Call AddLineBP(CfHem, FSideHem)

            If udtSetting.SeamAll > 0# Then
                Call AddSeams(131, colYFront, True)
            End If

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Yoke Front"
            Call DrawStyleText(dpP0, 131)

            dpP0.X = 0
            dpP0.Y = 4
            Call SeparatePieces(131, dpP0)


            ' Draws the matching back piece, which fetches dress dimensions again.
            DressDartedSkirtYokeBack()

            Exit Sub

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    '****************************************************************************************************************
    '
    ' Name: DressDartedSkirtYokeBack
    '
    ' Description: Draws a skirt back consisting of a straight yoke and a skirt with five back darts
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************

    Friend Sub DressDartedSkirtYokeBack()
        ' Back dress yoke on layer 132; like the other back routines it has no exception handler
        ' of its own.
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        ' The side and centre back points are refilled from the dress dimensions before the back
        ' hem is set.
        Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)  'for sheaths

        GetSkirtYokeBackHemline(CbWaistPt, CbHem, BSideHem)

        Call SkirtYokeBackSeams(CbWaistPt, CbHem)

        'waist darts
        Call DressBackWaistDarts()
        ' After the back darts, the waist is a straight line from centre back to the back side
        ' waist.
        Call AddLineBP(CbWaistPt, BSideWaist)

        'draw hemline side
        If BSideHem.Y > DartPt1.Y Then
            ' Each of the first three branches levels the side hem with CbHem before drawing the
            ' seam.
            BSideHem.Y = CbHem.Y
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHem)

                ElseIf Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    Call AddLineBP(BSideWaist, BSideHem)

                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, BSideHem)

                End If
            Else
                Call AddLineBP(BSideWaist, BSideHem)
            End If

            Call FilledRectangleMarking(BSideHem)

        ElseIf BSideHem.Y = CbWaistPt.Y - udtSetting.HipDepth Then
            BSideHem.Y = CbHem.Y
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHem)

                ElseIf Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    Call AddLineBP(BSideWaist, BSideHem)

                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, BSideHem)

                End If
            Else
                Call AddLineBP(BSideWaist, BSideHem)
            End If

            Call FilledRectangleMarking(BSideHem)

        ElseIf BSideHem.Y > CbWaistPt.Y - udtSetting.HipDepth Then
            BSideHem.Y = CbHem.Y
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHem)

                ElseIf Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    Call AddLineBP(BSideWaist, BSideHem)

                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, BSideHem)

                End If
            Else
                Call AddLineBP(BSideWaist, BSideHem)
            End If

            Call FilledRectangleMarking(BSideHem)

        Else 'extend to the hem line
            BSideHem.Y = CbHem.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                ' Below the hip line the choice compares the side waist with the hip point's X, as
                ' in DartedSkirtYokeBack.
                If BSideWaist.X > dpP1.X Then
                    Call AddLineBP(BSideWaist, BSideHip)
                Else
                    Call AddArcBP(BSideWaist, dpP1, BSideHip)

                End If
            Else
                Call AddLineBP(BSideWaist, BSideHip)
            End If

            Call AddLineBP(BSideHip, BSideHem)
            Call FilledRectangleMarking(BSideHip)

        End If

        ' Closes the back yoke along its lower edge.
        Call AddLineBP(CbHem, BSideHem)

        If udtSetting.SeamAll > 0# Then
            Call AddSeams(132, colYBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Yoke Back"
        Call DrawText(dpP0, 132)

        Call GetSeparatePiecesBackOffset(dpP0)
        dpP0.Y = 4
        Call SeparatePieces(132, dpP0)
    End Sub

    '****************************************************************************************************************
    '
    ' Name: DartlessSkirtYokeFront
    '
    ' Description: Draws a front skirt consisting of a yoke and a dartless skirt
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************

    Friend Sub DartlessSkirtYokeFront()

        ' Draws a front yoke with no waist dart by swinging the side part of the yoke about a dart
        ' point at hem level, then calls a back routine chosen by waist style.
        Try
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)


            ' Garment type 3 takes dress dimensions and type 8 skirt dimensions; other types keep
            ' the shared values.
            Select Case giGarmentType
                Case 3
                    Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)  'for sheaths
                Case 8
                    Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            End Select

            GetSkirtYokeFrontHemline(CfWaistPt, CfHem, FSideHem)

            Call SkirtYokeFrontSeams(CfWaistPt, CfHem)

            ' A single dart is computed only to get its angle; it is never drawn.
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
            ' Moving the dart point down to the yoke hem makes the angle between the legs narrower
            ' for the same waist opening, so the side swings less than a full-depth dart would.
            DartPt1.Y = CfHem.Y
            dAngle = CalcAngle(DartPt1, RDart1, LDart1)
            LegLength = LINELENGTH(DartPt1, FSideWaist)
            ' The side waist is recomputed at its own distance from DartPt1 with the angle
            ' -dAngle, so the waist shortens by the dart's width.
            Call LinePt(DartPt1, FSideWaist, LegLength, 0 - dAngle, FSideWaist)
            'draw 1/4 circle curved waist
            dpP0.X = -FCwd
            ' Shallow quarter-circle waist: the middle point is FCwd across and 0.01 below the
            ' centre front waist, ending at the swung side waist.
            dpP0.Y = CfWaistPt.Y - 0.01
            Call AddArcBP(CfWaistPt, dpP0, FSideWaist)
            gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP0, FSideWaist)

            'draw angled side seam
            FMidHip.X = FSideHem.X
            ' FMidHip starts 0.25 above the side hem and is swung with the same angle, giving the
            ' side seam's middle point.
            FMidHip.Y = FSideHem.Y + 0.25
            LegLength = LINELENGTH(DartPt1, FMidHip)
            Call LinePt(DartPt1, FMidHip, LegLength, 0 - dAngle, FMidHip)
            LegLength = LINELENGTH(DartPt1, FSideHem)
            ' The side hem swings too, so the hem arc drawn below through CfHem, DartPt1 and
            ' FSideHem stays joined to the side seam.
            Call LinePt(DartPt1, FSideHem, LegLength, 0 - dAngle, FSideHem)

            ' A straight side seam is used when the swung waist is at lower X than the hem or
            ' within 0.1; otherwise it curves through FMidHip.
            If FSideWaist.X < FSideHem.X Then
                Call AddLineBP(FSideWaist, FSideHem)

            ElseIf Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                Call AddLineBP(FSideWaist, FSideHem)

            Else
                Call AddArcBP(FSideWaist, FMidHip, FSideHem)

            End If

            ' The global LYokeDepth is replaced by the side seam's arc length, measured even when
            ' a line was drawn. The back routines called below use this new value when they set
            ' the back hem.
            udtSetting.LYokeDepth = LENGTHOFARC(FSideWaist, FMidHip, FSideHem)

            'draw the hemline
            Call AddArcBP(CfHem, DartPt1, FSideHem)

            If udtSetting.SeamAll > 0# Then
                Call AddSeams(131, colYFront, True)
            End If

            ' Label placed 4 from centre front, 1 below the waist.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 1
            gsPieceName = "Yoke Front"
            Call DrawStyleText(dpP0, 131)

            ' The front yoke is shifted 6 up, more than the darted yokes.
            dpP0.X = 0
            dpP0.Y = 6
            Call SeparatePieces(131, dpP0)

            ' Waist style 4 takes the full elastic back; every other style takes the dartless
            ' back.
            Select Case udtStyle.LWaist
                Case 4
                    Call FullElasticSkirtYokeBack()
                Case Else
                    Call DartlessSkirtYokeBack()
            End Select

            Exit Sub

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub


    '****************************************************************************************************************
    '
    ' Name: DartlessSkirtYokeBack
    '
    ' Description: Draws a back skirt consisting of a yoke and a dartless skirt
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************

    Friend Sub DartlessSkirtYokeBack()

        ' Back counterpart of the dartless front: the same dart-angle swing about a dart point at
        ' yoke hem level.
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        Select Case giGarmentType
            Case 3
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)  'for sheaths
            Case 8
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select
        ' Uses the LYokeDepth the dartless front may have just overwritten with its side seam
        ' length.
        GetSkirtYokeBackHemline(CbWaistPt, CbHem, BSideHem)

        Call SkirtYokeBackSeams(CbWaistPt, CbHem)

        ' The back dart helper is given LDart1 before RDart1, and CalcAngle below reads the legs
        ' in that same order.
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)
        ' The dart point moves down to the back yoke hem, as on the front.
        DartPt1.Y = CbHem.Y
        dAngle = CalcAngle(DartPt1, LDart1, RDart1)
        LegLength = LINELENGTH(DartPt1, BSideWaist)
        ' The back side waist keeps its distance from DartPt1 and is swung by -dAngle.
        Call LinePt(DartPt1, BSideWaist, LegLength, 0 - dAngle, BSideWaist)
        'draw 1/4 circle curved waist
        dpP0.X = CbWaistPt.X + BCwd
        ' Shallow curved back waist: the middle point is BCwd from centre back and 0.01 below it.
        dpP0.Y = CbWaistPt.Y - 0.01
        Call AddArcBP(CbWaistPt, dpP0, BSideWaist)
        gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)


        'draw angled side seam
        BMidHip.X = BSideHem.X
        ' Back mid-hip point starts 0.25 above the side hem before being swung.
        BMidHip.Y = BSideHem.Y + 0.25
        LegLength = LINELENGTH(DartPt1, BMidHip)
        Call LinePt(DartPt1, BMidHip, LegLength, 0 - dAngle, BMidHip)
        LegLength = LINELENGTH(DartPt1, BSideHem)
        Call LinePt(DartPt1, BSideHem, LegLength, 0 - dAngle, BSideHem)

        ' As in the other back routines, the X test is reversed from the front's.
        If BSideWaist.X > BSideHem.X Then
            Call AddLineBP(BSideWaist, BSideHem)

        ElseIf Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
            Call AddLineBP(BSideWaist, BSideHem)

        Else
            Call AddArcBP(BSideWaist, BMidHip, BSideHem)

        End If

        ' The back side seam length replaces the global BYokeDepth.
        udtSetting.BYokeDepth = LENGTHOFARC(BSideWaist, BMidHip, BSideHem)

        ' Curved back hem through CbHem, the lowered dart point and the side hem.
        Call AddArcBP(CbHem, DartPt1, BSideHem)

        If udtSetting.SeamAll > 0# Then
            Call AddSeams(132, colYBack, True)
        End If

        ' Label 2 inside centre back, 1 below the waist.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Yoke Back"
        Call DrawText(dpP0, 132)


        ' Back offset from the helper with Y replaced by 6, matching the front's shift.
        Call GetSeparatePiecesBackOffset(dpP0)
        dpP0.Y = 6
        Call SeparatePieces(132, dpP0)

    End Sub


    '****************************************************************************************************************
    '
    ' Name: ChevronSkirtYokeFront
    '
    ' Description: Draws a front skirt consisting of a yoke and a chevron hemline
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************

    Friend Sub ChevronSkirtYokeFront()

        ' Same side swing as the dartless yoke, but centre front is lowered 4 and the hem is a
        ' straight slope instead of an arc, giving the chevron point at centre front.
        Try

            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)

            ' Always uses the skirt dimensions, whatever the garment type.
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            GetSkirtYokeFrontHemline(CfWaistPt, CfHem, FSideHem)

            ' Only the centre front hem drops, e.g. from 16 to 12 while the side hem stays at 16,
            ' so the straight hem slopes 4 down toward centre front.
            CfHem.Y = CfHem.Y - 4

            ' The closure lines are drawn to the lowered centre front hem.
            Call SkirtYokeFrontSeams(CfWaistPt, CfHem)

            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)
            ' The dart point moves to the lowered hem level before the angle is taken, so the
            ' swing uses the deeper yoke.
            DartPt1.Y = CfHem.Y
            dAngle = CalcAngle(DartPt1, RDart1, LDart1)
            LegLength = LINELENGTH(DartPt1, FSideWaist)
            ' The side waist keeps its distance from the dart point and turns by -dAngle.
            Call LinePt(DartPt1, FSideWaist, LegLength, 0 - dAngle, FSideWaist)
            'draw 1/4 circle curved waist
            dpP0.X = -FCwd
            dpP0.Y = CfWaistPt.Y - 0.01
            Call AddArcBP(CfWaistPt, dpP0, FSideWaist)
            gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP0, FSideWaist)

            'draw angled side seam
            FMidHip.X = FSideHem.X
            ' Side seam middle point starts 0.25 above the side hem and is swung with the rest.
            FMidHip.Y = FSideHem.Y + 0.25
            LegLength = LINELENGTH(DartPt1, FMidHip)
            Call LinePt(DartPt1, FMidHip, LegLength, 0 - dAngle, FMidHip)
            LegLength = LINELENGTH(DartPt1, FSideHem)
            Call LinePt(DartPt1, FSideHem, LegLength, 0 - dAngle, FSideHem)

            ' A straight seam is used when the swung waist is at lower X than the hem or within
            ' 0.1; otherwise it curves through FMidHip.
            If FSideWaist.X < FSideHem.X Then
                Call AddLineBP(FSideWaist, FSideHem)

            ElseIf Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                Call AddLineBP(FSideWaist, FSideHem)

            Else
                Call AddArcBP(FSideWaist, FMidHip, FSideHem)

            End If

            ' The global LYokeDepth becomes the side seam arc length, which ChevronSkirtYokeBack
            ' does not read because it lowers its hem from the helper's result.
            udtSetting.LYokeDepth = LENGTHOFARC(FSideWaist, FMidHip, FSideHem)

            Call AddLineBP(CfHem, FSideHem) 'draw the hemline

            If udtSetting.SeamAll > 0# Then
                Call AddSeams(131, colYFront, True)
            End If

            ' Label 4 from centre front, 1 below the waist.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 1
            gsPieceName = "Yoke Front"
            Call DrawStyleText(dpP0, 131)

            dpP0.X = 0
            dpP0.Y = 6
            Call SeparatePieces(131, dpP0)

            ' The back chevron yoke is drawn right after the front.
            Call ChevronSkirtYokeBack()

            Exit Sub

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    '****************************************************************************************************************
    '
    ' Name: ChevronSkirtYokeBack
    '
    ' Description: Draws a back skirt consisting of a yoke and a chevron hemline
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************

    Friend Sub ChevronSkirtYokeBack()

        ' Back chevron yoke: same steps as the front, mirrored about centre back.
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' The back hem helper reads the global LYokeDepth, which the front has just replaced with
        ' its side seam length.
        GetSkirtYokeBackHemline(CbWaistPt, CbHem, BSideHem)

        ' Centre back is lowered 4 below the helper's hem, giving the back chevron point.
        CbHem.Y = CbHem.Y - 4

        Call SkirtYokeBackSeams(CbWaistPt, CbHem)

        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)
        DartPt1.Y = CbHem.Y
        ' The back legs are read in LDart1, RDart1 order, as the helper returned them.
        dAngle = CalcAngle(DartPt1, LDart1, RDart1)
        LegLength = LINELENGTH(DartPt1, BSideWaist)
        ' Swing the back side waist about the lowered dart point.
        Call LinePt(DartPt1, BSideWaist, LegLength, 0 - dAngle, BSideWaist)
        'draw 1/4 circle curved waist
        dpP0.X = CbWaistPt.X + BCwd
        ' Shallow back waist curve, 0.01 below the centre back waist.
        dpP0.Y = CbWaistPt.Y - 0.01
        Call AddArcBP(CbWaistPt, dpP0, BSideWaist)
        gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)

        'draw angled side seam
        BMidHip.X = BSideHem.X
        ' Back mid-hip starts 0.25 above the side hem before the swing.
        BMidHip.Y = BSideHem.Y + 0.25
        LegLength = LINELENGTH(DartPt1, BMidHip)
        Call LinePt(DartPt1, BMidHip, LegLength, 0 - dAngle, BMidHip)
        LegLength = LINELENGTH(DartPt1, BSideHem)
        Call LinePt(DartPt1, BSideHem, LegLength, 0 - dAngle, BSideHem)

        ' Reversed X test for the back, with the same 0.1 tolerance.
        If BSideWaist.X > BSideHem.X Then
            Call AddLineBP(BSideWaist, BSideHem)

        ElseIf Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
            Call AddLineBP(BSideWaist, BSideHem)

        Else
            Call AddArcBP(BSideWaist, BMidHip, BSideHem)

        End If

        ' Back side seam length replaces the global BYokeDepth.
        udtSetting.BYokeDepth = LENGTHOFARC(BSideWaist, BMidHip, BSideHem)

        ' Straight sloping back hem from the lowered centre back to the side.
        Call AddLineBP(CbHem, BSideHem) 'draw the hemline

        If udtSetting.SeamAll > 0# Then
            Call AddSeams(132, colYBack, True)
        End If

        ' Label 2 inside centre back.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Yoke Back"
        Call DrawText(dpP0, 132)

        ' Back offset from the helper, Y set to 6.
        Call GetSeparatePiecesBackOffset(dpP0)
        dpP0.Y = 6
        Call SeparatePieces(132, dpP0)

    End Sub

    '****************************************************************************************************************
    '
    ' Name: DartedSkirtElasticYokeFront
    '
    ' Description: Draws a front skirt yoke with an elastic waist
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************

    Friend Sub DartedSkirtElasticYokeFront()

        ' Scratch point reused for each line end, curve middle point and label position below.
        Dim ThisPoint As Point2d


        Try


            ' No layer is set before this; SkirtYokeFrontSeams sets layer 131 itself, and it is
            ' set again afterwards.
            Select Case giGarmentType
                Case 3
                    Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)    'for sheaths
                Case 8
                    Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            End Select

            ' Sets the yoke's lower edge and draws the closure lines before the outline.
            Call GetSkirtYokeFrontHemline(CfWaistPt, CfHem, FSideHem)
            Call SkirtYokeFrontSeams(CfWaistPt, CfHem)

            ' The shared side hip is moved down to yoke hem level, so the side curve below ends at
            ' the yoke's lower edge.
            FSideHip.Y = CfHem.Y
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            ' The closure code here may already be the dress's upper closure, copied into LClosure
            ' by SkirtYokeFrontSeams for garment type 3.
            Select Case udtStyle.LClosure
                Case 1, 2
                    ThisPoint.X = 0
                    ThisPoint.Y = FSideHip.Y
                    Call DrawCF(ThisPoint, CfWaistPt)
                    ' The centre front line just drawn is marked through its handle, as in
                    ' SkirtYokeFrontSeams.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                Case 3
                    ThisPoint.X = 0
                    ThisPoint.Y = FSideHip.Y
                    Call AddLineBP(ThisPoint, CfWaistPt)

            End Select
            ' Straight waist from centre front to side waist, whose length becomes the front waist
            ' length.
            Call AddLineBP(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            ThisPoint.X = FSideHip.X
            ThisPoint.Y = FSideHip.Y + 0.25
            ' The side curve bows through a point 0.25 above the lowered side hip.
            Call AddArcBP(FSideWaist, ThisPoint, FSideHip)

            ThisPoint.X = 0
            ThisPoint.Y = FSideHip.Y
            ' Bottom edge straight from the side back to centre front at X 0.
            Call AddLineBP(FSideHip, ThisPoint)

            If udtSetting.SeamAll > 0# Then
                ' Allowances are added on layer 131 only for a positive SeamAll.
                Call AddSeams(131, colYFront, True)
            End If


            ' Label 4 from centre front, 1 below the waist.
            ThisPoint.X = -4
            ThisPoint.Y = CfWaistPt.Y - 1
            gsPieceName = "Yoke Front"
            Call DrawStyleText(ThisPoint, 131)

            ' The front yoke layer is shifted 4 up.
            ThisPoint.X = 0
            ThisPoint.Y = 4
            Call SeparatePieces(131, ThisPoint)

            ' Waist style 4 takes the elastic back yoke; every other style takes the darted back
            ' yoke.
            Select Case udtStyle.LWaist
                Case 4
                    Call DartedSkirtElasticYokeBack()
                Case Else
                    Call DartedSkirtYokeBack()
            End Select

            Exit Sub

        Catch ex As Exception
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)

        End Try

    End Sub

    '****************************************************************************************************************
    '
    ' Name: DartedSkirtElasticYokeBack
    '
    ' Description: Draws a back skirt yoke with an elastic waist
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************
    Friend Sub DartedSkirtElasticYokeBack()

        ' Scratch point for curve middle points, line ends, the label and the offset.
        Dim ThisPoint As Point2d

        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)


        ' Dimensions are refetched for garment types 3 and 8, which resets the side hip the front
        ' had lowered.
        Select Case giGarmentType
            Case 3
                Call GetDressSkirtDimensions(FSideWaist, BSideWaist, CfWaistPt, CbWaistPt, FSideHip, BSideHip, FWaist, BWaist, FCwd, BCwd, FDart, BDart)    'for sheaths
            Case 8
                Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        End Select

        Call GetSkirtYokeBackHemline(CbWaistPt, CbHem, BSideHem)
        ' Fills the shared dart fields for two back darts, including DartPt1, before the seams are
        ' drawn.
        Call CalcTwoBackSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
        Call SkirtYokeBackSeams(CbWaistPt, CbHem)
        ' The side hip point moves to hem level, as on the front.
        BSideHip.Y = CbHem.Y

        ThisPoint.X = CbWaistPt.X + BCwd
        ' The waist middle point is 0.05 below the centre back waist, a slightly deeper curve than
        ' the 0.01 used elsewhere.
        ThisPoint.Y = CbWaistPt.Y - 0.05
        Call AddArcBP(CbWaistPt, ThisPoint, BSideWaist)
        gdBWaistLength = LENGTHOFARC(CbWaistPt, ThisPoint, BSideWaist)

        ThisPoint.X = BSideHip.X
        ThisPoint.Y = BSideHip.Y + 0.25
        ' The side curve bows through a point 0.25 above the lowered back side hip.
        Call AddArcBP(BSideWaist, ThisPoint, BSideHip)

        ' Bottom edge straight from the side to the centre back line at X -gdBodyWidth.
        ThisPoint.X = -gdBodyWidth
        ThisPoint.Y = BSideHip.Y
        Call AddLineBP(BSideHip, ThisPoint)

        If udtSetting.SeamAll > 0# Then
            Call AddSeams(132, colYBack, True)
        End If

        ' Label 2 inside centre back and 4 below the waist.
        ThisPoint.X = -(gdBodyWidth - 2)
        ThisPoint.Y = CbWaistPt.Y - 4
        gsPieceName = "Yoke Back"
        Call DrawText(ThisPoint, 132)

        ' Back offset from the helper with Y replaced by 4.
        Call GetSeparatePiecesBackOffset(ThisPoint)
        ThisPoint.Y = 4
        Call SeparatePieces(132, ThisPoint)

    End Sub

    '****************************************************************************************************************
    '
    ' Name: FullElasticSkirtYoke
    '
    ' Description: Draws a full elastic skirt yoke - styles 3 and 7
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************
    Friend Sub FullElasticSkirtYoke()

        ' d is the closure extension beyond centre front; WB is how far the seam line rises above
        ' the waist; ClosureWidth depends on button size.
        Dim Point1 As Point2d, Point2 As Point2d, d As Double, WB As Double, ClosureWidth As Double

        ' Buttons under 0.75 get a closure width of 0.25, larger ones 0.5.
        If udtSetting.ButtonWidth < 0.75 Then ClosureWidth = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then ClosureWidth = 0.5


        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        GetSkirtYokeFrontHemline(CfWaistPt, CfHem, FSideHem)

        ' The side waist is set straight above the side hip, so the yoke is a rectangle with a
        ' vertical side seam.
        FSideWaist.X = FSideHip.X
        FSideWaist.Y = CfWaistPt.Y


        ' Waist styles 3 and 7 reserve a folded band above the waist, e.g. 1.25 * 2 + 0.625 +
        ' 0.125 = 3.25; other styles use just the seam allowance.
        If udtStyle.LWaist = 3 Or udtStyle.LWaist = 7 Then WB = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 0.125 Else WB = udtSetting.SeamAll

        ' Closure 1 on a skirt with button 1 and SeamAll 0.625 gives (0.5 + 0.5) * 2 + 2 + 0.625 =
        ' 4.625; on a dress the same sizes give 1.625.
        Select Case udtStyle.LClosure
            Case 1, 7
                If giGarmentType = 3 Then d = (udtSetting.ButtonWidth / 2 + ClosureWidth) + udtSetting.SeamAll Else d = (udtSetting.ButtonWidth / 2 + ClosureWidth) * 2 + 2 + udtSetting.SeamAll
            Case 2
                d = FCwd * 2 + 2
            Case 3, 9, 10
                d = udtSetting.SeamAll
            Case Else
                d = 0
        End Select

        'draw closure or placket
        Select Case udtStyle.LClosure
            ' Closures 1, 2 and 7 draw centre front as a CF line; 0, 3, 4 and 5 draw nothing
            ' there; any other closure gets a plain line.
            Case 1, 2, 7
                Call DrawCF(CfWaistPt, CfHem)
            Case 0, 3, 4, 5

            Case Else
                Call AddLineBP(CfWaistPt, CfHem)
        End Select

        'draw yoke and hemline
        Call AddLineBP(CfHem, FSideHem)
        ' A copy of the centre front waist is handed to DrawWaistline.
        Point2.X = CfWaistPt.X
        Point2.Y = CfWaistPt.Y
        Call DrawWaistline(Point2, FSideWaist)
        ' Vertical side seam from waist to yoke hem, with the side marking at its foot.
        Call AddLineBP(FSideWaist, FSideHem)
        Call FilledRectangleMarking(FSideHem)


        ' Closure 1 also extends the waist line and hem markings out by d beyond centre front.
        Select Case udtStyle.LClosure
            Case 1
                Point2.X = CfWaistPt.X + d
                Point2.Y = CfWaistPt.Y
                Call DrawWaistline(CfWaistPt, Point2)
                Point2.X = CfHem.X + d
                Point2.Y = CfHem.Y
                Call DrawMarkings(CfHem, Point2)

            Case Else

        End Select

        'draw the seam allowances
        Point1.X = CfWaistPt.X + d
        ' The cutting outline is drawn as a rectangle: left edge at d beyond centre front, top WB
        ' above the waist, right edge SeamAll beyond the side, bottom SeamAll below the hem.
        Point1.Y = FSideHem.Y - udtSetting.SeamAll
        Point2.X = CfWaistPt.X + d
        Point2.Y = CfWaistPt.Y + WB
        Call DrawHemlineSeam(Point1, Point2)

        Point1.X = CfWaistPt.X + d
        Point1.Y = CfWaistPt.Y + WB
        Point2.X = CfWaistPt.X
        Point2.Y = CfWaistPt.Y + WB
        Call DrawHemlineSeam(Point1, Point2)

        Point1.X = CfWaistPt.X
        Point1.Y = CfWaistPt.Y + WB
        Point2.X = FSideHem.X - udtSetting.SeamAll
        Point2.Y = CfWaistPt.Y + WB
        Call DrawHemlineSeam(Point1, Point2)

        Point1.X = FSideHem.X - udtSetting.SeamAll
        Point1.Y = CfWaistPt.Y + WB
        Point2.X = FSideHem.X - udtSetting.SeamAll
        Point2.Y = FSideHem.Y - udtSetting.SeamAll
        Call DrawHemlineSeam(Point1, Point2)

        ' The bottom edge of the allowance is drawn only for a positive SeamAll.
        If udtSetting.SeamAll > 0# Then
            Point1.X = FSideHem.X - udtSetting.SeamAll
            Point1.Y = FSideHem.Y - udtSetting.SeamAll
            Point2.X = CfHem.X + d
            Point2.Y = FSideHem.Y - udtSetting.SeamAll
            Call DrawHemlineSeam(Point1, Point2)
        End If

        ' Label 2 from centre front, 1 below the waist.
        Point1.X = -2
        Point1.Y = CfWaistPt.Y - 1
        gsPieceName = "Yoke Front"
        Call DrawStyleText(Point1, 131)
        ' The front yoke layer is shifted 4 up.
        Point1.X = 0
        Point1.Y = 4
        Call SeparatePieces(131, Point1)

        ' Waist style 7 takes the dartless back; every other style takes the full elastic back.
        Select Case udtStyle.LWaist
            Case 7
                Call DartlessSkirtYokeBack()
            Case Else
                Call FullElasticSkirtYokeBack()
        End Select


    End Sub


    '****************************************************************************************************************
    '
    ' Name: FullElasticSkirtYokeBack
    '
    ' Description: Draws a full elastic skirt yoke - styles 3 and 7
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************
    Friend Sub FullElasticSkirtYokeBack()
        ' d is the allowance past centre back, and WB is how far the seam line rises above the
        ' waist.
        Dim Point1 As Point2d, Point2 As Point2d, d As Double, WB As Double

        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        ' The back reserves the waistband for waist styles 3 and 4, while the front uses styles 3
        ' and 7.
        If udtStyle.LWaist = 3 Or udtStyle.LWaist = 4 Then WB = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 0.125 Else WB = udtSetting.SeamAll


        ' The dimensions are refetched, so any side point the front changed is reset before the
        ' back is built.
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        GetSkirtYokeBackHemline(CbWaistPt, CbHem, BSideHem)

        ' Only closure 4 adds a seam allowance past centre back.
        If udtStyle.LClosure = 4 Then d = udtSetting.SeamAll Else d = 0
        ' Vertical back side seam straight above the back side hip.
        BSideWaist.X = BSideHip.X
        BSideWaist.Y = CbWaistPt.Y

        'draw closure or placket
        Select Case udtStyle.LClosure
            ' Closure 4 draws a line on centre back; other closures draw nothing there.
            Case 4
                Call AddLineBP(CbWaistPt, CbHem)

            Case Else

        End Select

        'draw yoke and hemline
        Call DrawWaistline(CbWaistPt, BSideWaist)
        ' Side line, its marking and the bottom edge complete the rectangular back yoke.
        Call AddLineBP(BSideWaist, BSideHem)
        Call FilledRectangleMarking(BSideHem)
        Call AddLineBP(CbHem, BSideHem)

        'draw the seam allowances
        Point1.X = CbWaistPt.X - d
        ' The allowance rectangle mirrors the front's: d past centre back, SeamAll past the side
        ' and below the hem, WB above the waist.
        Point1.Y = BSideHem.Y - udtSetting.SeamAll
        Point2.X = CbWaistPt.X - d
        Point2.Y = CbWaistPt.Y + WB
        Call DrawHemlineSeam(Point1, Point2)


        Point1.X = CbWaistPt.X - d
        Point1.Y = CbWaistPt.Y + WB
        Point2.X = BSideWaist.X + udtSetting.SeamAll
        Point2.Y = CbWaistPt.Y + WB
        Call DrawHemlineSeam(Point1, Point2)

        Point1.X = BSideWaist.X + udtSetting.SeamAll
        Point1.Y = CbWaistPt.Y + WB
        Point2.X = BSideWaist.X + udtSetting.SeamAll
        Point2.Y = BSideHem.Y - udtSetting.SeamAll
        Call DrawHemlineSeam(Point1, Point2)

        ' Bottom allowance edge only when SeamAll is positive.
        If udtSetting.SeamAll > 0# Then
            Point1.X = BSideWaist.X + udtSetting.SeamAll
            Point1.Y = BSideHem.Y - udtSetting.SeamAll
            Point2.X = CbWaistPt.X - d
            Point2.Y = BSideHem.Y - udtSetting.SeamAll
            Call DrawHemlineSeam(Point1, Point2)
        End If

        ' Label 2 in from centre back, 2 below the waist.
        Point1.X = CbWaistPt.X + 2
        Point1.Y = CbWaistPt.Y - 2
        gsPieceName = "Yoke Back"
        Call DrawText(Point1, 132)

        ' Back offset from the helper with Y replaced by 4.
        Call GetSeparatePiecesBackOffset(Point1)
        Point1.Y = 4
        Call SeparatePieces(132, Point1)

    End Sub

    '****************************************************************************************************************
    '
    ' Name: FullElasticGoredSkirtYoke
    '
    ' Description: Draws a full elastic goredskirt yoke - styles 3 and 7
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************
    Friend Sub FullElasticGoredSkirtYoke()

        ' Splits the elastic front yoke at the dart line into a centre front piece on layer 131
        ' and a side front piece on layer 133.
        Dim Point1 As Point2d, Point2 As Point2d, d As Double, WB As Double, ClosureWidth As Double

        ' Same button-size rule as FullElasticSkirtYoke: 0.25 under 0.75, else 0.5.
        If udtSetting.ButtonWidth < 0.75 Then ClosureWidth = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then ClosureWidth = 0.5


        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' Only the dart point's X is needed, as the split line between the two pieces.
        Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

        ' The yoke hem lies LYokeDepth below the waist with no centre front drop, and the side
        ' becomes vertical above the side hip.
        CfHem.X = 0
        CfHem.Y = CfWaistPt.Y - udtSetting.LYokeDepth
        FSideWaist.X = FSideHip.X
        FSideWaist.Y = CfWaistPt.Y
        FSideHem.X = FSideHip.X
        FSideHem.Y = CfWaistPt.Y - udtSetting.LYokeDepth

        ' Only waist style 3 reserves the folded band above the waist.
        If udtStyle.LWaist = 3 Then WB = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 0.125 Else WB = udtSetting.SeamAll

        ' Closures other than 1 to 4 leave d at 0, so the allowance starts at centre front.
        Select Case udtStyle.LClosure
            Case 1
                d = (udtSetting.ButtonWidth / 2 + ClosureWidth) * 2 + 2
            Case 2
                d = FCwd * 2 + 2
            Case 3
                d = udtSetting.SeamAll
            Case 4
                d = udtSetting.SeamAll
        End Select


        ' Setting both dart legs to the dart point's X turns the dart into one vertical split
        ' line, so the two pieces meet edge to edge.
        RDart1.X = DartPt1.X
        LDart1.X = DartPt1.X
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)
        ' Centre front piece: centre front line, waist to the split, split line down to the hem,
        ' and hem back to centre front.
        Call AddLineBP(CfWaistPt, CfHem)
        Call DrawWaistline(CfWaistPt, RDart1)
        Point1.X = DartPt1.X
        Point1.Y = CfHem.Y
        Call AddLineBP(Point1, LDart1)
        Point1.X = DartPt1.X
        Point1.Y = CfHem.Y
        Call AddLineBP(CfHem, Point1)
        Point1.X = CfHem.X
        ' A short allowance edge runs SeamAll below the hem from centre front out to d.
        Point1.Y = FSideHem.Y - udtSetting.SeamAll
        Point2.X = CfHem.X + d
        Point2.Y = FSideHem.Y - udtSetting.SeamAll
        Call AddLineBP(Point1, Point2)
        ' X is d itself, which equals CfHem.X + d because CfHem.X is 0.
        Point1.X = d
        Point1.Y = FSideHem.Y - udtSetting.SeamAll
        Point2.X = d
        Point2.Y = CfWaistPt.Y + WB
        Call AddLineBP(Point1, Point2)
        Point1.X = CfHem.X + d
        Point1.Y = CfWaistPt.Y + WB
        Point2.X = RDart1.X - udtSetting.SeamAll
        Point2.Y = CfWaistPt.Y + WB
        Call AddLineBP(Point1, Point2)

        'closure markings
        Select Case udtStyle.LClosure
            Case 1
                ' Closure 1 marks a CF line at half the button width plus 0.5 from centre front,
                ' e.g. 1.0 for a 1-inch button; closure 2 marks it at FCwd.
                Point1.X = (udtSetting.ButtonWidth / 2) + 0.5
                Point1.Y = FSideHem.Y - udtSetting.SeamAll
                Point2.X = (udtSetting.ButtonWidth / 2) + 0.5
                Point2.Y = CfWaistPt.Y + WB
                Call DrawCF(Point1, Point2)
            Case 2
                Point1.X = FCwd
                Point1.Y = FSideHem.Y - udtSetting.SeamAll
                Point2.X = FCwd
                Point2.Y = CfWaistPt.Y + WB
                Call DrawCF(Point1, Point2)
        End Select

        ' The centre front piece's allowance at the split lies SeamAll beyond the split line.
        Point1.X = RDart1.X - udtSetting.SeamAll
        Point1.Y = CfWaistPt.Y + WB
        Point2.X = RDart1.X - udtSetting.SeamAll
        Point2.Y = CfHem.Y - udtSetting.SeamAll
        Call AddLineBP(Point1, Point2)

        ' Bottom allowance edge only when SeamAll is positive.
        If udtSetting.SeamAll > 0# Then
            Point1.X = RDart1.X - udtSetting.SeamAll
            Point1.Y = CfHem.Y - udtSetting.SeamAll
            Point2.X = CfHem.X + udtSetting.SeamAll
            Point2.Y = CfHem.Y - udtSetting.SeamAll
            Call AddLineBP(Point1, Point2)
        End If

        ' The side front piece goes on layer 133 in its own colour.
        gActiveCAD.SetLayer(-1, 133)
        gActiveCAD.SetColor(-1, colYSFront)
        Call DrawWaistline(LDart1, FSideWaist)
        Point1.X = DartPt1.X
        Point1.Y = CfHem.Y
        Call AddLineBP(Point1, LDart1)
        ' Side front piece: waist from split to side, split line, vertical side seam with its
        ' marking, and hem back to the split.
        Call AddLineBP(FSideWaist, FSideHem)
        Call FilledRectangleMarking(FSideHem)
        Point1.X = DartPt1.X
        Point1.Y = FSideHem.Y
        Call AddLineBP(FSideHem, Point1)
        ' Allowance lines for the side front sit SeamAll beyond the split, beyond the side, and WB
        ' above the waist.
        Point1.X = LDart1.X + udtSetting.SeamAll
        Point1.Y = CfWaistPt.Y + WB
        Point2.X = FSideWaist.X - udtSetting.SeamAll
        Point2.Y = CfWaistPt.Y + WB
        Call AddLineBP(Point1, Point2)
        Point1.X = LDart1.X + udtSetting.SeamAll
        Point1.Y = CfWaistPt.Y + WB
        Point2.X = LDart1.X + udtSetting.SeamAll
        Point2.Y = CfHem.Y - udtSetting.SeamAll
        Call AddLineBP(Point1, Point2)
        Point1.X = FSideHem.X - udtSetting.SeamAll
        Point1.Y = CfWaistPt.Y + WB
        Point2.X = FSideHem.X - udtSetting.SeamAll
        Point2.Y = FSideHem.Y - udtSetting.SeamAll
        Call AddLineBP(Point1, Point2)

        ' Bottom allowance edge only when SeamAll is positive.
        If udtSetting.SeamAll > 0# Then
            Point1.X = FSideHem.X - udtSetting.SeamAll
            Point1.Y = FSideHem.Y - udtSetting.SeamAll
            Point2.X = LDart1.X + udtSetting.SeamAll
            Point2.Y = FSideHem.Y - udtSetting.SeamAll
            Call AddLineBP(Point1, Point2)
        End If


        ' Each piece gets its own label on its own layer so the two can be moved apart.
        Point1.X = -4
        Point1.Y = CfWaistPt.Y - 1
        gsPieceName = "Yoke Front"
        Call DrawStyleText(Point1, 131)

        Point1.X = FSideWaist.X + 2
        Point1.Y = CfWaistPt.Y - 1
        gsPieceName = "Yoke Side Front"
        Call DrawText(Point1, 133)


        ' The centre front piece moves 4 up by 5 while the side front moves by (-3, 4), separating
        ' them.
        Point1.X = 0
        Point1.Y = 5
        Call SeparatePieces(131, Point1)

        Point1.X = -3
        Point1.Y = 4
        Call SeparatePieces(133, Point1)

        ' The back is also split into centre back and side back pieces.
        Call FullElasticGoredSkirtYokeBack()


    End Sub


    '****************************************************************************************************************
    '
    ' Name: FullElasticGoredSkirtYokeBack
    '
    ' Description: Draws a full elastic goredskirt yoke - styles 3 and 7
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************
    Friend Sub FullElasticGoredSkirtYokeBack()
        ' Splits the elastic back yoke at the dart line into a centre back piece on layer 132 and
        ' a side back piece on layer 134.
        Dim Point1 As Point2d, Point2 As Point2d, WB As Double

        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        ' Only waist style 3 reserves the folded band above the waist.
        If udtStyle.LWaist = 3 Then WB = udtSetting.WaistbandWidth * 2 + udtSetting.SeamAll + 0.125 Else WB = udtSetting.SeamAll

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' Only the back dart point's X is used, as the split line.
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        ' The back yoke hem lies LYokeDepth below the waist at the centre back line X
        ' -gdBodyWidth, with no centre back drop.
        CbHem.X = -gdBodyWidth
        CbHem.Y = CbWaistPt.Y - udtSetting.LYokeDepth
        BSideWaist.X = BSideHip.X
        BSideWaist.Y = CbWaistPt.Y
        BSideHem.X = BSideHip.X
        BSideHem.Y = CbWaistPt.Y - udtSetting.LYokeDepth

        ' Both legs take the dart point's X, making a single vertical split line shared by the two
        ' back pieces.
        RDart1.X = DartPt1.X
        LDart1.X = DartPt1.X

        ' Centre back piece: centre back line, waist to the split, split down to the hem, hem back
        ' to centre back.
        Call AddLineBP(CbWaistPt, CbHem)
        Call DrawWaistline(CbWaistPt, LDart1)
        Point1.X = DartPt1.X
        Point1.Y = CbHem.Y
        Call AddLineBP(LDart1, Point1)
        Call AddLineBP(CbHem, Point1)

        ' Centre back allowance: SeamAll past centre back and below the hem, WB above the waist,
        ' SeamAll past the split.
        Point1.X = CbWaistPt.X - udtSetting.SeamAll
        Point1.Y = BSideHem.Y - udtSetting.SeamAll
        Point2.X = CbWaistPt.X - udtSetting.SeamAll
        Point2.Y = CbWaistPt.Y + WB
        Call AddLineBP(Point1, Point2)
        Point1.X = CbWaistPt.X - udtSetting.SeamAll
        Point1.Y = CbWaistPt.Y + WB
        Point2.X = LDart1.X + udtSetting.SeamAll
        Point2.Y = CbWaistPt.Y + WB
        Call AddLineBP(Point1, Point2)
        Point1.X = LDart1.X + udtSetting.SeamAll
        Point1.Y = CbWaistPt.Y + WB
        Point2.X = LDart1.X + udtSetting.SeamAll
        Point2.Y = BSideHem.Y - udtSetting.SeamAll
        Call AddLineBP(Point1, Point2)

        ' Bottom allowance edge only when SeamAll is positive.
        If udtSetting.SeamAll > 0# Then
            Point1.X = LDart1.X + udtSetting.SeamAll
            Point1.Y = BSideHem.Y - udtSetting.SeamAll
            Point2.X = CbWaistPt.X - udtSetting.SeamAll
            Point2.Y = BSideHem.Y - udtSetting.SeamAll
            Call AddLineBP(Point1, Point2)
        End If

        ' The side back piece goes on layer 134 in its own colour.
        gActiveCAD.SetLayer(-1, 134)
        gActiveCAD.SetColor(-1, colYSBack)
        Call DrawWaistline(BSideWaist, RDart1)
        ' Vertical back side seam with its marking, then the split line and hem back to it.
        Call AddLineBP(BSideWaist, BSideHem)
        Call FilledRectangleMarking(BSideHem)
        Point1.X = DartPt1.X
        Point1.Y = CbHem.Y
        Call AddLineBP(RDart1, Point1)
        Call AddLineBP(BSideHem, Point1)

        ' Side back allowance: SeamAll on the split side, WB above the waist, SeamAll past the
        ' side seam.
        Point1.X = RDart1.X - udtSetting.SeamAll
        Point1.Y = BSideHem.Y - udtSetting.SeamAll
        Point2.X = RDart1.X - udtSetting.SeamAll
        Point2.Y = RDart1.Y + WB
        Call AddLineBP(Point1, Point2)
        Point1.X = RDart1.X - udtSetting.SeamAll
        Point1.Y = CbWaistPt.Y + WB
        Point2.X = BSideWaist.X + udtSetting.SeamAll
        Point2.Y = CbWaistPt.Y + WB
        Call AddLineBP(Point1, Point2)
        Point1.X = BSideWaist.X + udtSetting.SeamAll
        Point1.Y = CbWaistPt.Y + WB
        Point2.X = BSideWaist.X + udtSetting.SeamAll
        Point2.Y = BSideHem.Y - udtSetting.SeamAll
        Call AddLineBP(Point1, Point2)

        ' Bottom allowance edge only when SeamAll is positive.
        If udtSetting.SeamAll > 0# Then
            Point1.X = RDart1.X - udtSetting.SeamAll
            Point1.Y = BSideHem.Y - udtSetting.SeamAll
            Point2.X = BSideHem.X + udtSetting.SeamAll
            Point2.Y = BSideHem.Y - udtSetting.SeamAll
            Call AddLineBP(Point1, Point2)
        End If

        ' Each back piece gets its own label on its own layer.
        Point1.X = CbWaistPt.X + 2
        Point1.Y = CbWaistPt.Y - 2
        gsPieceName = "Yoke Back"
        Call DrawText(Point1, 132)

        Point1.X = BSideHip.X - 2
        Point1.Y = CbWaistPt.Y - 2
        gsPieceName = "Yoke Side Back"
        Call DrawText(Point1, 134)

        ' The centre back piece moves by (-12, 5) and the side back by (-7, 4), separating them.
        Point1.X = -12
        Point1.Y = 5
        Call SeparatePieces(132, Point1)

        Point1.X = -7
        Point1.Y = 4
        Call SeparatePieces(134, Point1)

    End Sub

    '****************************************************************************************************************
    '
    ' Name: SkirtYokeFrontSeams
    '
    ' Description: Draws the front skirt and yoke seams and opening
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************
    Friend Sub SkirtYokeFrontSeams(ByRef CfWaistPt As Point2d, ByRef CfHem As Point2d)
        ' The parameters are ByRef and callers pass the shared fields, so the waist raise below
        ' reaches the caller's CfWaistPt.
        Dim ClosureWidth As Double, LargestNotchExt As Double, d As Double, Point1 As Point2d, Point2 As Point2d

        ' Button width under 0.75 gives a closure width of 0.25, otherwise 0.5.
        If udtSetting.ButtonWidth < 0.75 Then ClosureWidth = 0.25
        If udtSetting.ButtonWidth >= 0.75 Then ClosureWidth = 0.5
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)


        ' Waist style 5 raises the centre front waist by 2.5; style 11 raises it by the waistband
        ' width, e.g. 20 becomes 21.25 with a width of 1.25.
        If udtStyle.LWaist = 5 Then CfWaistPt.Y = CfWaistPt.Y + 2.5 Else If udtStyle.LWaist = 11 Then CfWaistPt.Y = CfWaistPt.Y + udtSetting.WaistbandWidth
        ' Replaces the shared FCwd with a twelfth of the eased chest, e.g. (36 + 4) / 4 / 3 =
        ' 3.33; the quarter-circle waists drawn after this call use this value.
        FCwd = (udtMeas.ChestCir + udtSetting.ChestEase) / 4 / 3

        ' For dresses the upper closure is copied into the global LClosure, so later checks of
        ' LClosure in any routine see the dress closure.
        If giGarmentType = 3 Then udtStyle.LClosure = udtStyle.UClosure
        ' Sets LargestNotchExt, how far the closure extension reaches beyond centre front.
        Call GetExtensions(LargestNotchExt, d)

        ' Closures 1, 2, 7 and 13 draw centre front as a CF line and close a rectangle out to
        ' LargestNotchExt along the hem, the outer edge and the waist.
        Select Case udtStyle.LClosure
            Case 1, 2, 7, 13
                'draw closure or placket
                Call DrawCF(CfWaistPt, CfHem)

                Point2.X = LargestNotchExt
                Point2.Y = CfHem.Y
                Call AddLineBP(CfHem, Point2)
                Point1.X = LargestNotchExt
                Point1.Y = CfHem.Y
                Point2.X = LargestNotchExt
                Point2.Y = CfWaistPt.Y
                Call AddLineBP(Point1, Point2)

                Point1.X = LargestNotchExt
                Point1.Y = CfWaistPt.Y
                Call AddLineBP(CfWaistPt, Point1)


            ' Closures 3, 9 and 10 get a plain line from hem to waist.
            Case 3, 9, 10
                Call AddLineBP(CfHem, CfWaistPt)

            Case Else

                ' Any other closure makes centre front a mirror line: the handle of the line just
                ' drawn is fetched and marked with mirror data.
                Call DrawCF(CfHem, CfWaistPt)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetMirrorLineXData(glEHandle0)
                ' With allowances, the CF line is extended SeamAll above the waist and SeamAll
                ' below the hem.
                If udtSetting.SeamAll > 0# Then
                    Point1.X = 0
                    Point1.Y = CfWaistPt.Y + udtSetting.SeamAll
                    Call DrawCF(Point1, CfWaistPt)


                    Point2.X = 0
                    Point2.Y = CfHem.Y - udtSetting.SeamAll
                    Call DrawHemlineSeam(CfHem, Point2)

                End If

        End Select
        ' Restores the front yoke layer and colour so the caller's next entities go to layer 131
        ' whatever the closure branch left set.
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

    End Sub

    '****************************************************************************************************************
    '
    ' Name: SkirtYokeBackSeams
    '
    ' Description: Draws the back skirt and yoke seams and opening
    '
    ' Parameters:
    '
    ' Returns: none
    '
    '****************************************************************************************************************
    Friend Sub SkirtYokeBackSeams(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d)

        ' GetExtensions is given d first and LargestNotchExt second, so LargestNotchExt here takes
        ' its second output.
        Dim LargestNotchExt As Double = 0
        Dim d As Double = 0

        ' Back seam lines go on layer 132.
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        Call GetExtensions(d, LargestNotchExt)

        'draw bottom edge of zip opening and draw cb markings
        Select Case giGarmentType
            ' Dresses follow the back closure code; skirt types 8 and 14 follow the lower closure;
            ' other garment types draw nothing here.
            Case 3
                Select Case udtStyle.BClosure
                    ' Back closure 1 gets a plain centre back line from hem to waist.
                    Case 1
                        Dim P1 As Point2d, P2 As Point2d
                        'if zip - lap , draw a straight line 
                        P1.X = -gdBodyWidth
                        P1.Y = CbHem.Y
                        P2.X = -gdBodyWidth
                        P2.Y = CbWaistPt.Y
                        Call AddLineBP(P1, P2)
                    Case 3
                        Dim P1 As Point2d, P2 As Point2d
                        'if placket  , draw a vertical line from the waist
                        P1.X = -gdBodyWidth
                        P1.Y = CbHem.Y
                        P2.X = -gdBodyWidth
                        P2.Y = CbWaistPt.Y

                        ' Back closure 3 draws centre back as a CF line and closes a rectangle
                        ' LargestNotchExt further out along the waist, the outer edge and the hem.
                        Call DrawCF(CbWaistPt, CbHem)

                        P1.X = -(gdBodyWidth + LargestNotchExt)
                        P1.Y = CbHem.Y
                        P2.X = -(gdBodyWidth + LargestNotchExt)
                        P2.Y = CbWaistPt.Y
                        Call AddLineBP(P1, P2)

                        P2.X = -(gdBodyWidth + LargestNotchExt)
                        P2.Y = CbWaistPt.Y
                        Call AddLineBP(CbWaistPt, P2)

                        P2.X = -(gdBodyWidth + LargestNotchExt)
                        P2.Y = CbHem.Y
                        Call AddLineBP(CbHem, P2)

                    Case Else
                        Dim P1 As Point2d, P2 As Point2d
                        'zip fly - draw a bottom line and draw a vertical line from the waist
                        P1.X = -gdBodyWidth
                        ' Other dress closures draw a centre back line reaching SeamAll past the
                        ' hem and waist, marked as a mirror line through its handle.
                        P1.Y = CbHem.Y - udtSetting.SeamAll
                        P2.X = -gdBodyWidth
                        P2.Y = CbWaistPt.Y + udtSetting.SeamAll
                        Call DrawCB(P1, P2)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        Call SetMirrorLineXData(glEHandle0)

                End Select
            Case 8, 14 'dress skirt, loose blouse, jacket
                Select Case udtStyle.LClosure
                    ' Lower closure 4 draws no centre back line here.
                    Case 4
                    Case Else
                        Dim P1 As Point2d, P2 As Point2d
                        'if zip - lap , draw a straight line 
                        P1.X = -gdBodyWidth
                        ' Every other lower closure gets a centre back line extended SeamAll past
                        ' both ends, marked as a mirror line.
                        P1.Y = CbHem.Y - udtSetting.SeamAll
                        P2.X = -gdBodyWidth
                        P2.Y = CbWaistPt.Y + udtSetting.SeamAll
                        Call DrawCB(P1, P2)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        Call SetMirrorLineXData(glEHandle0)
                End Select
        End Select
        ' Restores the back yoke layer and colour for the caller.
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

    End Sub

    '****************************************************************************************************************
    '
    ' Name: GetSkirtYokeFrontHemline
    '
    ' Description: Calculates the points CfHem and FSideHem for skirt and yoke pattern front
    '
    ' Parameters:
    '
    ' Returns: none
    '
    ' Results variables: CfHem, FSideHem.
    '
    '****************************************************************************************************************

    Friend Sub GetSkirtYokeFrontHemline(ByRef CfWaistPt As Point2d, ByRef CfHem As Point2d, ByRef FSideHem As Point2d)

        ' Centre front sits at X 0.
        CfHem.X = 0
        ' The yoke edge lies LYokeDepth below the waist, less the centre front drop, e.g. 20 - (4
        ' - 1) = 17.
        CfHem.Y = CfWaistPt.Y - (udtSetting.LYokeDepth - udtSetting.CfDrop)
        ' A drop larger than the yoke depth would put the edge above the waist, so centre front is
        ' pinned 0.5 below it, e.g. 20 - (4 - 6) = 22 becomes 19.5.
        If CfHem.Y > CfWaistPt.Y Then CfHem.Y = CfWaistPt.Y - 0.5
        ' The side X comes from the shared FSideHip, so a dimension call must come first.
        FSideHem.X = FSideHip.X
        ' The side point uses the same formula but is not clamped, so after a clamp it can sit
        ' higher than CfHem.
        FSideHem.Y = CfWaistPt.Y - (udtSetting.LYokeDepth - udtSetting.CfDrop)

    End Sub


    '****************************************************************************************************************
    '
    ' Name: GetSkirtYokeBackHemline
    '
    ' Description: Calculates the points CbHem and BSideHem for skirt and yoke pattern back
    '
    ' Parameters: CbWaistPt - point at top of back yoke
    '
    ' Returns: none
    '
    ' Results variables: CbHem, BSideHem.
    '
    '****************************************************************************************************************

    Friend Sub GetSkirtYokeBackHemline(ByRef CbWaistPt As Point2d, ByRef CbHem As Point2d, ByRef BSideHem As Point2d)

        ' Centre back lies on the line X -gdBodyWidth.
        CbHem.X = -gdBodyWidth
        ' Back edge is LYokeDepth below the waist less the centre back drop, pinned 0.5 below the
        ' waist if the drop is larger than the depth.
        CbHem.Y = CbWaistPt.Y - (udtSetting.LYokeDepth - udtSetting.CbDrop)
        If CbHem.Y > CbWaistPt.Y Then CbHem.Y = CbWaistPt.Y - 0.5
        ' Side X comes from the shared BSideHip, and the side point's Y is not clamped.
        BSideHem.X = BSideHip.X
        BSideHem.Y = CbWaistPt.Y - (udtSetting.LYokeDepth - udtSetting.CbDrop)

    End Sub

End Module
