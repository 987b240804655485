' Drafts a boyfriend-slacks pant pattern with no side seam, front and back, in the active CAD
' drawing, and supplies the knee-line, hip-dart and crotch-tuck helpers that pant styles share.
' The front procedure reads the pant points, sets the hem ends (Ss, Inseam) and the knee points,
' then draws the waist detail, knee line, crotch curve, side/inseam lines and hem. It ends by
' calling the back procedure, which repeats those steps on layer 112, adds a combined label and
' grainline, shifts the back against the front, and moves everything onto layer 108. The
' procedures pass data through shared module variables (dpP0, dpP1, Ss, Inseam, SsAtKnee,
' InseamAtKnee, LegLength and the gd* lengths), so call order matters. Many helpers overwrite dpP0
' and dpP1, so those two only hold a value until the next helper call.
Option Strict Off
Option Explicit On

Partial Module modSlackStyles
    
    ''' <summary>
    ''' Draws the front on layer 108, then hands over to the back procedure, so one call produces
    ''' both pieces. Any exception in either piece, including those from the back, is caught by this
    ''' Try.
    ''' </summary>
    Friend Sub NoSideseamBoyfriendSlacksFront()
        Try
            'This procedure will complete the pants sketch for a Front Boyfriend Slacks
            'No Sideseam Style
            gActiveCAD.SetLayer(-1, 108)
            ' The layer and colour are set before any geometry is added so new front entities land
            ' on 108. AddSeams later receives the same layer and colour pair.
            gActiveCAD.SetColor(-1, colLFront)

            ' Fills both the front and back points at once. The back procedure repeats the call
            ' instead of reusing these values.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            ' Receives Ss and Inseam, the hem ends that the knee-line, side/inseam and hemline
            ' calls below read.
            BoyfriendFrontPantLength(Ss, Inseam, FSideHip, FHem, FCrotchExt, FCrotchPt) 'page 36

            'Calculate the Side seam and Inseam length at the knee
            Call GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            ' LWaist picks the waist treatment. Codes 3 and 12 draw a casing, 7 and 9 a plain
            ' waist, and 8 elastic darts. Any other code falls through to the dart count.
            With udtStyle
                'Draw the waist detail as specified by the book

                Select Case .LWaist
                    Case 3, 12
                        DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip) 'page 36
                    Case 7, 9
                        ' For a seated figure with a centre-front drop, the waist is drawn as two
                        ' arcs meeting at the waist midpoint. With the side at X = -9 and the
                        ' centre at X = 0, the middle is X = -4.5, and the arcs bend through X =
                        ' -8.75 and X = -0.25.
                        If udtMeas.SeatedFigure And udtSetting.CfDrop > 0 Then
                            LocateMid(CfWaistPt, FSideWaist, dpP0)
                            dpP1.X = FSideWaist.X + 0.25
                            dpP1.Y = FSideWaist.Y
                            AddArcBP(FSideWaist, dpP1, dpP0)
                            ' The waist length is the sum of both arc lengths. This procedure sets
                            ' gdFWaistLength only here and in the zero-dart case.
                            gdFWaistLength = LENGTHOFARC(FSideWaist, dpP1, dpP0)
                            dpP1.X = CfWaistPt.X - 0.25
                            dpP1.Y = CfWaistPt.Y
                            AddArcBP(CfWaistPt, dpP1, dpP0)
                            gdFWaistLength = gdFWaistLength + LENGTHOFARC(CfWaistPt, dpP1, dpP0)
                        Else
                            'Draw the straight waistline
                            AddLineBP(CfWaistPt, FSideWaist)
                            'Find the length of waistline, needed for facings and yokes.
                            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                        End If
                    Case 8
                        ' The elastic darts take only the side waist and the dart point variables.
                        ' The dart outputs are shared and written by the called routine.
                        DrawElasticFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                    Case Else
                        'gives number of darts to Draw of front
                        Select Case .NumFWaistDarts
                            ' With no darts, the waist is a single straight line, and its length
                            ' is recorded for facings and yokes.
                            Case 0
                                AddLineBP(CfWaistPt, FSideWaist)
                                'Find the length of waistline, needed for facings and yokes.
                                gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                            Case 1
                                DrawOneFrontPantDart(FSideWaist, RDart1, LDart1, DartPt1)
                            Case 2
                                DrawTwoFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                            Case 3
                                DrawThreeFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3)
                        End Select
                End Select
            End With

            ' The knee line is drawn only when the finished length reaches past the knee. With
            ' KneeDepth 23 and crotch depth 10, a finished length of 14 draws it (14 > 13), but 12
            ' skips it and leaves gdFKneeWidth unchanged.
            If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                ' The width is measured between the shared dpP0 and dpP1 straight after
                ' DrawKneeline, with no call in between that could overwrite them.
                gdFKneeWidth = LINELENGTH(dpP0, dpP1)
            End If

            'Draw the crotch curve of front
            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            'calculate the leg length
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            ''Draw the hip line
            AddLineBP(CfWaistPt, FMidHip)
            ' Front crotch length is the straight centre-front line from waist to mid-hip plus the
            ' crotch arc held in LegLength. For example, 7 + 3.5 = 10.5.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            'Call subroutine to add textline to side of front
            DrawBoyfriendPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)

            'Draw the hemline of the front
            DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt) 'page 38
            'Add Seams
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            'Draw the back pattern
            NoSideseamBoyfriendSlacksBack()

        Catch ex As Exception
            ' The reported name is taken by reflection, so the error names this procedure.
            Dim errorMessage As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(errorMessage, ex)
        End Try
    End Sub
    
    ''' <summary>
    ''' Draws the back on layer 112 and then merges it with the front. It has no Try of its own, so
    ''' its exceptions go to the caller.
    ''' </summary>
    Friend Sub NoSideseamBoyfriendSlacksBack()
        'This procedure will complete the pants sketch for a Back Boyfriend Slacks
        'No Sideseam style 

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        ' Overwrites Ss and Inseam with the back hem ends. The front values are not needed after
        ' the front is drawn.
        BoyfriendBackPantLength(Ss, Inseam, BSideHip, BHem, BSideWaist) 'page 36

        'Calculate the side seam and inseam at the knee
        Call GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        With udtStyle
            ' Back waist codes differ from the front's: here 4 is a straight waist, while 7 and 9
            ' fall through to the dart count.
            Select Case .LWaist
                Case 3, 12 'Draw the back casing
                    DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip) 'page 36
                Case 4 'Straight Waist
                    AddLineBP(CbWaistPt, BSideWaist)
                    gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
                Case 8
                    ' The wild-cut variants also receive CbWaistPt. The plain variants take at
                    ' most the side waist.
                    If .WildCut Then
                        DrawWildCutElasticPantBackDarts(BSideWaist, CbWaistPt)
                    Else
                        DrawElasticPantBackDarts(BSideWaist)
                    End If
                Case Else
                    ' Only dart counts 1 to 3 are handled in this Select.
                    Select Case .NumBWaistDarts

                        Case 1
                            If .WildCut Then
                                DrawWildCutOneBackPantDart(BSideWaist, CbWaistPt)
                            Else
                                DrawOneBackPantDart()
                            End If
                        Case 2
                            If .WildCut Then
                                DrawWildCutTwoBackPantDarts(BSideWaist, CbWaistPt)
                            Else
                                DrawTwoBackPantDarts()
                            End If
                        Case 3
                            If .WildCut Then
                                DrawWildCutThreeBackPantDarts(BSideWaist, CbWaistPt)
                            Else
                                DrawThreeBackPantDarts(BSideWaist)
                            End If
                    End Select
            End Select
        End With

        ' Same knee test as the front, with gdBKneeWidth again read from dpP0 and dpP1 left by
        ' DrawKneeline.
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            DrawKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(dpP0, dpP1)
        End If

        'Draw the crotch curve of back
        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        'calculate the leg length
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        ''Draw the hip line
        AddLineBP(BMidHip, CbWaistPt)
        ' Back crotch length is the centre-back line from waist to mid-hip plus the back crotch
        ' arc.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        'Call subroutine to add textline to side of back
        DrawBoyfriendPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam) 'page 38
        'Draw the hemline of back
        DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist) 'page 38

        'Draw grainline for front and back
        dpP0.X = FSideHip.X 'the center of the pants at the hip
        dpP0.Y = FSideHip.Y
        dpP1.X = FSideHip.X
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)

        'Add Seams
        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

        'Create Combined Label
        dpP0.X = -(gdBodyWidth - 6)
        dpP0.Y = CbWaistPt.Y - 4

        ' DrawText is given only a point and a layer, so the label text travels through
        ' gsPieceName.
        gsPieceName = "Front and Back"
        DrawText(dpP0, 112)

        'Duplicate and Move with no sideseams
        LegLength = Math.Abs(BSideHip.X) - Math.Abs(FSideHip.X)
        ' LegLength is reused here as the horizontal shift: the back side-hip distance from X = 0
        ' minus the front one. With BSideHip.X = -12 and FSideHip.X = -10, the shift is (2, 0).
        dpP0.X = LegLength
        dpP0.Y = 0

        SeparatePieces(112, dpP0)

        'after duplicating a pattern and mirroring the duplicate back to the original layer, all the duplicated line get put onto the layer that mirrored to.
        'need to set them back onto the duplicated layer
        bReturnVal = gActiveCAD.First(EHandle)
        ' Walks every entity through First/Next on EHandle. Entities already on 108 are set back
        ' to 108 and given the front colour.
        Do While bReturnVal
            lLayer = gActiveCAD.GetLayer(EHandle)
            If lLayer = 108 Then
                gActiveCAD.SetLayer(EHandle, 108)
                gActiveCAD.SetColor(EHandle, colLFront)
            End If
            bReturnVal = gActiveCAD.Next(EHandle)
        Loop

        'need to set them back onto the duplicated layer
        bReturnVal = gActiveCAD.First(EHandle)
        ' The second pass moves every entity still on 112 to 108 in the front colour. After both
        ' passes, front and back share layer 108.
        Do While bReturnVal
            lLayer = gActiveCAD.GetLayer(EHandle)
            If lLayer = 112 Then
                gActiveCAD.SetLayer(EHandle, 108)
                gActiveCAD.SetColor(EHandle, colLFront)
            End If
            bReturnVal = gActiveCAD.Next(EHandle)
        Loop
    End Sub
    
    ''' <summary>
    ''' Computes the front knee ends, which are returned in SsAtKnee and InseamAtKnee. The branch is
    ''' chosen by PantLegStyle, then by the style text. Ss and Inseam are read only. Some branches
    ''' also overwrite the shared dpP0 and dpP1.
    ''' </summary>
    Friend Sub GetFrontKneeLine(ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d, ByVal FCrotchPt As Point2d, ByVal FGrain As Double, ByVal FHem As Double, ByVal Ss As Point2d, ByVal Inseam As Point2d, ByRef SsAtKnee As Point2d, ByRef InseamAtKnee As Point2d)
        'On these styles the side seam and inseam bend at the knee
        Dim CrotchKneeDepth As Double
        CrotchKneeDepth = udtSetting.KneeDepth
        With udtStyle
            Select Case .PantLegStyle
                ' Boyfriend-type styles place the side-seam knee point KneeDepth along the line
                ' from the side waist to the hem. The inseam knee point keeps the hem inseam X at
                ' the same height, so the inseam runs vertical below the crotch.
                Case 2 '2 Straight Legs
                    Select Case udtStyleText.LStyle
                        Case "Boyfriend", "No Ss Boyfriend", "Churidaar Pants"
                            Locate(FSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            'We adjust for a straight slacks style due to the hip not fitting
                            CrotchKneeDepth = udtSetting.KneeDepth - (udtSetting.HipDepth + 1)
                            dpP1.X = FSideHip.X
                            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                            Locate(dpP1, Ss, CrotchKneeDepth, SsAtKnee)
                            ' dpP0 at X = 0 only supplies a second point for a horizontal line
                            ' through the knee. The inseam knee point is where that line meets the
                            ' crotch-to-hem inseam line.
                            dpP0.X = 0
                            dpP0.Y = SsAtKnee.Y
                            FindInt(SsAtKnee, dpP0, FCrotchPt, Inseam, InseamAtKnee)
                    End Select

                Case 4 'Straight Legs
                    Select Case udtStyleText.LStyle
                        Case "Culottes"
                            ' The culottes knee is centred on the grain and is FHem + 2 * KneeCir
                            ' wide. With FSideHip.X = -10, FGrain 5, FHem 8 and KneeCir 0.5, the
                            ' points are X = -9.5 and X = -0.5. SsDrop raises both.
                            SsAtKnee.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                            SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            InseamAtKnee.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            ' Locate supplies only the height. X is then forced to the side-hip X,
                            ' keeping the side seam vertical.
                            Locate(FSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            SsAtKnee.X = FSideHip.X
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                    End Select

                Case Else
                    Select Case udtStyleText.LStyle
                        Case "Boyfriend", "No Ss Boyfriend", "Churidaar Pants"

                            Locate(FSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            SsAtKnee.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                            SsAtKnee.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            InseamAtKnee.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                            InseamAtKnee.Y = SsAtKnee.Y
                    End Select
            End Select

            ' For leg style 1, both front knee points move by PantHemMove toward negative X. The
            ' back moves the same amount the other way.
            If .PantLegStyle = 1 Then
                'Need to adjust for a pant style that streaches back
                SsAtKnee.X = SsAtKnee.X - udtSetting.PantHemMove
                InseamAtKnee.X = InseamAtKnee.X - udtSetting.PantHemMove
            End If
        End With
    End Sub
    
    ''' <summary>
    ''' Mirror of the front knee calculation. The grain and hem terms carry opposite signs, so the
    ''' knee is centred on the back grain.
    ''' </summary>
    Friend Sub GetBackKneeLine(ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d, ByVal BCrotchPt As Point2d, ByVal BGrain As Double, ByVal BHem As Double, ByVal Ss As Point2d, ByVal Inseam As Point2d, ByRef SsAtKnee As Point2d, ByRef InseamAtKnee As Point2d)
        'On these styles the side seam and inseam bend at the knee
        'set depth
        Dim CrotchKneeDepth As Double
        CrotchKneeDepth = udtSetting.KneeDepth
        With udtStyle

            Select Case .PantLegStyle
                Case 2 '2 Straight Legs
                    Select Case udtStyleText.LStyle
                        Case "Boyfriend", "No Ss Boyfriend", "Churidaar Pants"
                            Locate(BSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            'We adjust for a straight slacks style due to the hip not fitting
                            CrotchKneeDepth = udtSetting.KneeDepth - (udtSetting.HipDepth + 1)
                            dpP1.X = BSideHip.X
                            dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                            Locate(dpP1, Ss, CrotchKneeDepth, SsAtKnee)
                            dpP0.X = 0
                            dpP0.Y = SsAtKnee.Y
                            FindInt(SsAtKnee, dpP0, BCrotchPt, Inseam, InseamAtKnee)
                    End Select
                Case 4 'Cullottes
                    Select Case udtStyleText.LStyle
                        Case "Culottes"
                            ' With BSideHip.X = 12, BGrain 5, BHem 8 and KneeCir 0.5, the side
                            ' point is X = 11.5 and the inseam point is X = 2.5. The width is
                            ' again FHem + 2 * KneeCir = 9.
                            SsAtKnee.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                            SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            InseamAtKnee.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            Locate(BSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            SsAtKnee.X = BSideHip.X
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                    End Select
                Case Else
                    Select Case udtStyleText.LStyle
                        Case "Boyfriend", "No Ss Boyfriend", "Churidaar Pants"
                            Locate(BSideWaist, Ss, CrotchKneeDepth, SsAtKnee)
                            InseamAtKnee.X = Inseam.X
                            InseamAtKnee.Y = SsAtKnee.Y
                        Case Else
                            SsAtKnee.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
                            SsAtKnee.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            InseamAtKnee.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
                            InseamAtKnee.Y = SsAtKnee.Y
                    End Select
            End Select


            ' Adds PantHemMove, the opposite of the front, so both pieces shift in step for this
            ' leg style.
            If .PantLegStyle = 1 Then
                'Need to adjust for a pant style that streaches back
                SsAtKnee.X = SsAtKnee.X + udtSetting.PantHemMove
                InseamAtKnee.X = InseamAtKnee.X + udtSetting.PantHemMove
            End If
        End With
    End Sub
    
    ''' <summary>
    ''' Draws a side hip dart from three points on the side seam: HipDepth/2 + 1, HipDepth/2 - 1 and
    ''' HipDepth/2 from the waist. With HipDepth 8, these are at 5, 3 and 4, making a 2-unit dart
    ''' mouth.
    ''' </summary>
    Friend Sub DrawFrontHipDart(ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        'This procedure will draw the hip darts on the front
        Dim DartLength As Double 'Point at which dart touches edge of pattern
        ' With HipCir 40, the dart runs 5 from its centre point toward the point set by LinePt.
        DartLength = udtMeas.HipCir / 8 ' Primary variable used to calculate the size of the dart
        Select Case udtStyleText.LStyle
            ' Stretch Yoke styles get no front hip dart.
            Case "Stretch Yoke"

            Case Else 'Draw the hip darts

                Select Case udtStyle.WaistFit
                    Case 2 'slightly fitted
                        Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                        Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                        Locate(FSideWaist, FSideHip, udtSetting.HipDepth / 2, DartPt1)
                        ' The tip direction comes from LinePt turned by -gdRAngle from the seam at
                        ' the centre point. The next Locate then cuts that direction to
                        ' DartLength.
                        LinePt(DartPt1, FSideWaist, udtSetting.HipDepth / 2, -gdRAngle, DartPoint)
                        Locate(DartPt1, DartPoint, DartLength, DartPoint)
                        DrawDartLeg(dpP0, DartPoint)
                        DrawDartLeg(dpP1, DartPoint)
                        DrawDartCenter(DartPt1, DartPoint)

                    Case Else
                        'Fitted & Semi-Fitted
                        If udtStyle.LWaist = 3 Then 'casing
                            Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                            Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                            Locate(FSideWaist, FSideHip, udtSetting.HipDepth / 2, DartPt1)
                            LinePt(DartPt1, FSideWaist, udtSetting.HipDepth / 2, -gdRAngle, DartPoint)
                            Locate(DartPt1, DartPoint, DartLength, DartPoint)
                            DrawDartLeg(dpP0, DartPoint)
                            DrawDartLeg(dpP1, DartPoint)
                            DrawDartCenter(DartPt1, DartPoint)
                        Else
                            Select Case udtStyleText.LStyle 'lwaist is not casing 
                                ' The Boyfriend and LWaist 7 branches only set the points. All
                                ' non-casing branches share the drawing calls after the Select.
                                Case "Boyfriend"
                                    Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                    Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                    Locate(FSideWaist, FSideHip, udtSetting.HipDepth / 2, DartPt1)
                                    LinePt(DartPt1, FSideWaist, udtSetting.HipDepth / 2, -gdRAngle, DartPoint)
                                    Locate(DartPt1, DartPoint, DartLength, DartPoint)
                                Case Else
                                    Select Case udtStyle.LWaist
                                        Case 7
                                            Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                            Locate(FSideWaist, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                            Locate(FSideWaist, FSideHip, udtSetting.HipDepth / 2, DartPt1)
                                            LinePt(DartPt1, FSideWaist, udtSetting.HipDepth / 2, -gdRAngle, DartPoint)
                                            Locate(DartPt1, DartPoint, DartLength, DartPoint)
                                        Case Else 'Low Waist is 4
                                            'Set temporary point
                                            FMidSideHip.X = FSideHip.X
                                            FMidSideHip.Y = FSideHip.Y + 0.25
                                            'Locate temporary arc points
                                            LocatePtArc(FSideWaist, FMidSideHip, FSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                            LocatePtArc(FSideWaist, FMidSideHip, FSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                            LocatePtArc(FSideWaist, FMidSideHip, FSideHip, udtSetting.HipDepth / 2, DartPt1)
                                            LinePt(DartPt1, FSideHip, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
                                            Locate(DartPt1, DartPoint, DartLength, DartPoint)
                                    End Select
                            End Select
                            DrawDartLeg(dpP0, DartPoint)
                            DrawDartLeg(dpP1, DartPoint)
                            DrawDartCenter(DartPt1, DartPoint)
                        End If
                End Select
        End Select
    End Sub
    
    ''' <summary>
    ''' Back counterpart of the front hip dart. The tip turns by +gdRAngle instead of -gdRAngle,
    ''' mirroring the dart.
    ''' </summary>
    Friend Sub DrawBackHipDart(ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        'This procedure will draw the hip darts on the back
        Dim DartLength As Double 'Point at which dart touches edge of pattern
        DartLength = udtMeas.HipCir / 8 ' Primary variable used to calculate the size of the dart

        ' Tunics with LDarts 2, and tunics or shirts in the listed styles, get no back hip dart.
        ' Other garment types continue.
        Select Case giGarmentType
            Case 6 'TUNIC
                If udtStyle.LDarts = 2 Then Exit Sub
                Select Case udtStyleText.LStyle
                    Case "Sailor", "Princess with Inset Panel", "Stretch Yoke"
                        Exit Sub
                End Select
            Case 8 'SHIRT
                Select Case udtStyleText.LStyle
                    Case "Princess with Inset Panel"
                        Exit Sub
                End Select
        End Select
        ' Wild-cut backs always get the straight-seam dart, whatever the waist fit.
        If udtStyle.WildCut Then
            Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
            Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
            Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1)
            LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
            Locate(DartPt1, DartPoint, DartLength, DartPoint)
            DrawDartLeg(dpP0, DartPoint)
            DrawDartLeg(dpP1, DartPoint)
            DrawDartCenter(DartPt1, DartPoint)
        Else
            Select Case udtStyle.WaistFit
                Case 2 'slightly fitted
                    Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                    Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                    Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1)
                    LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
                    Locate(DartPt1, DartPoint, DartLength, DartPoint)
                    DrawDartLeg(dpP0, DartPoint)
                    DrawDartLeg(dpP1, DartPoint)
                    DrawDartCenter(DartPt1, DartPoint)
                Case Else
                    If udtStyle.LWaist = 3 Then
                        Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                        Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                        Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1)
                        LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
                        Locate(DartPt1, DartPoint, DartLength, DartPoint)
                        DrawDartLeg(dpP0, DartPoint)
                        DrawDartLeg(dpP1, DartPoint)
                        DrawDartCenter(DartPt1, DartPoint)
                    Else
                        Select Case udtStyleText.LStyle 'lwaist is not casing 
                            Case "Boyfriend"
                                Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1)
                                LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
                                Locate(DartPt1, DartPoint, DartLength, DartPoint)
                            Case Else
                                Select Case udtStyle.LWaist
                                    ' On the back, LWaist 4 uses the straight seam, and other
                                    ' codes use the arc through a point 0.25 above the side hip.
                                    Case 4
                                        Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                        Locate(BSideWaist, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                        Locate(BSideWaist, BSideHip, udtSetting.HipDepth / 2, DartPt1)
                                        LinePt(DartPt1, BSideWaist, udtSetting.HipDepth / 2, gdRAngle, DartPoint)
                                        Locate(DartPt1, DartPoint, DartLength, DartPoint)
                                    Case Else
                                        'Set temporary point
                                        BMidSideHip.X = BSideHip.X
                                        BMidSideHip.Y = BSideHip.Y + 0.25
                                        'Locate temporary arc points
                                        LocatePtArc(BSideWaist, BMidSideHip, BSideHip, (udtSetting.HipDepth / 2) + 1, dpP0)
                                        LocatePtArc(BSideWaist, BMidSideHip, BSideHip, (udtSetting.HipDepth / 2) - 1, dpP1)
                                        LocatePtArc(BSideWaist, BMidSideHip, BSideHip, udtSetting.HipDepth / 2, DartPt1)
                                        LinePt(DartPt1, BSideHip, udtSetting.HipDepth / 2, -gdRAngle, DartPoint)
                                        Locate(DartPt1, DartPoint, DartLength, DartPoint)
                                End Select
                        End Select
                        DrawDartLeg(dpP0, DartPoint)
                        DrawDartLeg(dpP1, DartPoint)
                        DrawDartCenter(DartPt1, DartPoint)
                    End If
            End Select
        End If

    End Sub
    
    ''' <summary>
    ''' Marks a crotch tuck. It draws a centre line across the hip level from the mid-hip X to the
    ''' side hip, and leaves that line's length in the shared LegLength.
    ''' </summary>
    Friend Sub DrawPantsCrotchTuck(ByVal FMidHip As Point2d, ByVal FSideHip As Point2d)
        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y
        LegLength = LINELENGTH(dpP0, FSideHip)

        DrawDartCenter(dpP0, FSideHip)

        ' The two arc markings sit 0.5 below and 0.5 above the hip line. Each starts at the
        ' mid-hip X and passes a point 0.25 further toward negative X, ending at FSideHip.
        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y - 0.5
        dpP1.X = FMidHip.X - 0.25
        dpP1.Y = FSideHip.Y - 0.5
        DrawArcMarkings(dpP0, dpP1, FSideHip)

        dpP0.X = FMidHip.X
        dpP0.Y = FSideHip.Y + 0.5
        dpP1.X = FMidHip.X - 0.25
        dpP1.Y = FSideHip.Y + 0.5
        DrawArcMarkings(dpP0, dpP1, FSideHip)
    End Sub
    
End Module
