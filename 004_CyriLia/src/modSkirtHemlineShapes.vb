''' <summary>
''' Works out where the front and back skirt hems sit and draws the hemlines, including hems split
''' at a princess seam, through the active CAD drawing. The Calc routines place the centre and side
''' hem points from finished lengths held in module fields. The HemShapes routines then join such
''' points with a hemline, a plain line, or a short arc when a centre extension is set, and store
''' the resulting length in gdFHemline or gdBHemline. Only the "Straight" hem shape draws anything.
''' dpP0 and dpP1 are scratch points shared by every routine, so their values hold only within one
''' call.
''' </summary>
Module modSkirtHemlineShapes

    ' List of local variables/points not returned to the main code
    Dim TopInt1, dpP0, dpP1, dpP2 As Point2d                 'Nondesig arc centers & hem points
    ''' <summary>
    ''' Finished back length. The single GetDressWaistLength call fills both finished lengths and
    ''' the hem allowance, so either Calc routine refreshes this value and FrontFinLength together.
    ''' </summary>
    Dim BackFinLength As Double
    Dim BArmDepth As Point2d                   'Depth of armhole on back
    Dim UDartPoint As Point2d
    Dim RDartPoint As Point2d                       'Draw dart lines in Front/Back Panel 
    Dim LDartPoint As Point2d
    Dim DartPoint As Point2d
    ''' <summary>
    ''' Hem allowance, filled by the same GetDressWaistLength call as the finished lengths.
    ''' </summary>
    Dim HemAllowance As Double
    Dim SideHem As Point2d                          'No extension hemline points
    Dim FSideHem As Point2d                          'No extension hemline points
    Dim SideHip As Point2d
    Dim BSideHem As Point2d
    Dim BSideHip As Point2d
    Dim SideFlare As Point2d           'Ext for loose fit skirts (maybe ext. but diff. drafting)
    Dim CenterHip As Point2d
    Dim CenterHem As Point2d
    Dim FArmDepth As Point2d                   'Depth of Armhole on Front
    Dim BSideWaist, FSideWaist As Point2d
    Dim Int1, Int2, P0, P1, P2, P3, P4, P5, P6, P7 As Point2d
    Dim FrontFinLength As Double


    ''' <summary>
    ''' Places the centre-front and side hem points from the finished front length. Example: a
    ''' length of 24 with CfExtension 1 gives CfHem (0, 23) and FSideHem (FSideHip.X, 24).
    ''' </summary>
    Friend Sub CalcFrontSkirtHemline(ByRef CfHem As Point2d, ByRef FSideHip As Point2d, ByRef FSideHem As Point2d)

        Select Case udtStyle.ULength

            Case 0
                GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)

            Case Else
                ' No length is fetched for other ULength values, so both hem points land at Y 0,
                ' less the extension for the centre front.
                FrontFinLength = 0
        End Select

        CfHem.X = 0
        CfHem.Y = FrontFinLength - udtSetting.CfExtension

        ' The side hem takes the side hip's X, so the side seam runs vertically from hip to hem.
        FSideHem.X = FSideHip.X
        FSideHem.Y = FrontFinLength

    End Sub

    ''' <summary>
    ''' Mirrors the front routine with centre back at X equal to minus gdBodyWidth. Example: width
    ''' 10, length 25 and CbExtension 0.5 give CbHem (-10, 24.5).
    ''' </summary>
    Friend Sub CalcBackSkirtHemline(ByRef CbHem As Point2d, ByRef BSideHip As Point2d, ByRef BSideHem As Point2d)

        Select Case udtStyle.ULength
            Case 0
                GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)

            Case Else
                BackFinLength = 0
        End Select

        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength - udtSetting.CbExtension

        BSideHem.X = BSideHip.X  'X - XHips
        BSideHem.Y = BackFinLength 'Y

    End Sub
    ''' <summary>
    ''' Draws the front hem for a straight hem shape and stores its length. Any other HemShape draws
    ''' nothing and leaves gdFHemline unchanged.
    ''' </summary>
    Friend Sub SkirtFrontHemShapes(ByRef CfHem As Point2d, ByRef FSideHem As Point2d)

        Dim HemLength As Double

        HemLength = 0
        'Calculate difference between bust dart position and CF for gathers
        HemLength = -(udtMeas.BustPoint / 2)

        Select Case udtStyleText.HemShape
            Case "Straight"
                dpP0.X = 0
                dpP0.Y = CfHem.Y

                ' With a centre-front extension the hem is an arc through dpP0, dpP1 and the side
                ' hem. dpP1 is offset 0.25 in X, positive when giFBodySide is 1 and negative
                ' otherwise. Its length is measured along the arc from the side hem through dpP1
                ' to CfHem.
                If udtSetting.CfExtension <> 0 Then
                    If giFBodySide = 1 Then
                        dpP1.X = 0.25
                        dpP1.Y = CfHem.Y
                    Else
                        dpP1.X = -0.25
                        dpP1.Y = CfHem.Y
                    End If

                    AddArcBP(dpP0, dpP1, FSideHem)
                    gdFHemline = LENGTHOFARC(FSideHem, dpP1, CfHem) + gdFHemlineExt
                Else
                    ' With no hemline treatment the hem goes through DrawHemline; with any
                    ' treatment only a plain line is added.
                    If udtStyleText.HemlineTreatment = "None" Then
                        DrawHemline(dpP0, FSideHem)
                    Else
                        AddLineBP(dpP0, FSideHem)
                    End If

                    ' Example: a side hem at (9, 24) and CfHem at (0, 24) give 9 plus
                    ' gdFHemlineExt.
                    gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

                End If

                ' The hem allowance is drawn only when the garment type is not 1, a seam allowance
                ' is set, there is no treatment and there is no centre-front extension.
                If giGarmentType <> 1 Then
                    If udtSetting.SeamAll > 0 Then
                        If udtStyleText.HemlineTreatment = "None" Then
                            If udtSetting.CfExtension = 0 Then
                                DrawStraightFrontHemline(FSideHem)
                            End If
                        End If
                    End If
                End If
                ' A one-seam style halves the recorded length.
                If udtStyleText.LStyle = "One Seam" Then
                    gdFHemline = gdFHemline / 2
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Back counterpart of SkirtFrontHemShapes. It has no one-seam halving.
    ''' </summary>
    Friend Sub SkirtBackHemShapes(ByRef CbHem As Point2d, ByRef BSideHem As Point2d)

        Select Case udtStyleText.HemShape

            Case "Straight"
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbHem.Y

                ' The 0.25 offset runs opposite to the front: minus when giBBodySide is 1, plus
                ' otherwise.
                If udtSetting.CbExtension <> 0 Then
                    If giBBodySide = 1 Then
                        dpP1.X = CbHem.X - 0.25
                        dpP1.Y = CbHem.Y
                    Else
                        dpP1.X = CbHem.X + 0.25
                        dpP1.Y = CbHem.Y
                    End If
                    AddArcBP(dpP0, dpP1, BSideHem)
                    gdBHemline = LENGTHOFARC(BSideHem, dpP1, CbHem) + gdBHemlineExt
                Else
                    If udtStyleText.HemlineTreatment = "None" Then
                        ' The straight back hem starts at CbHem itself, not at dpP0.
                        DrawHemline(CbHem, BSideHem)
                    Else
                        AddLineBP(CbHem, BSideHem)
                    End If

                    gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt
                End If

                If giGarmentType <> 1 Then
                    If udtSetting.SeamAll > 0 Then
                        If udtStyleText.HemlineTreatment = "None" Then
                            If udtSetting.CbExtension = 0 Then
                                ' The hem allowance runs to the centre back hem the routine reads from gdpCbHem.
                                gdpCbHem = CbHem
                                DrawStraightBackHemline(BSideHem)
                            End If
                        End If
                    End If
                End If

        End Select


    End Sub
    ''' <summary>
    ''' Draws a straight hem split at the princess seam: first the side-front panel on one layer,
    ''' then the centre-front panel on another. Each panel therefore gets its own copy of the seam
    ''' line from FCenterHem to FLDartPoint. Component flags 1 to 3 use layers 102 and 100, and flag
    ''' 5 uses 109 and 108. Other flags keep whatever layer and colour are current.
    ''' </summary>
    Friend Sub SkirtFrontPrincessHemShapes(ByRef CfHem As Point2d, ByRef FCenterHem As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef FLDartPoint As Point2d, ByRef FSideHip As Point2d, ByRef FSideHem As Point2d)

        Dim CFExtension, CBExtension As Double

        GetExtensions(CFExtension, CBExtension)

        Select Case udtStyleText.HemShape

            Case "Straight"

                Select Case giComponentFlag

                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)

                    Case 5
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, colLSFront)

                End Select

                ' Dart legs and the dart-point marker are drawn only for flags 1 to 3. Flag 5 gets
                ' the seam and hems without them.
                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistLeftDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                AddLineBP(FCenterHem, FLDartPoint)

                ' With a centre-front extension, the side-panel hem is an arc through FCenterHem,
                ' a point 0.25 left of it at the CfHem height, and FSideHem.
                If udtSetting.CfExtension <> 0 Then

                    dpP1.X = FCenterHem.X - 0.25
                    dpP1.Y = CfHem.Y
                    AddArcBP(FCenterHem, dpP1, FSideHem)
                    gdFHemline = LENGTHOFARC(FSideHem, dpP1, FCenterHem) + gdFHemlineExt


                Else
                    ' This routine tests the numeric udtStyle.HemlineTreatment, while the
                    ' allowance check below reads the text form.
                    If udtStyle.HemlineTreatment > 0 Then
                        AddLineBP(FSideHem, FCenterHem)
                    Else
                        ' With no treatment, ULength 3 still gets a plain line instead of a
                        ' hemline.
                        Select Case udtStyle.ULength
                            Case 3
                                AddLineBP(FSideHem, FCenterHem)
                            Case Else
                                DrawHemline(FSideHem, FCenterHem)
                        End Select
                    End If

                End If

                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)

                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(WaistRightDart, FLDartPoint)
                        FilledRectangleMarking(FLDartPoint)
                End Select

                AddLineBP(FCenterHem, FLDartPoint)
                ' The centre-front panel's hem runs from CfHem to FCenterHem.
                If udtStyle.HemlineTreatment > 0 Then
                    AddLineBP(CfHem, FCenterHem)
                Else
                    DrawHemline(CfHem, FCenterHem)
                End If

                If udtSetting.SeamAll > 0 Then
                    If udtStyleText.HemlineTreatment = "None" Then
                        DrawStraightPrincessFrontHemline(CfHem, FSideHem, FCenterHem)
                    End If
                End If


                ' The recorded length spans both panels as one straight distance from FSideHem to
                ' CfHem, plus gdFHemlineExt.
                gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

        End Select


    End Sub
    ''' <summary>
    ''' Back version of the princess hem. The side-back panel uses layer 105 or 113 and the
    ''' centre-back panel 104 or 112. The dart leg goes to WaistRightDart on the side panel and to
    ''' WaistLeftDart on the centre panel.
    ''' </summary>
    Friend Sub SkirtBackPrincessHemShapes(ByRef CbHem As Point2d, ByRef BCenterHem As Point2d, ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, ByRef BLDartPoint As Point2d, ByRef BSideHip As Point2d, ByRef BSideHem As Point2d)

        Select Case udtStyleText.HemShape
            Case "Straight"
                Select Case giComponentFlag

                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)

                    Case 5
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistRightDart)
                        FilledRectangleMarking(BLDartPoint)
                End Select

                AddLineBP(BCenterHem, BLDartPoint)

                If udtSetting.CbExtension <> 0 Then

                    ' The arc's middle point sits 0.25 right of BCenterHem at its own height. The
                    ' measured arc length also adds gdHemLength.
                    dpP1.X = BCenterHem.X + 0.25
                    dpP1.Y = BCenterHem.Y
                    AddArcBP(BCenterHem, dpP1, BSideHem)
                    gdBHemline = LENGTHOFARC(BCenterHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt

                Else
                    If udtStyle.HemlineTreatment > 0 Then
                        AddLineBP(BSideHem, BCenterHem)
                    Else
                        DrawHemline(BSideHem, BCenterHem)
                    End If
                End If

                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)

                    Case 5
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                End Select

                Select Case giComponentFlag
                    Case 1, 2, 3
                        AddLineBP(BLDartPoint, WaistLeftDart)
                        FilledRectangleMarking(BLDartPoint)
                End Select

                AddLineBP(BCenterHem, BLDartPoint)

                If udtStyle.HemlineTreatment > 0 Then
                    AddLineBP(CbHem, BCenterHem)
                Else
                    DrawHemline(CbHem, BCenterHem)
                End If

                If udtSetting.SeamAll > 0 Then
                    If udtStyleText.HemlineTreatment = "None" Then
                        DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                    End If
                End If

                ' As on the front, the stored length is the straight side-to-centre-back distance
                ' plus gdBHemlineExt.
                gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

        End Select

    End Sub

End Module
