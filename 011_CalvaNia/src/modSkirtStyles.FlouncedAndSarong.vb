Partial Module modSkirtStyles

    ''' <summary>
    ''' Draws the upper front of the tiered skirt, then the back, then the chosen flounce. Every
    ''' step writes shared module fields (P0 to P3, FSideHem and the others), so the order of the
    ''' calls matters.
    ''' </summary>
    Friend Sub FlouncedSkirtFront()
        Dim dTierDepth As Double

        Try
            GetLayer(iLayerNum, colLayerColor, 1)
            'Piece Name: Flounced Skirt Front
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)  'Get Pattern Points and Measurements.

            ' An LWaist of 3 draws a casing and 8 draws elastic darts. Any other value draws darts
            ' by count, and a count of 0 or above 3 draws a plain waist line.
            Select Case udtStyle.LWaist
                Case 3
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case 8
                    'Front Skirt Elastic Darts
                    DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case Else
                    'Draw the skirt darts that will yield the waist measurement in between CF and Front waist.
                    If udtStyle.NumFWaistDarts = 1 Then
                        Call DrawOneFrontSkirtDart()
                    ElseIf udtStyle.NumFWaistDarts = 2 Then
                        Call DrawTwoFrontSkirtDarts()
                    ElseIf udtStyle.NumFWaistDarts = 3 Then
                        Call DrawThreeFrontSkirtDarts()
                    Else  'Just draw a straight line if we pass 3 darts.
                        AddLineBP(CfWaistPt, FSideWaist)
                    End If

            End Select

            ' Layer 1 is selected again here, so the rest of the front lands on layer 1 even if a
            ' waist routine switched layers.
            GetLayer(iLayerNum, colLayerColor, 1)

            'OK, similar to the dress/pant instruction, move the Skirt front upper pattern up to mark the hemline piece at 0" Y and Right 0".
            'Move seam allowance line to zero to mark the hem extension line.
            'Have plenty of area for the flounces to piece.. that's the major seam here.. the Hem lines and piece lines.
            'If we keep this piece close to it's vertical origin .. Center Front (0,Y).. and mark the Waist at the zero X="C center" line
            'Keep this marking around (0,20" o so)...(then the hemline will be at Zero X and Zero Y and it will be easy to calculate the Hem and Side Hem Angles that are
            'necessary in cutting out the Hemline pieces.
            'We need x  to just get us out of the way. X = 0? If the waist and hem are both marked at 0" it crowds too much.
            'Lets say we give ourselves '0' Y for the hem and 5" Y for the waist.

            FSideHem.X = FSideHip.X   'Percent of upper front hem width.
            FSideHem.Y = 0
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0
            dpP1.Y = FSideHem.Y
            ' The hem line sits at Y 0 and both points share X 0, so LegLength is the vertical
            ' distance from the CF waist down to the hem line.
            LegLength = LINELENGTH(dpP0, dpP1)
            ' Only 1, 2 and 3 tiers are handled. For any other count no tier points are set,
            ' FSideHem stays at Y 0, and no CF line or CF extensions are drawn.
            Select Case udtStyle.NumTiers
                Case 1

                    ' The length below the hip is split into NumTiers + 2 equal bands: the tier
                    ' marks use all but the last band, and the last band is left for the flounce.
                    ' For example, a waist at Y 24 with a hip depth of 8 gives (24 - 8) / 3 = 5.33
                    ' for one tier, so P1 ends 5.33 above the hem line.
                    dTierDepth = (LegLength - udtSetting.HipDepth) / 3
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Call Locate(dpP0, dpP1, dTierDepth, P0)
                    Call Locate(dpP0, dpP1, dTierDepth * 2, P1)

                    'Mark the marking points on the left side.
                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)

                    'Draw the CF and Hem line
                    FSideHem.X = FSideHip.X
                    ' FSideHem is moved up to the last tier point, so the side seam and the
                    ' hemline below stop where the upper piece ends rather than at Y 0.
                    FSideHem.Y = P1.Y
                    DrawCF(CfWaistPt, P1)
                    ' Last is read straight after DrawCF so that the mirror-line data goes on the
                    ' CF line just drawn. Drawing anything in between would change which entity is
                    ' tagged.
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                    'Draw two extension lines at CF, one up and one down.
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                    DrawCF(CfWaistPt, dpP0)
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = P1.Y - udtSetting.SeamAll
                    DrawCF(P1, dpP0)

                Case 2

                    dTierDepth = (LegLength - udtSetting.HipDepth) / 4
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Locate(dpP0, dpP1, dTierDepth, P0)
                    Locate(dpP0, dpP1, dTierDepth * 2, P1)
                    Locate(dpP0, dpP1, dTierDepth * 3, P2)

                    'Mark the marking points on the left side.
                    dpP0.X = 0
                    dpP0.Y = FSideHip.Y
                    DrawMarkings(dpP0, FSideHip)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P0.Y
                    DrawMarkings(P0, dpP0)
                    dpP0.X = FSideHip.X
                    dpP0.Y = P1.Y
                    DrawMarkings(P1, dpP0)

                    'Draw the CF and Hem line
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P2.Y
                    DrawCF(CfWaistPt, P2)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                    'Draw two extension lines at CF, one up and one down.
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                    DrawCF(CfWaistPt, dpP0)
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = P2.Y - udtSetting.SeamAll
                    DrawCF(P2, dpP0)

                Case 3

                    dTierDepth = (LegLength - udtSetting.HipDepth) / 5
                    dpP0.X = 0
                    dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
                    dpP1.X = 0
                    dpP1.Y = FSideHem.Y
                    Locate(dpP0, dpP1, dTierDepth, P0)
                    Locate(dpP0, dpP1, dTierDepth * 2, P1)
                    Locate(dpP0, dpP1, dTierDepth * 3, P2)
                    Locate(dpP0, dpP1, dTierDepth * 4, P3)

                    'Mark the marking points on the left side.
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

                    'Draw the CF and Hem line
                    FSideHem.X = FSideHip.X
                    FSideHem.Y = P3.Y
                    DrawCF(CfWaistPt, P3)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                    'Draw two extension lines at CF, one up and one down.
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                    DrawCF(CfWaistPt, dpP0)
                    dpP0.X = CfWaistPt.X
                    dpP0.Y = P3.Y - udtSetting.SeamAll
                    DrawCF(P3, dpP0)

            End Select  'End # of Tiers Select

            ' WaistFit 2 gives one straight side line from waist to hem. Every other value curves
            ' from the waist to the hip and then runs straight down.
            Select Case udtStyle.WaistFit
                Case 2  'Average
                    AddLineBP(FSideWaist, FSideHem)   'Add the side hem line.
                Case Else
                    'Mark the side waist point for the elastic skirt.
                    dpP1.X = FSideHip.X
                    ' The arc's middle point sits 0.25 above the hip corner, which keeps the
                    ' waist-to-hip curve close to the side line.
                    dpP1.Y = FSideHip.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHip)
                    AddLineBP(FSideHip, FSideHem)
            End Select

            FilledRectangleMarking(FSideHip)

            'Add the hemline.
            dpP1.X = 0
            dpP1.Y = FSideHem.Y
            AddLineBP(FSideHem, dpP1)
            ' The hemline runs from the side to X 0, so this equals the absolute value of
            ' FSideHip.X.
            gdFHemline = LINELENGTH(FSideHem, dpP1)

            ' With no seam allowance, the seam pass is skipped.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            'Add the piece name at the desired location.
            dpP0.X = -6
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            'Now draw the style text for this piece.
            Call DrawStyleText(dpP0, 108)

            ' The back is drawn before the flounces, and the flounce routines run only after both
            ' upper pieces exist. FlouncedSkirtBack has no Try of its own, so its errors land in
            ' this Catch and are reported under this method's name.
            FlouncedSkirtBack()

            'Add 1/2 inch to the skirt flounce depth to account for the 1/2 inch waist seam allowance.
            'This allows a constant depth of 4" above the hemline for the front and back flounce to match up at the side seams.
            dTierDepth = dTierDepth + 0.5

            Select Case udtStyleText.SkirtFlounce
                Case "Flounce"
                    CircularRuffles(dTierDepth)
                Case "Gathered"
                    StraightRuffles(dTierDepth)
                Case "Pleated"
                    KnifePleatedHem(dTierDepth)
                Case "Handkerchief"
                    HandkerchiefFlounce(dTierDepth)
                Case "Petal"
                    ' The back width is measured from the CB line at X = -gdBodyWidth. For
                    ' example, with a body width of 20 and the back side hip at X -11, the back
                    ' width is 20 - 11 = 9.
                    PetalHemline(dTierDepth, Math.Abs(FSideHip.X), gdBodyWidth - Math.Abs(BSideHip.X))
            End Select

        Catch ex As Exception
            Dim sMod As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the back at CB X = -gdBodyWidth, to the left of the front, using the same tier split
    ''' as the front, then moves it clear of the bodice pieces.
    ''' </summary>
    Friend Sub FlouncedSkirtBack()
        Dim dTierDepth As Double

        GetLayer(iLayerNum, colLayerColor, 2)
        'Piece Name: Flounced Skirt Back
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, BSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)  'Get Pattern Points and Measurements.

        Select Case udtStyle.LWaist
            Case 3
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case 8
                DrawElasticBackSkirtDarts(BSideWaist)
            Case Else
                'Draw the skirt darts that will yield the waist measurement in between CB and Back waist.
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        Call DrawOneBackSkirtDart()
                    Case 2
                        Call DrawTwoBackSkirtDarts()
                    Case 3
                        Call DrawThreeBackSkirtDarts()
                    Case Else
                        'Just draw a straight line if we pass 3 darts.
                        AddLineBP(CbWaistPt, BSideWaist)
                End Select
        End Select

        'OK, similar to the dress/pant instruction, move the Skirt Back upper pattern up to mark the hemline piece at 0" Y and Right 0".
        'Have plenty of area for the flounces to piece.. that's the major seam here.. the Hem lines and piece lines.
        'If we keep this piece close to it's vertical origin .. Center Front (0,Y).. and mark the Waist at the zero X="C center" line
        'Keep this marking around (0,20" o so)...(then the hemline will be at Zero X and Zero Y and it will be easy to calculate the Hem and Side Hem Angles that are
        'necessary in cutting out the Hemline pieces.
        'We need x  to just get us out of the way. X = 0? If the waist and hem are both marked at 0" it crowds too much.
        'Lets say we give ourselves '0' Y for the hem and 5" Y for the waist.

        BSideHem.X = BSideHip.X
        BSideHem.Y = 0
        ' The back's CB sits at -gdBodyWidth, so LegLength is measured along that line, with the
        ' hem line still at Y 0.
        dpP0.X = -gdBodyWidth
        dpP0.Y = CbWaistPt.Y
        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        LegLength = LINELENGTH(dpP0, dpP1)
        Select Case udtStyle.NumTiers
            Case 1
                dTierDepth = (LegLength - udtSetting.HipDepth) / 3
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, dTierDepth, P0)
                Call Locate(dpP0, dpP1, dTierDepth * 2, P1)

                'Mark the marking points on the left side.
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)

                'Draw the CB and Hem line
                dpP0.X = -gdBodyWidth
                dpP0.Y = P1.Y
                AddLineBP(dpP0, P1)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P1.Y

                ' For garment types 3 and 16 BClosure decides, and for all others LClosure does.
                ' With BClosure 1 or LClosure 4 the CB is a plain edge with no mirror data;
                ' otherwise it is a CB line tagged as a mirror line.
                Select Case giGarmentType
                    Case 3, 16
                        If udtStyle.BClosure = 1 Then
                            AddLineBP(CbWaistPt, P1)
                        Else
                            DrawCB(CbWaistPt, P1)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If

                    Case Else
                        If udtStyle.LClosure = 4 Then
                            AddLineBP(CbWaistPt, P1)
                        Else
                            DrawCB(CbWaistPt, P1)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If
                End Select  'EndGarmentTypeSelect

            Case 2
                dTierDepth = (LegLength - udtSetting.HipDepth) / 4
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, dTierDepth, P0)
                Call Locate(dpP0, dpP1, dTierDepth * 2, P1)
                Call Locate(dpP0, dpP1, dTierDepth * 3, P2)

                'Mark the marking points on the left side.
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y
                DrawMarkings(dpP0, BSideHip)
                dpP0.X = BSideHip.X
                dpP0.Y = P0.Y
                DrawMarkings(P0, dpP0)
                dpP0.X = BSideHip.X
                dpP0.Y = P1.Y
                DrawMarkings(P1, dpP0)

                'Draw the CB and Hem line
                dpP0.X = -gdBodyWidth
                dpP0.Y = P2.Y
                AddLineBP(dpP0, P2)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P2.Y
                Select Case giGarmentType
                    Case 3, 16
                        If udtStyle.BClosure = 1 Then
                            AddLineBP(CbWaistPt, P2)
                        Else
                            DrawCB(CbWaistPt, P2)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If

                    Case Else
                        If udtStyle.LClosure = 4 Then
                            AddLineBP(CbWaistPt, P2)
                        Else
                            DrawCB(CbWaistPt, P2)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If
                End Select  'EndGarmentTypeSelect

            Case 3
                dTierDepth = (LegLength - udtSetting.HipDepth) / 5
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbWaistPt.Y - udtSetting.HipDepth
                dpP1.X = -gdBodyWidth
                dpP1.Y = BSideHem.Y
                Call Locate(dpP0, dpP1, dTierDepth, P0)
                Call Locate(dpP0, dpP1, dTierDepth * 2, P1)
                Call Locate(dpP0, dpP1, dTierDepth * 3, P2)
                Call Locate(dpP0, dpP1, dTierDepth * 4, P3)

                'Mark the marking points on the left side.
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

                'Draw the CB and Hem line
                dpP0.X = -gdBodyWidth
                dpP0.Y = P3.Y
                AddLineBP(dpP0, P3)
                BSideHem.X = BSideHip.X
                BSideHem.Y = P3.Y
                Select Case giGarmentType
                    Case 3, 16
                        If udtStyle.BClosure = 1 Then
                            AddLineBP(CbWaistPt, P3)
                        Else
                            DrawCB(CbWaistPt, P3)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If

                    Case Else
                        If udtStyle.LClosure = 4 Then
                            AddLineBP(CbWaistPt, P3)
                        Else
                            DrawCB(CbWaistPt, P3)
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                        End If
                End Select  'EndGarmentTypeSelect

        End Select  'End # of Tiers Select

        Select Case udtStyle.WaistFit
            Case 2  'Average
                AddLineBP(BSideWaist, BSideHem)   'Add the side hem line.
            Case Else
                'Mark the side waist point for the elastic skirt.
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, dpP1, BSideHip)
                AddLineBP(BSideHip, BSideHem)

        End Select

        FilledRectangleMarking(BSideHip)
        'Add the hemline.
        dpP1.X = -gdBodyWidth
        dpP1.Y = BSideHem.Y
        AddLineBP(BSideHem, dpP1)
        ' Only the back hemline length adds gdBHemlineExt; the front length at gdFHemline has no
        ' extension.
        gdBHemline = LINELENGTH(BSideHem, dpP1) + gdBHemlineExt

        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        'Now draw the style text for this piece.
        Call DrawText(dpP0, 112)

        ' Separation comes after the seams and the text so that they move along with piece 112.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(112, dpP0)   'One Back Skirt Piece coming up. Right next to the left Bodice Piece.

    End Sub

    ''' <summary>
    ''' Builds the wrap skirt. The right front is a half front with a rectangular extension, the
    ''' left front gets a tie tab, and the back is a single piece on the CB mirror line.
    ''' </summary>
    Friend Sub SarongSkirtFront()
        'This is a mere one-layer piece created by taking two 1/2 body skirt fronts and overlapping them, then adding
        'a tab over the left and right sides to bind two tie strings to tie into a knot on the left side.

        Try

            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)  'Get Pattern Points and Measurements.
            DrawOneFrontSkirtDart()
            ' The extension stops 2 short of the front waist. For example, an FWaist of 8 gives a
            ' rectangle 6 wide at the waist.
            FExtension = (FWaist - 2)

            'Now that we have the right front piece, (upper right corner at origin (0,0), waist, center eastward, hip curve corner below)
            'we can begin to create the rectangular portion of the right front that extends out by maybe two inches to make up for the
            'overlap of the right half of the left front skirt on the left side of the piece.  Remember that this type of simple skirt DOES
            'have active bias issues that affect poor fitting on the hip side.

            'Add FCwd to FExtension along the X axis to give us the rectangle that matches the left front skirt...
            'create a rectangle that starts from waist corner of actual piece and the intersection with the Y at the hemline with X = FCwd

            gdFWaistLength = FWaist
            gdBWaistLength = BWaist

            'Add a line to mark the side seam tie point.
            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0
            ' The tie mark and the extension edge end at Y 5, not at Y 0. The diagonal drawn below
            ' joins the side hem corner at Y 0 to the extension at Y 5.
            dpP1.Y = 5
            DrawCF(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            ' The tie mark is flagged do-not-copy, unlike the CF lines of the flounced skirt,
            ' which carry mirror data.
            SetDoNotCopyXData(glEHandle0)

            dpP0.X = 0
            dpP0.Y = CfWaistPt.Y
            dpP1.X = FExtension
            dpP1.Y = CfWaistPt.Y
            AddLineBP(dpP0, dpP1) 'Add the CF waist to the adjustment rectangle.
            dpP0.X = FExtension
            dpP0.Y = 5
            dpP1.X = FExtension
            dpP1.Y = CfWaistPt.Y
            AddLineBP(dpP0, dpP1) 'Add the adjustment line extension.

            'Now, add a line from the waist dart to the hip corner.
            'We need to connect the extension point to the lower waist corner.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)  'Add the side waist point.
            CircleMarking(FSideWaist)

            'This is the wrong hip corner piece.. all we want to add is a line from the left hip corner to the right hip corner upper horizontal line.
            dpP1.X = FSideHip.X
            dpP1.Y = 0
            AddLineBP(FSideHip, dpP1)
            FilledRectangleMarking(FSideHip)

            dpP0.X = FSideHip.X
            dpP0.Y = 0
            dpP1.X = FExtension
            dpP1.Y = 5
            ' This diagonal closes the right front from the side hem corner up to the bottom of
            ' the extension edge.
            AddLineBP(dpP0, dpP1)

            'Add the piece name at the desired location.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Right Front"
            'Now draw the style text for this piece.
            Call DrawStyleText(dpP0, 108)

            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

            'Lets alter the view to match the rest of the bodice. Flip the piece vertical.
            FlipSelectedVertical(108)

            ' The left front and the back are drawn only from here, so any errors they raise are
            ' caught and reported under this method's name.
            SarongLeftSkirtFront()
            SarongSkirtBack()

        Catch ex As Exception
            Dim sMod As String = Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sMod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the left front on layer 7 and its tie end on layer 8, then moves both to the right of
    ''' the right front.
    ''' </summary>
    Friend Sub SarongLeftSkirtFront()
        'Add the left skirt front to the appropriate layer.
        GetLayer(iLayerNum, colLayerColor, 7)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)  'Get Pattern Points and Measurements.
        DrawOneFrontSkirtDart()

        FExtension = (FWaist - 2)
        'Now that we have the right front piece, (upper right corner at origin (0,0), waist, center eastward, hip curve corner below)
        'we can begin to create the rectangular portion of the right front that extends out by maybe two inches to make up for the
        'overlap of the right half of the left front skirt on the left side of the piece.  Remember that this type of simple skirt DOES
        'have active bias issues that affect poor fitting on the hip side.

        'Add FCwd to FExtension along the X axis to give us the rectangle that matches the left front skirt...
        'create a rectangle that starts from waist corner of actual piece and the intersection with the Y at the hemline with X = FCwd

        gdFWaistLength = FWaist
        gdBWaistLength = BWaist

        'Add a line to mark the side seam tie point.
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 0
        dpP1.Y = 5
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 10
        dpP1.Y = CfWaistPt.Y
        ' P0 lies 10 from the CF waist at 20° off the waist line. P2 lies 6 from P0 at 30°, and P1
        ' lies 6 from the lowered extension corner. The arcs through these points shape the tie
        ' tab.
        LinePt(dpP0, dpP1, 10, DEG2RAD(20), P0)
        dpP1.X = 0.25
        dpP1.Y = CfWaistPt.Y
        AddArcBP(dpP0, dpP1, P0)  'Add the hip to waist seam

        dpP0.X = P0.X + 6
        dpP0.Y = P0.Y
        LinePt(P0, dpP0, 6, DEG2RAD(30), P2)
        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P2)

        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        dpP1.X = FExtension + 6
        dpP1.Y = CfWaistPt.Y - 3
        LinePt(dpP0, dpP1, 6, gd45Angle, P1)
        dpP1.X = FExtension + 0.1
        dpP1.Y = CfWaistPt.Y - 2.75
        AddArcBP(dpP0, dpP1, P1)
        dpP1.X = P1.X + 0.25
        dpP1.Y = P1.Y + 0.1
        AddArcBP(P1, dpP1, P2)

        dpP0.X = FExtension
        dpP0.Y = 5
        dpP1.X = FExtension
        dpP1.Y = CfWaistPt.Y - 3
        AddLineBP(dpP0, dpP1)

        'Now, add a line from the waist dart to the hip corner.
        'We need to connect the extension point to the lower waist corner.
        dpP1.X = FSideHip.X
        dpP1.Y = FSideHip.Y + 0.25
        AddArcBP(FSideWaist, dpP1, FSideHip)  'Add the side waist point.
        dpP1.X = FSideHip.X
        dpP1.Y = 0
        AddLineBP(FSideHip, dpP1)
        FilledRectangleMarking(FSideHip)

        dpP0.X = FSideHip.X
        dpP0.Y = 0
        dpP1.X = FExtension
        dpP1.Y = 5
        AddLineBP(dpP0, dpP1)

        'Add a layer for the sash.
        GetLayer(iLayerNum, colLayerColor, 8)
        ' The same P0, P2 and P1 are recomputed on layer 8 so that the tie end, piece 113, gets
        ' its own copy of the tab outline.
        dpP0.X = 0
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 10
        dpP1.Y = CfWaistPt.Y
        LinePt(dpP0, dpP1, 10, DEG2RAD(20), P0)
        dpP1.X = 0.25
        dpP1.Y = CfWaistPt.Y
        ' P3 and P4 are found 6 and 5.75 along the waist arc, so the arc from P3 through P4 to P0
        ' keeps to the curve of the left front's hip-to-waist edge.
        LocatePtArc(P0, dpP1, dpP0, 6, P3)
        LocatePtArc(P0, dpP1, dpP0, 5.75, P4)
        AddArcBP(P3, P4, P0)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)
        CircleMarking(P3)

        dpP0.X = P0.X + 6
        dpP0.Y = P0.Y
        LinePt(P0, dpP0, 6, DEG2RAD(30), P2)
        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y + 0.25
        AddArcBP(P0, dpP1, P2)

        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        dpP1.X = FExtension + 6
        dpP1.Y = CfWaistPt.Y - 3
        LinePt(dpP0, dpP1, 6, gd45Angle, P1)
        dpP1.X = FExtension + 0.1
        dpP1.Y = CfWaistPt.Y - 2.75
        AddArcBP(dpP0, dpP1, P1)
        dpP1.X = P1.X + 0.25
        dpP1.Y = P1.Y + 0.1
        AddArcBP(P1, dpP1, P2)

        dpP0.X = FExtension
        dpP0.Y = CfWaistPt.Y - 3
        AddLineBP(P3, dpP0)

        dpP0.X = P0.X
        dpP0.Y = P0.Y - 0.5
        dpP1.X = P0.X
        dpP1.Y = P0.Y - 2
        DrawGrainline(dpP0, dpP1)

        'Add the piece name at the desired location.
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 6
        gsPieceName = "Left Front"
        'Now draw the style text for this piece.
        Call DrawText(dpP0, 109)

        dpP0.X = P3.X + 1
        dpP0.Y = P3.Y - 1
        gsPieceName = "Right Tie End"
        'Now draw the style text for this piece.
        Call DrawText(dpP0, 113)

        If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(113, colLSBack, True)

        'Now, move the left skirt front to an offset from it's piece number location.
        dpP0.X = (Math.Abs(FSideHip.X) + 12)   '(x,y) offset so that you have full view of the Front Skirt for Tiered patterns.
        dpP0.Y = 0
        SeparatePieces(109, dpP0)

        dpP0.X = (Math.Abs(FSideHip.X) + 16)    '(x,y) offset so that you have full view of the Front Skirt for Tiered patterns.
        dpP0.Y = -5
        SeparatePieces(113, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the back on layer 2 with one dart, a CB mirror line and a straight hem at Y 0, then
    ''' moves it beside the bodice pieces.
    ''' </summary>
    Friend Sub SarongSkirtBack()
        GetLayer(iLayerNum, colLayerColor, 2)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)  'Get Pattern Points and Measurements.
        DrawOneBackSkirtDart()

        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
        dpP1.X = CbWaistPt.X
        ' The CB runs from one seam allowance above the waist to one below the hem line, so it
        ' carries its own extensions. With SeamAll at 0 it spans exactly from the waist to Y 0.
        dpP1.Y = -udtSetting.SeamAll
        DrawCB(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        AddArcBP(BSideWaist, dpP1, BSideHip)  'Add the side waist point.
        dpP1.X = BSideHip.X
        dpP1.Y = 0
        AddLineBP(BSideHip, dpP1)
        FilledRectangleMarking(BSideHip)
        dpP0.X = BSideHip.X
        dpP0.Y = 0
        dpP1.X = CbWaistPt.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Add the piece name at the desired location.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        'Now draw the style text for this piece.
        Call DrawText(dpP0, 112)

        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

        'Lastly, lets separate the pieces to the right of the bodice pieces.
        'Get the offset amount for the current style.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(112, dpP0)   'One Bodice Piece coming up. Right next to the right Bodice Piece.

    End Sub

End Module
