' Drafts skirt pattern pieces onto the active CAD drawing: a rectangular knife-pleated panel, and
' front and back pieces with a straight or flared side seam, a curved hip line, or a side
' inset-pleat notch. Each front or back routine follows the same path: pick a layer, refill the
' shared waist and hip points through GetSkirtDimensions, compute the hem points, draw seams and
' cutting lines, then the waistline, side and hem, optional seam allowances, markings and a label.
' Working points, lengths and labels live in module-level state such as dpP0, dpP1, gsPieceName,
' dPanelHeight and FInsetLength, so each routine overwrites the values the previous one left. The
' inset-pleat back reads dPanelHeight and FInsetLength, which in the shown code only the
' inset-pleat front sets, so the front must run first.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
Partial Module modSkirtStyles

    'could have used rulebased style


    Friend Sub NoDartKnifePleatedSkirt()
        ' Draws one rectangular pleated panel with the waist along y = dLength and the hem along y
        ' = 0, starting at x = 0. Its width is the waist measure plus one pleat depth per fold;
        ' half pleats sit at both side edges and full pleats are spaced evenly between them, each
        ' with a center line and two legs.
        Dim dPleatWidth As Double
        Dim iNumPleats As Integer
        Dim dPleatSpace As Double
        Dim j As Integer
        Dim dX As Double
        Dim dSkirtWidth As Double
        Dim a2dPleatPt As Point2d
        Dim dLength As Double
        Dim dWaist As Double
        ' Everything below, including the seam rectangle and labels, goes on the front layer in
        ' the front colour.
        gActiveCAD.SetLayer(-1, LNFrontLayer)
        ' Center Front and CenterBack
        gActiveCAD.SetColor(-1, colLFront)
        ' Garment type and style pick the flat width dWaist and the panel height dLength.
        ' RaisedWaistDress, DroppedWaistDress and EmpireDress assign neither, and ULength 1
        ' assigns only dLength, so the unset Doubles stay at zero.
        Select Case giGarmentType
            Case GarmentType.onePieceKnifeFrontBackSkirt, GarmentType.onePieceKnifePleatedSkirt
                Select Case udtStyleText.UStyle
                    Case "Peplum"
                        ' Peplum starts from half the eased waist and adds RaiseWaist to the
                        ' length; the other one-piece styles start from half the eased hip.
                        dWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 2
                        dLength = udtSetting.FinLength + udtSetting.RaiseWaist
                    Case Else
                        dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                        dLength = udtSetting.FinLength
                End Select
            Case GarmentType.AboveKneesDress, GarmentType.LongDress
                Select Case udtStyle.ULength
                    Case 3
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                                ' Subtracting HipDepth leaves only the part below that depth to
                                ' pleat.
                                dLength = udtSetting.FinLength - udtSetting.HipDepth
                            Case Else
                                dWaist = gdEmpireFWaistLength
                                dLength = udtSetting.FinLength + udtSetting.RaiseWaist
                        End Select
                    Case 4
                        Select Case udtStyle.WaistFit
                            Case 2
                                ' WaistFit 2 takes the width from the front and back waist lengths
                                ' held in shared state.
                                dWaist = gdFStWaistLen + gdBStWaistLen
                            Case Else
                                dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                        End Select
                        ' Example: FinLength 24, HipDepth 8 and RaiseWaist 2 give 24 - (8 - 2) =
                        ' 18.
                        dLength = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                    Case 1
                        dLength = udtSetting.FinLength
                    Case Else
                        Select Case udtStyleText.LStyle
                            Case "Yoked"
                                dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                                ' Yoked styles drop LYokeDepth from the length, as the yoke skirts
                                ' below do.
                                dLength = udtSetting.FinLength - udtSetting.LYokeDepth
                            Case Else
                                dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                                dLength = udtSetting.FinLength
                        End Select
                End Select
            Case GarmentType.SkirtwithYokes, GarmentType.SkirtwithYokesPlusFrontBack
                dWaist = (udtMeas.HipCir + udtSetting.HipEase) / 2
                dLength = udtSetting.FinLength - udtSetting.LYokeDepth
            Case GarmentType.RaisedWaistDress
            Case GarmentType.DroppedWaistDress
            Case GarmentType.EmpireDress
        End Select
        ' Half of NumPleats minus one are full inner pleats, the two edges carrying the remaining
        ' halves. With Option Strict Off the quotient is rounded into the Integer: 12 gives 5, 7
        ' gives 2.5 rounded to even 2, and 2 gives 0, which makes dPleatSpace a Double division by
        ' zero (infinity or NaN, no exception) and skips the pleat loop.
        iNumPleats = udtStyle.NumPleats / 2 - 1
        dPleatWidth = udtSetting.PleatWidth
        dPleatSpace = dWaist / iNumPleats
        ' Each full pleat plus the two edge halves adds one PleatWidth. Example: dWaist 20, 12
        ' pleats and PleatWidth 2 give 20 + 6 * 2 = 32.
        dSkirtWidth = dWaist + ((iNumPleats + 1) * dPleatWidth)
        dpP0.X = 0
        dpP0.Y = dLength
        dpP1.X = 0
        dpP1.Y = 0
        ' Outline order: left edge, waist across the top, right edge, then the hem along y = 0
        ' through DrawHemline.
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = dLength
        dpP1.X = dSkirtWidth
        dpP1.Y = dLength
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dSkirtWidth
        dpP0.Y = dLength
        dpP1.X = dSkirtWidth
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = dSkirtWidth
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        Call DrawHemline(dpP0, dpP1)

        ' Half-pleat legs stand PleatWidth / 2 in from each side edge, so the two edges together
        ' hold one pleat's worth of width.
        dpP0.X = udtSetting.PleatWidth / 2
        dpP0.Y = 0
        dpP1.X = udtSetting.PleatWidth / 2
        dpP1.Y = dLength
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = dSkirtWidth - udtSetting.PleatWidth / 2
        dpP0.Y = dLength
        dpP1.X = dSkirtWidth - udtSetting.PleatWidth / 2
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        'pleats from center front
        a2dPleatPt.X = dSkirtWidth / (iNumPleats + 1)
        a2dPleatPt.Y = dLength
        ' dX starts at zero as an unassigned Double and grows by one spacing per pass, so pleat k
        ' is centered at k * dSkirtWidth / (iNumPleats + 1). With width 32 and 5 pleats the
        ' centers fall at about 5.33, 10.67, 16, 21.33 and 26.67, each with legs half a pleat
        ' width to either side.
        For j = 1 To iNumPleats

            dpP0.X = a2dPleatPt.X + dX
            dpP0.Y = dLength
            dpP1.X = a2dPleatPt.X + dX
            dpP1.Y = 0
            Call DrawPleatCenter(dpP0, dpP1)

            dpP0.X = a2dPleatPt.X - udtSetting.PleatWidth / 2 + dX
            dpP0.Y = dLength
            dpP1.X = a2dPleatPt.X - udtSetting.PleatWidth / 2 + dX
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)

            dpP0.X = a2dPleatPt.X + udtSetting.PleatWidth / 2 + dX
            dpP0.Y = dLength
            dpP1.X = a2dPleatPt.X + udtSetting.PleatWidth / 2 + dX
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)

            dX = dX + (dSkirtWidth / (iNumPleats + 1))
        Next j

        ' Seam rectangle: SeamAll beyond both sides and the waist, HemWidth below the hem, all
        ' four edges drawn with DrawHemlineSeam.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = -udtSetting.SeamAll
            dpP0.Y = dLength + udtSetting.SeamAll
            dpP1.X = -udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = -udtSetting.SeamAll
            dpP0.Y = dLength + udtSetting.SeamAll
            dpP1.X = dSkirtWidth + udtSetting.SeamAll
            dpP1.Y = dLength + udtSetting.SeamAll
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = dSkirtWidth + udtSetting.SeamAll
            dpP0.Y = dLength + udtSetting.SeamAll
            dpP1.X = dSkirtWidth + udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = dSkirtWidth + udtSetting.SeamAll
            dpP0.Y = -udtSetting.HemWidth
            dpP1.X = -udtSetting.SeamAll
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

        End If

        ' The label sits 10 across and 2 below the waist; gsPieceName is set before each text
        ' call, which takes no name argument, and the second line goes 3 lower.
        dpP0.X = 10
        dpP0.Y = dLength - 2
        gsPieceName = "Skirt Front/Back"
        Call DrawStyleText(dpP0, LNFrontLayer)
        dpP0.Y = dpP0.Y - 3
        gsPieceName = "Cut 2"
        DrawTextToAngle(dpP0, 0)

        ' Every case that calls SeparatePieces gives an X offset of minus the skirt width, minus 2
        ' more for AboveKneesDress and the yoke skirts. Y moves down by FinLength + 5 for
        ' LongDress, by FinLength for AboveKneesDress with numeric LStyle 6, by dLength + 5 for
        ' the one-piece skirts, and not at all otherwise; the last three dress types make no call.
        Select Case giGarmentType
            Case GarmentType.LongDress
                dpP0.X = 0 - dSkirtWidth
                dpP0.Y = -(udtSetting.FinLength + 5)
                Call SeparatePieces(LNFrontLayer, dpP0)
            Case GarmentType.AboveKneesDress
                Select Case udtStyle.LStyle
                    Case 6
                        dpP0.X = 0 - (dSkirtWidth + 2)
                        dpP0.Y = -udtSetting.FinLength
                        Call SeparatePieces(LNFrontLayer, dpP0)
                    Case Else
                        dpP0.X = 0 - (dSkirtWidth + 2)
                        dpP0.Y = 0
                        Call SeparatePieces(LNFrontLayer, dpP0)
                End Select
            Case GarmentType.SkirtwithYokes, GarmentType.SkirtwithYokesPlusFrontBack
                dpP0.X = 0 - (dSkirtWidth + 2)
                dpP0.Y = 0
                Call SeparatePieces(LNFrontLayer, dpP0)
            Case GarmentType.onePieceKnifePleatedSkirt, GarmentType.onePieceKnifeFrontBackSkirt
                dpP0.X = 0 - dSkirtWidth
                dpP0.Y = 0 - (dLength + 5)
                Call SeparatePieces(LNFrontLayer, dpP0)
            Case GarmentType.RaisedWaistDress
            Case GarmentType.DroppedWaistDress
            Case GarmentType.EmpireDress
        End Select

    End Sub

    ''' <summary>
    ''' Draws the front piece with a side seam kept vertical from waist to hip, then finishes it by
    ''' HemlineSweep: straight, flared from the side waist, or fan. Any exception is reported
    ''' through GeneralError with this method's name, and the remaining drawing steps are skipped.
    ''' </summary>
    Friend Sub PullOnSkirtFront()

        Try
            ' Layer selector 1 is used by every front routine here and 2 by every back routine;
            ' GetSkirtDimensions then refills the shared waist, hip, center-width and dart values.
            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' Both side points take the X lying farther from x = 0, which makes the waist-to-hip
            ' side seam vertical. Example: waist X -9 and hip X -10 give -10 for both.
            If System.Math.Abs(FSideWaist.X) > System.Math.Abs(FSideHip.X) Then
                FSideHip.X = FSideWaist.X
            Else
                FSideWaist.X = FSideHip.X
            End If

            ' HemShape 8 takes both hem points from the fish-tail routine; otherwise the hem is
            ' derived from the side hip point.
            Select Case udtStyle.HemShape
                Case 8
                    Call GetFrontFishTailHem(CfHem, FSideHem)
                Case Else
                    Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            End Select

            ' Seams and cutting lines run from the center-front waist to the center-front hem
            ' before the outline is drawn.
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            'front waistline and side seam
            If CfWaistPt.Y = FSideWaist.Y Then
                Call AddLineBP(CfWaistPt, FSideWaist)
            Else
                ' The sloped waist is an arc through a helper point 3 left of the center-front
                ' waist at its height. gdFWaistLength below is the straight distance between the
                ' end points even when the arc is drawn.
                dpP0.X = CfWaistPt.X - 3
                dpP0.Y = CfWaistPt.Y
                Call AddArcBP(CfWaistPt, dpP0, FSideWaist)
            End If
            'calc waistline
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            ' HemAllowance is the plain seam allowance when any hemline treatment is chosen and
            ' the full HemWidth otherwise; it is set before the sweep cases draw the hem.
            If udtStyle.HemlineTreatment > 0 Then
                HemAllowance = udtSetting.SeamAll
            Else
                HemAllowance = udtSetting.HemWidth
            End If

            ' HEMLINE SWEEP
            Select Case udtStyle.HemlineSweep
                ' Straight: LClosure 21 marks the waist-to-hip span instead of drawing it, the
                ' hip-to-hem line may become a side box pleat, and TrainStyle 1 replaces the hem
                ' shapes with a cut-on train.
                Case 1 'straight
                    Select Case udtStyle.LClosure
                        Case 21
                            Call DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            Call AddLineBP(FSideWaist, FSideHip)
                    End Select
                    If udtStyle.SsBoxPleat Then
                        Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
                    Else
                        Call AddLineBP(FSideHip, FSideHem)
                    End If
                    Select Case udtStyle.TrainStyle
                        Case 1
                            Call CutOnTrainStraightFront(CfHem, FSideHem)
                        Case Else
                            Call SkirtFrontHemShapes(CfHem, FSideHem)
                    End Select
                    If udtSetting.SeamAll > 0 Then
                        Call AddSeams(LNFrontLayer, colLFront, True)
                    End If

                ' Flare turns HemFlare into an angle, using FSideHem as computed above before it
                ' is replaced, then swings a line from the side waist, as long as the drop to the
                ' hem at the hip X, by -dAngle to find the new side hem. The hip point is
                ' bypassed, so the side is one straight line.
                Case 2 'flare
                    'calc hem curve from side wl
                    dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
                    dpP1.X = FSideHip.X
                    dpP1.Y = 0
                    LegLength = LINELENGTH(FSideWaist, dpP1)
                    Call LinePt(FSideWaist, dpP1, LegLength, -dAngle, FSideHem)
                    Call AddLineBP(FSideWaist, FSideHem)
                    ' The helper point 3 left of x = 0 at hem level shapes the hem curve from the
                    ' side hem to the center-front hem; that arc length plus gdFHemlineExt becomes
                    ' gdFHemline.
                    dpP1.X = 0 - 3
                    dpP1.Y = 0
                    'reversed point
                    Call DrawHemlineCurve(FSideHem, dpP1, CfHem)
                    gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt
                    If udtSetting.SeamAll > 0 Then
                        Call DrawSheathFlaredFrontHemline(FSideWaist, FSideHem, 0)
                        Call AddSeams(LNFrontLayer, colLFront, True)
                    End If

                ' Fan moves the side hem 1 in X from the hip and draws one straight side line from
                ' the waist; the back routine subtracts the 1 where this adds it.
                Case 3 'fan
                    FSideHem.X = FSideHip.X + 1
                    FSideHem.Y = 0
                    Call AddLineBP(FSideWaist, FSideHem)
                    Select Case udtStyle.TrainStyle
                        Case 1
                            Call CutOnTrainStraightFront(CfHem, FSideHem)
                        Case Else
                            Call SkirtFrontHemShapes(CfHem, FSideHem)
                    End Select
                    If udtSetting.SeamAll > 0 Then
                        Call AddSeams(LNFrontLayer, colLFront, True)
                    End If

            End Select


            If udtMeas.SeatedFigure Then Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)

            If udtStyle.FKickPleat Then Call DrawFrontKickPleat(0)

            ' The label sits 4 left of x = 0 and 2 below the center-front waist.
            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, LNFrontLayer)

        Catch ex As Exception
            Dim ss As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ss, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of the vertical-side front with three differences: there is no Try block,
    ''' so exceptions reach the caller; a kick pleat can be drawn before the sweep; and after
    ''' labelling, the back layer is moved by the offset GetSeparatePiecesBackOffset supplies.
    ''' </summary>
    Friend Sub PullOnSkirtBack()

        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' Unlike the front, both points take the X nearer x = 0. Example: waist X -12 and hip X
        ' -11 give -11 for both.
        If System.Math.Abs(BSideWaist.X) > System.Math.Abs(BSideHip.X) Then
            BSideWaist.X = BSideHip.X
        Else
            BSideHip.X = BSideWaist.X
        End If

        Select Case udtStyle.HemShape
            Case 8
                Call GetBackFishTailHem(CbHem, BSideHem)
            Case Else
                Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        End Select

        'Draw seams and cutting lines
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        'back waistline and side seam
        If CbWaistPt.Y = BSideWaist.Y Then
            Call AddLineBP(CbWaistPt, BSideWaist)
        Else
            ' The helper point lies 3 to the right of the center-back waist, mirroring the front's
            ' 3 to the left.
            dpP0.X = CbWaistPt.X + 3
            dpP0.Y = CbWaistPt.Y
            Call AddArcBP(CbWaistPt, dpP0, BSideWaist)
        End If

        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        ' A back kick pleat needs LClosure 4, no hemline treatment and BKickPleat all together.
        If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat Then Call DrawBackKickPleat(0)

        If udtStyle.HemlineTreatment > 0 Then
            HemAllowance = udtSetting.SeamAll
        Else
            HemAllowance = udtSetting.HemWidth
        End If

        ' HEMLINE SWEEP
        Select Case udtStyle.HemlineSweep
            Case 1 'straight
                Select Case udtStyle.LClosure
                    Case 21
                        Call DrawMarkings(BSideWaist, BSideHip)
                    Case Else
                        Call AddLineBP(BSideWaist, BSideHip) ' waistmarkings
                End Select
                If udtStyle.SsBoxPleat Then
                    Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
                Else
                    Call AddLineBP(BSideHip, BSideHem) ' hem marking
                End If
                Select Case udtStyle.TrainStyle
                    Case 1
                        Call CutOnTrainStraightBack(CbHem, BSideHem)
                    Case Else
                        Call SkirtBackHemShapes(CbHem, BSideHem)
                End Select
                If udtSetting.SeamAll > 0 Then
                    Call AddSeams(LNBackLayer, colLBack, True)
                End If

            Case 2 'flare

                ' BSideHem is first reset to the hip X on the hem line, so the angle and leg
                ' length come from the vertical side line; rotating by +dAngle mirrors the front's
                ' -dAngle.
                BSideHem.X = BSideHip.X
                BSideHem.Y = 0
                dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
                LegLength = LINELENGTH(BSideWaist, BSideHem)
                Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
                Call AddLineBP(BSideWaist, BSideHem)
                ' The hem curve helper sits 3 in from x = -gdBodyWidth at hem level, and the curve
                ' runs from center-back hem to side hem, the reverse order of the front.
                dpP1.X = 0 - (gdBodyWidth - 3)
                dpP1.Y = 0
                'reversed point
                Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
                gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
                If udtSetting.SeamAll > 0 Then
                    Call DrawSheathFlaredBackHemline(BSideWaist, BSideHem, 0)
                    Call AddSeams(LNBackLayer, colLBack, True)
                End If

            Case 3 'fan
                BSideHem.X = BSideHip.X - 1
                BSideHem.Y = 0
                Call AddLineBP(BSideWaist, BSideHem)
                Select Case udtStyle.TrainStyle
                    Case 1
                        Call CutOnTrainStraightBack(CbHem, BSideHem)
                    Case Else
                        Call SkirtBackHemShapes(CbHem, BSideHem)
                End Select
                If udtSetting.SeamAll > 0 Then
                    Call AddSeams(LNBackLayer, colLBack, True)
                End If

        End Select

        ' This label uses DrawText rather than DrawStyleText, placed 4 in from x = -gdBodyWidth.
        dpP0.X = 0 - (gdBodyWidth - 4)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, LNBackLayer)

        ' GetSeparatePiecesBackOffset overwrites dpP0 with the offset that SeparatePieces then
        ' applies to the back layer.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(LNBackLayer, dpP0)

    End Sub

    ''' <summary>
    ''' Front piece whose side curves from side waist to side hip through an arc with its helper
    ''' point 0.25 above the hip, plus a filled rectangle marking at the hip. Side X values are used
    ''' as fetched, the hem is always finished by SkirtFrontHemShapes with no sweep or train
    ''' options, and errors go to GeneralError as in the other fronts.
    ''' </summary>
    Friend Sub HipHuggerSkirtFront()

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            Select Case udtStyle.HemShape
                Case 8
                    Call GetFrontFishTailHem(CfHem, FSideHem)
                Case Else
                    Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            End Select

            'Draw seams and cutting lines
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            'front waistline and side seam
            dpP1.X = 0
            dpP1.Y = CfWaistPt.Y
            ' The waist is always one straight line here, and gdFWaistLength is measured from side
            ' to center front.
            Call AddLineBP(FSideWaist, CfWaistPt)
            gdFWaistLength = LINELENGTH(FSideWaist, CfWaistPt)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FSideHip)

            Call FilledRectangleMarking(FSideHip)

            If udtStyle.SsBoxPleat Then
                Call DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                Call AddLineBP(FSideHip, FSideHem)
            End If

            Call SkirtFrontHemShapes(CfHem, FSideHem)

            If udtMeas.SeatedFigure Then Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)

            If udtStyle.FKickPleat Then Call DrawFrontKickPleat(0)

            ' Seam allowances come after the crotch tuck and kick pleat in this routine, the
            ' reverse of the vertical-side front.
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(LNFrontLayer, colLFront, True)
            End If

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, LNFrontLayer)

        Catch ex As Exception
            Dim ss As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ss, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of the curved-hip front: straight waist from center back to side, the same
    ''' 0.25 hip arc, a marking at the side hip, seams, label and layer separation, with no Try
    ''' block.
    ''' </summary>
    Friend Sub HipHuggerSkirtBack()

        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        Select Case udtStyle.HemShape
            Case 8
                Call GetBackFishTailHem(CbHem, BSideHem)
            Case Else
                Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        End Select

        'Draw seams and cutting lines
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        'back waistline
        Call AddLineBP(CbWaistPt, BSideWaist)
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        Call AddArcBP(BSideWaist, dpP1, BSideHip)

        If udtStyle.SsBoxPleat Then
            Call DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            Call AddLineBP(BSideHip, BSideHem)
        End If

        Call FilledRectangleMarking(BSideHip)

        Call SkirtBackHemShapes(CbHem, BSideHem)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(LNBackLayer, colLBack, True)
        End If

        ' The label sits 2 in from x = -gdBodyWidth and 6 below the center-back waist.
        dpP0.X = 0 - (gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 6
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, LNBackLayer)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(LNBackLayer, dpP0)

    End Sub

    ''' <summary>
    ''' Front piece with a rectangular notch for an inset pleat panel: waist darts or elastic, a
    ''' curved side to the hip, then down to panel height, across to the notch's inner edge, and
    ''' down to the hem. It sets the module-level dPanelHeight and FInsetLength that the matching
    ''' back routine reads.
    ''' </summary>
    Friend Sub InsetPleatsSkirtSideFront()

        Try
            Call GetLayer(iLayerNum, colLayerColor, 1)
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' Elastic casing draws elastic darts and fills the dart points; otherwise 1, 2 or 3
            ' waist darts are drawn by count, and any other count draws none.
            Select Case udtStyle.LWaist
                Case WaistStyle.elasticCasing
                    'elastic casing
                    Call DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                Case Else
                    If udtStyle.NumFWaistDarts = 1 Then
                        Call DrawOneFrontSkirtDart()
                    ElseIf udtStyle.NumFWaistDarts = 2 Then
                        Call DrawTwoFrontSkirtDarts()
                    ElseIf udtStyle.NumFWaistDarts = 3 Then
                        Call DrawThreeFrontSkirtDarts()
                    End If
            End Select

            ' Panel height is KickPleatHeight capped at the side hip height, so the notch never
            ' rises above the hip. Example: 12 with the hip at 18 stays 12; 20 becomes 18.
            dPanelHeight = udtSetting.KickPleatHeight
            If dPanelHeight > FSideHip.Y Then
                dPanelHeight = FSideHip.Y
            End If
            ' DartPt1.X is reset to FCwd plus FDart left of x = 0, replacing whatever the dart
            ' routines left there; this is the notch's inner edge, and FInsetLength is the notch
            ' width at panel height.
            DartPt1.X = 0 - (FCwd + FDart)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP0.X = FSideHip.X
            dpP0.Y = dPanelHeight
            Call AddLineBP(FSideHip, dpP0)
            dpP0.X = FSideHip.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = dPanelHeight
            Call AddLineBP(dpP0, dpP1)
            FInsetLength = LINELENGTH(dpP0, dpP1)
            dpP0.X = DartPt1.X
            dpP0.Y = dPanelHeight
            dpP1.X = DartPt1.X
            dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)
            ' The side hem moves to the notch's inner edge, so the hem and gdHemLength run only
            ' from there to center front.
            FSideHem.X = DartPt1.X
            FSideHem.Y = 0
            Call DrawHemline(FSideHem, CfHem)

            gdHemLength = LINELENGTH(FSideHem, CfHem)

            If udtMeas.SeatedFigure Then Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)

            If udtSetting.SeamAll > 0 Then Call DrawStraightFrontHemline(FSideHem)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(LNFrontLayer, colLFront, True)
            End If

            If udtStyle.FKickPleat Then Call DrawFrontKickPleat(0)

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, LNFrontLayer)

        Catch ex As Exception
            Dim ss As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(ss, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back counterpart of the inset-pleat front. It relies on dPanelHeight and FInsetLength left
    ''' by InsetPleatsSkirtSideFront, so that routine must run first; otherwise the panel height and
    ''' final offset use whatever those shared values hold.
    ''' </summary>
    Friend Sub InsetPleatsSkirtSideBack()
        ' INSET PLEATS ON SIDE BACK
        'calc skirt lengths

        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        'Draw seams and cutting lines
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        'back waistline
        Select Case udtStyle.LWaist
            ' Elastic backs pass only the side waist; other styles draw 1, 2 or 3 back darts and
            ' none for any other count.
            Case WaistStyle.elasticCasing
                'Side back elastic
                Call DrawElasticBackSkirtDarts(BSideWaist)
            Case Else
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        Call DrawOneBackSkirtDart()
                    Case 2
                        Call DrawTwoBackSkirtDarts()
                    Case 3
                        Call DrawThreeBackSkirtDarts()
                End Select
        End Select

        ' The back notch's inner edge lies BCwd plus half of BDart in from x = -gdBodyWidth.
        ' Example: body width 20, BCwd 3 and BDart 1 give -(20 - 3.5) = -16.5.
        BDartPt1.X = 0 - (gdBodyWidth - (BCwd + BDart / 2))

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        Call AddArcBP(BSideWaist, dpP1, BSideHip)
        dpP0.X = BSideHip.X
        dpP0.Y = dPanelHeight
        Call AddLineBP(BSideHip, dpP0)
        dpP0.X = BSideHip.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = dPanelHeight
        Call AddLineBP(dpP0, dpP1)
        BInsetLength = LINELENGTH(dpP0, dpP1)
        dpP0.X = BDartPt1.X
        dpP0.Y = dPanelHeight
        dpP1.X = BDartPt1.X
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)
        BSideHem.X = BDartPt1.X
        BSideHem.Y = 0

        Call DrawHemline(CbHem, BSideHem)
        ' The back hemline runs from the center-back hem to the notch edge, plus gdBHemlineExt.
        gdBHemline = LINELENGTH(CbHem, BSideHem) + gdBHemlineExt

        If udtSetting.SeamAll > 0 Then
            Call DrawStraightBackHemline(BSideHem)
            Call AddSeams(LNBackLayer, colLBack, True)
        End If

        ' Dresses key the back kick pleat on BClosure 1 and skirts on LClosure 4; both also need
        ' no hemline treatment and BKickPleat.
        Select Case giGarmentType
            Case GarmentType.AboveKneesDress, GarmentType.LongDress
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat Then Call DrawBackKickPleat(0)
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat Then Call DrawBackKickPleat(0)
        End Select

        dpP0.X = 0 - (gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, LNBackLayer)

        ' The back layer shifts left by the front inset width plus seven pleat widths. Example:
        ' FInsetLength 4 and PleatWidth 1.5 give -(4 + 10.5) = -14.5.
        dpP0.X = 0 - (FInsetLength + (7 * udtSetting.PleatWidth))
        dpP0.Y = 0
        Call SeparatePieces(LNBackLayer, dpP0)

        ' The inset panel itself is drawn after the back layer has been moved.
        Call SideseamInsetPanel()

    End Sub

End Module
