''' <summary>
''' Draws the side seams, hemlines, darts, pleats and hem allowances of sheath skirt pattern pieces
''' (front and back, plain and princess) onto the active CAD drawing. The Draw* entry routines pick
''' a drawing routine from the hem shape, garment type, upper length and hemline sweep. Each drawing
''' routine sets a layer and colour, fixes hip and hem points, then adds lines and arcs in order.
''' The routines share module-level points such as FSideHip, FSideHem, CfHem and the scratch points
''' dpP0 and dpP1, so values left by one call can be read by a later one. Several routines also
''' publish hem lengths in globals such as gdFHemline and gdBHemline.
''' </summary>
Module modSheathSkirts
    ''' <summary>
    ''' Side point of the back action pleat. It is the side hem raised by KickPleatHeight, and the
    ''' side seam ends there instead of at the hem when a box pleat is selected.
    ''' </summary>
    Private PleatSidePt As Point2d
    Private FDartPt As Point2d
    Private BDartPt As Point2d
    Private FCenterHem As Point2d
    Private BCenterHem As Point2d
    Private SideFrontHem As Point2d
    Private SideBackHem As Point2d
    Private SideFLDartPoint As Point2d
    Private SideBLDartPoint As Point2d
    ''' <summary>
    ''' Side hem height that the princess and action-pleat routines read as the Y of the side hem
    ''' when WaistFit is 3. The princess flared front also reads it as its starting side hem Y.
    ''' </summary>
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double


    Private FSideWaist As Point2d

    ''' <summary>
    ''' Scratch points shared by nearly every routine for arc guides, pleat corners and
    ''' seam-allowance ends. They are usually assigned just before the call that reads them, so no
    ''' routine should expect a value to survive from an earlier step.
    ''' </summary>
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    Private FLDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private FMidHip As Point2d
    Private BMidHip As Point2d
    ''' <summary>
    ''' Front side hip point at Y = -HipDepth. DrawSheathFrontSkirt sets it from the body side; the
    ''' straight and flared front routines then read it, or overwrite its X when WaistFit is 3.
    ''' </summary>
    Private FSideHip As Point2d
    ''' <summary>
    ''' Back counterpart of FrontFinLength: -FinLength less CbExtension, so FinLength 22 and
    ''' CbExtension 0.5 give -22.5.
    ''' </summary>
    Private BackFinLength As Double

    Private BArmDepth As Point2d
    Private UDartPoint As Point2d
    Private RDartPoint As Point2d
    Private LDartPoint As Point2d
    Private DartPoint As Point2d
    Private Cwd As Double
    ''' <summary>
    ''' Hem depth used by the waist routines: SeamAll for garment type 3 and HemWidth for all other
    ''' types. SheathFlaredSkirtForWaist reads it without setting it, so it keeps whatever an
    ''' earlier straight waist routine stored.
    ''' </summary>
    Private HemAllowance As Double
    Private lReturnVal As Long, dFlareAngle As Double
    ''' <summary>
    ''' Length scratch value. It is set to a segment's length just before LinePt so the placed point
    ''' keeps that distance. In the action panel routine it also carries the side hem arc length
    ''' into the gdBHemline sum.
    ''' </summary>
    Private LegLength As Double
    Private FWaist As Double
    Private Dart As Double
    Private Depth As Double
    ''' <summary>
    ''' Centre-front hem point filled by CalcFrontSkirtHemline. It is read as the start of the front
    ''' hemline curve, as the centre point for the hem shapes, and as the height handed to
    ''' DrawFrontKickPleat.
    ''' </summary>
    Private CfHem As Point2d
    Private CbHem As Point2d
    ''' <summary>
    ''' Flare rotation in radians from INCHtoRAD, shared by the flared routines. The princess flared
    ''' routines reuse the side panel's value when they turn the centre panel's hem corner. The
    ''' waist routines take their own dAngle parameter, which hides this field.
    ''' </summary>
    Private dAngle As Double
    Private SideHem As Point2d
    Private FSideHem As Point2d
    Private SideHip As Point2d
    Private BSideHem As Point2d
    Private BSideHip As Point2d
    Private SideFlare As Point2d
    Private CenterHip As Point2d
    Private CenterHem As Point2d
    Private FWDart As Double
    Private FWDart2 As Double
    Private BWDart As Double
    Private BWaistDart As Double
    Private FArmDepth As Point2d
    Private FChest As Double
    Private BChest As Double

    Private ReturnVal As Boolean
    Private BSideWaist As Point2d
    'Local variables used for tapered hemlines.
    Private Int1, Int2 As Point2d
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d
    Private P4 As Point2d, P5 As Point2d, P6 As Point2d
    Private P7 As Point2d
    ''' <summary>
    ''' Y of the front hem, negative below the waist. It is -FinLength, or -(HipDepth - RaiseWaist)
    ''' for garment type 3 in the waist routines. The princess flared front also subtracts
    ''' CfExtension, so FinLength 22 and CfExtension 1 give -23.
    ''' </summary>
    Private FrontFinLength As Double
    Private FHip, BHip, BWaist As Double
    Private WDartLength As Double
    ''' <summary>
    ''' Entry point for a plain front sheath skirt. It first sets FSideHip from the body side: side
    ''' 0 puts the hip at X = -FHip and side 1 at +FHip, both at Y = -HipDepth. HemShape 2 goes to
    ''' the shirt-tail front. Otherwise garment types 3 and 14 with ULength 4 always get the
    ''' straight skirt, and every other case follows HemlineSweep: 1 or 3 gives straight, 2 gives
    ''' flared, and any other value draws nothing. The FSideWaist parameter hides the module field
    ''' of the same name.
    ''' </summary>
    Friend Sub DrawSheathFrontSkirt(ByVal FSideWaist As Point2d, _
        ByVal FHip As Double)

        'Set local variables and determine the hip point
        Select Case giFBodySide
            Case 0
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select

        'Sheath skirt has side front hemline shape
        Select Case udtStyle.HemShape
            Case 2
                ' The shirt-tail routine receives only the side waist and the hip width, not the
                ' FSideHip point computed above.
                modSheathHemlineShapes.ShirtTailHemFront(FSideWaist, FHip)
            Case Else
                Select Case giGarmentType 'Check if jacket
                    Case 3, 14
                        Select Case udtStyle.ULength
                            Case 4 'or leotard
                                SheathStraightSkirtFront(FSideWaist, FHip)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        SheathStraightSkirtFront(FSideWaist, FHip)
                                    Case 2
                                        ' CalcFrontSkirtHemline runs first so that CfHem and
                                        ' FSideHem hold hem points before SheathFlaredSkirtFront
                                        ' takes them. Because the module fields themselves are
                                        ' passed by reference, the flared routine's changes to
                                        ' FSideHem remain in module state afterwards.
                                        modSkirtHemlineShapes.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                                        SheathFlaredSkirtFront(CfHem, FSideWaist, FSideHip, FSideHem)
                                End Select
                        End Select
                    Case Else 'all others
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                SheathStraightSkirtFront(FSideWaist, FHip)
                            Case 2
                                modSkirtHemlineShapes.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                                SheathFlaredSkirtFront(CfHem, FSideWaist, FSideHip, FSideHem)
                        End Select
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Back counterpart of DrawSheathFrontSkirt. Back X positions are offset by gdBodyWidth: side 0
    ''' sets BSideHip.X to -(gdBodyWidth - BHip) and side 1 to -(gdBodyWidth + BHip). With
    ''' gdBodyWidth 20 and BHip 9 that gives -11 or -29. The same hem shape, garment, length and
    ''' sweep tests then choose the shirt-tail, straight or flared back routine.
    ''' </summary>
    Friend Sub DrawSheathBackSkirt(ByVal BSideWaist As Point2d, ByVal BHip As Double)

        'Set local variables, determine the hip point
        Select Case giBBodySide
            Case 0
                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = -udtSetting.HipDepth
            Case 1
                BSideHip.X = -(gdBodyWidth + BHip)
                BSideHip.Y = -udtSetting.HipDepth
        End Select

        'Sheath skirt has side front hemline shape
        Select Case udtStyle.HemShape
            Case 2
                ' As on the front, the shirt-tail back gets the side waist and hip width rather
                ' than the BSideHip point set above.
                modSheathHemlineShapes.ShirtTailHemBack(BSideWaist, BHip)
            Case Else
                Select Case giGarmentType 'Check if jacket
                    Case 3, 14
                        Select Case udtStyle.ULength
                            Case 4 'or leotard
                                SheathStraightSkirtBack(BSideWaist, BHip)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        SheathStraightSkirtBack(BSideWaist, BHip)
                                    Case 2
                                        ' The back hem points are computed into CbHem and BSideHem
                                        ' first, and SheathFlaredSkirtBack then receives those
                                        ' module fields by reference and moves BSideHem to the
                                        ' flared corner.
                                        modSkirtHemlineShapes.CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
                                        SheathFlaredSkirtBack(CbHem, BSideWaist, BSideHip, BSideHem)
                                End Select
                        End Select
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                SheathStraightSkirtBack(BSideWaist, BHip)
                            Case 2
                                modSkirtHemlineShapes.CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
                                SheathFlaredSkirtBack(CbHem, BSideWaist, BSideHip, BSideHem)
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Chooses the drawing routine for a princess-seamed front. Unlike the plain front, only
    ''' garment type 3 gets the ULength 4 test. Any HemlineSweep other than 1 or 3 falls to the
    ''' flared routine instead of drawing nothing. WaistLeftDart and FSideWaist are by reference, so
    ''' a called routine that also takes them by reference can change the caller's points.
    ''' </summary>
    Friend Sub DrawSheathPrincessFrontSkirt(ByVal FUDartPoint As Point2d, _
        ByVal WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, _
        ByRef FSideWaist As Point2d, ByVal FHip As Double)

        'Sheath skirt has side front hemline shape
        Select Case udtStyle.HemShape
            Case 2
                ' HemShape 2 passes every dart and waist point to the princess shirt-tail routine,
                ' and none of the straight or flared logic below runs.
                modSheathHemlineShapes.SheathPrincessShirtTailHemShapeFront(FUDartPoint, _
                    WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            Case Else
                Select Case giGarmentType
                    Case 3
                        Select Case udtStyle.ULength
                            Case 4 'or leotard
                                SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
                                    Case Else
                                        SheathPrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                                End Select
                        End Select
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
                            Case Else
                                SheathPrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                        End Select
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Back princess selector with the same branching as the front princess selector. The straight
    ''' back routine receives the upper dart point first. The flared back routine receives
    ''' WaistLeftDart before WaistRightDart, which matches the parameter order each routine
    ''' declares.
    ''' </summary>
    Friend Sub DrawSheathPrincessBackSkirt(ByVal BUDartPoint As Point2d, _
        ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d, _
        ByVal BSideWaist As Point2d, ByVal BHip As Double)

        Select Case udtStyle.HemShape
            Case 2
                modSheathHemlineShapes.SheathPrincessShirtTailHemShapeBack(BUDartPoint, WaistRightDart, _
                    WaistLeftDart, BSideWaist, BHip)
            Case Else
                Select Case giGarmentType
                    Case 3
                        Select Case udtStyle.ULength
                            Case 4 'leotard or jacket
                                SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                                    Case Else
                                        SheathPrincessFlaredSkirtBack(BUDartPoint, WaistLeftDart, WaistRightDart, BSideWaist, BHip)
                                End Select
                        End Select
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case 1, 3
                                SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                            Case Else
                                SheathPrincessFlaredSkirtBack(BUDartPoint, WaistLeftDart, WaistRightDart, BSideWaist, BHip)
                        End Select
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Chooses the back drawing for an action-pleat skirt. Garment type 2 always gets the straight
    ''' routine. For other garments, HemlineSweep 1 or 3 is straight and every other value goes to
    ''' the flared action panel. No hem shape test is made, so HemShape 2 never reaches a shirt-tail
    ''' routine from here.
    ''' </summary>
    Friend Sub DrawSheathActionPleatBackSkirt(ByVal MidBSideWaist As Point2d, _
        ByVal BSideWaist As Point2d, _
        ByVal BHip As Double)

        Select Case giGarmentType 'Check if jacket
            Case 2 'or leotard
                ' MidBSideWaist is the inner top corner of the side panel, and both drawing
                ' routines place the centre hem directly below it.
                SheathActionPleatStraightSkirtBack(MidBSideWaist, BSideWaist, BHip)
            Case Else
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        SheathActionPleatStraightSkirtBack(MidBSideWaist, BSideWaist, BHip)
                    Case Else
                        SheathActionPanelFlaredSkirtBack(MidBSideWaist, BSideWaist, BHip)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Draws the side seam, optional box pleat, hem shapes, kick pleat and crotch tuck of a
    ''' straight front sheath skirt. The side seam depends on where the hem falls: at or above the
    ''' dart depth, exactly on the hip line, between the two, or below the hip. Hip-fitted waists
    ''' (WaistFit 1 or 2) pass the hem through CalcFrontSideHemInt and may draw an arc. WaistFit 3
    ''' draws straight lines.
    ''' </summary>
    Friend Sub SheathStraightSkirtFront(ByRef FSideWaist As Point2d, ByVal FHip As Double)

        ' This is an exact string comparison, so any other spelling or letter case goes down the
        ' normal path.
        If udtStyleText.UStyle = "Side Placket" Then
            SheathStraightSkirtFrontForSidePlacket(FSideWaist, FHip, 100, colUFront)
            Exit Sub
        End If

        'Set skirt layer
        Select Case giGarmentType 'Check if jacket
            ' Garment types 1, 2, 4 and 14 draw on layer 100 with colUFront, and types 3 and 8
            ' choose by component flag. Types 5, 6 and 7 leave the layer and colour unchanged, so
            ' their lines go wherever the last SetLayer call pointed.
            Case 1, 2, 4, 14
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)

            Case 3, 8
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                    Case Else
                        'not neccessary
                End Select
            Case 5
            Case 6
            Case 7
        End Select

        'Determine side hip point
        If udtStyle.WaistFit = 3 Then
            ' With WaistFit 3 the side is straight, so the hip X is pulled in to the side waist X.
            ' For garment type 3 with ULength 3, the side waist is first replaced by the global
            ' gdpFSideWaist. Because FSideWaist is by reference, the caller also sees the new X.
            If giGarmentType = 3 And udtStyle.ULength = 3 Then
                FSideWaist.X = gdpFSideWaist.X
                FSideHip.X = gdpFSideWaist.X
            Else
                FSideHip.X = FSideWaist.X
            End If

            FSideHip.Y = -udtSetting.HipDepth
        End If

        'Determine if pants have a straight hemline or a flared
        'hemline.
        Select Case giGarmentType
            ' For garment type 3, only component flags 1, 2, 3 and 5 compute the hem. Any other
            ' flag leaves CfHem and FSideHem holding their earlier values, and the drawing below
            ' uses those.
            Case 3 'and shorts
                Select Case giComponentFlag
                    Case 1, 2, 3
                        modSkirtHemlineShapes.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                    Case 5
                        modSkirtHemlineShapes.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                    Case Else
                        'Other pant components
                End Select

            Case Else
                modSkirtHemlineShapes.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

        End Select

        'Determine if point is for a sheath skirt with a hip
        'curvature or a straight hemline.
        If FSideHem.Y >= -udtSetting.LFDartLength Then
            ' First case: the hem is at or above the dart depth. Y is negative downward, so with
            ' LFDartLength 4 a hem at -3 qualifies. For fitted waists, CalcFrontSideHemInt runs
            ' before drawing, so its result sets where the side line ends.
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                'Determine the hemline intersection
                CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
            End If
            ' Side 0 places the hip at negative X. A line is drawn when the waist lies inside the
            ' hem point (waist X less than hem X) or within 0.1 of it; otherwise an arc bends
            ' through a guide 0.25 above the hem. Example: waist X -8.0 and hem X -9.0 give an
            ' arc, while waist X -9.05 and hem X -9.0 give a line. Each draw is skipped when both
            ' ends share a Y.
            Select Case giFBodySide
                Case 0
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        'Check for skirt with a hip hugging curvature.
                        If (FSideWaist.X < FSideHem.X) Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, _
                                dpP1, FSideHem)
                        End If
                    Else
                        If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    End If

                ' Side 1 mirrors side 0: a waist X greater than the hem X counts as inside and
                ' gets a straight line.
                Case 1
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        If (FSideWaist.X > FSideHem.X) Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, _
                                dpP1, FSideHem)
                        End If
                    Else
                        If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    End If
            End Select

        ElseIf FSideHem.Y = -udtSetting.HipDepth Then
            ' Second case: the hem lies exactly on the hip line, and the side hem takes the hip's
            ' Y. This is an exact Double comparison, so a computed hem of -7.9999 with HipDepth 8
            ' falls to the next case instead.
            FSideHem.Y = FSideHip.Y
            Select Case giFBodySide
                Case 0
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        'Check for skirt with a hip hugging curvature.
                        If (FSideWaist.X < FSideHem.X) Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, _
                                dpP1, FSideHem)
                        End If
                    Else
                        If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    End If

                Case 1
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        If (FSideWaist.X > FSideHem.X) Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, _
                                dpP1, FSideHem)
                        End If
                    Else
                        If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    End If
            End Select
        ElseIf FSideHem.Y > -udtSetting.HipDepth Then
            ' Third case: the hem sits between the dart depth and the hip line, for example
            ' HipDepth 8 and LFDartLength 4 with the hem at -6. Drawing follows the same rules as
            ' the first case.
            If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                'Determine the hemline intersection
                CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
            End If
            Select Case giFBodySide
                Case 0
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        'Check for skirt with a hip hugging curvature.
                        If (FSideWaist.X < FSideHem.X) Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, _
                                dpP1, FSideHem)
                        End If
                    Else
                        If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    End If

                Case 1
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        If (FSideWaist.X > FSideHem.X) Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, _
                                dpP1, FSideHem)
                        End If
                    Else
                        If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    End If
            End Select
        Else
            ' Last case: the hem is below the hip. The seam is drawn in two parts, waist to hip
            ' and then hip to hem or pleat, with dpP1 as a guide 0.25 above the hip. Here the
            ' inside test compares the waist with FSideHip, not FSideHem.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Select Case giFBodySide
                Case 0
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        If (FSideWaist.X < FSideHip.X) Then
                            AddLineBP(FSideWaist, FSideHip)
                        ElseIf Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHip)
                        Else
                            AddArcBP(FSideWaist, _
                                dpP1, FSideHip)
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHip)
                    End If

                Case 1
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        If (FSideWaist.X > FSideHip.X) Then
                            AddLineBP(FSideWaist, FSideHip)
                        ElseIf Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHip)
                        Else
                            AddArcBP(FSideWaist, dpP1, FSideHip)
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHip)
                    End If
            End Select

            ' Box pleat. The pleat edge runs PleatWidth outside the hip-to-hem side, so with
            ' FSideHip.X -9 and PleatWidth 2 on side 0 it lies at X -11. A short line closes the
            ' pleat at the hip, and the hemline is drawn across the pleat's width.
            If udtStyle.SsBoxPleat = True Then
                'Check for hip and hemline point
                DrawMarkings(FSideHip, FSideHem)

                'Draw side hemline and pleat
                Select Case giFBodySide
                    Case 0
                        'Top line
                        dpP0.X = FSideHip.X - udtSetting.PleatWidth
                        dpP0.Y = FSideHip.Y
                        dpP1.X = FSideHem.X - udtSetting.PleatWidth
                        dpP1.Y = FSideHem.Y
                        modFunctionCalls.AddLineBP(dpP0, dpP1)

                        'Bottom line
                        dpP0.X = FSideHip.X - udtSetting.PleatWidth
                        dpP0.Y = FSideHip.Y
                        modFunctionCalls.AddLineBP(dpP0, FSideHip)

                        dpP0.X = FSideHem.X - udtSetting.PleatWidth
                        dpP0.Y = FSideHem.Y
                        DrawHemline(dpP0, FSideHem)

                        'Check for seam allowance
                        If udtSetting.SeamAll > 0 Then
                            ' Hem allowance box: a vertical edge SeamAll beyond the pleat drops
                            ' HemWidth below the hem, then a line at hem minus HemWidth runs back
                            ' to the side hem X. Side 0 builds toward negative X and side 1 toward
                            ' positive X.
                            dpP0.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                            dpP0.Y = FSideHem.Y
                            dpP1.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = FSideHem.X
                            dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                            dpP1.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)
                        End If

                    Case 1
                        'Top line
                        dpP0.X = FSideHip.X + udtSetting.PleatWidth
                        dpP0.Y = FSideHip.Y
                        dpP1.X = FSideHem.X + udtSetting.PleatWidth
                        dpP1.Y = FSideHem.Y
                        modFunctionCalls.AddLineBP(dpP0, dpP1)

                        'Bottom line
                        dpP0.X = FSideHip.X + udtSetting.PleatWidth
                        dpP0.Y = FSideHip.Y
                        modFunctionCalls.AddLineBP(dpP0, FSideHip)

                        dpP0.X = FSideHem.X + udtSetting.PleatWidth
                        dpP0.Y = FSideHem.Y
                        DrawHemline(dpP0, FSideHem)

                        'Check for seam allowance
                        If udtSetting.SeamAll > 0 Then
                            dpP0.X = FSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                            dpP0.Y = FSideHem.Y
                            dpP1.X = FSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)

                            dpP0.X = FSideHem.X
                            dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                            dpP1.X = FSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                            DrawHemlineSeam(dpP0, dpP1)
                        End If
                End Select

            Else
                ' Without a pleat, the side seam simply continues straight from the hip to the
                ' hem.
                AddLineBP(FSideHip, FSideHem)
            End If
        End If

        'Check for skirt hemline shapes (notched, waisted, scalloped)
        modSkirtHemlineShapes.SkirtFrontHemShapes(CfHem, FSideHem)

        'Add kick pleat
        If udtStyle.FKickPleat = True Then DrawFrontKickPleat(CfHem.Y)

        'Add crotch tuck
        If udtMeas.SeatedFigure And Not udtStyle.ULength = 4 And _
            udtSetting.FinLength > udtSetting.HipDepth + 4 Then
            ' The crotch tuck needs a seated figure, ULength other than 4, and FinLength more than
            ' 4 past HipDepth, so HipDepth 8 needs FinLength over 12. The tuck runs along the hip
            ' line from centre front at X 0 to FSideHip.
            dpP0.X = 0#
            dpP0.Y = FSideHip.Y
            modSkirtStyles.DrawSkirtCrotchTuck(dpP0, FSideHip)
        End If

    End Sub

    ''' <summary>
    ''' Back counterpart of SheathStraightSkirtFront, using layer 104 with colUBack, a local udtHem
    ''' for the centre hem, and X tests mirrored per body side. In the below-hip case the box pleat
    ''' is built toward positive X with no body-side test.
    ''' </summary>
    Friend Sub SheathStraightSkirtBack(ByRef BSideWaist As Point2d, ByVal BHip As Double)

        ' udtHem is local, so the centre-back hem found here is used only by this call's hem
        ' shapes. The module field CbHem is not touched.
        Dim udtHem As Point2d
        If udtStyleText.UStyle = "Side Placket" Then
            SheathStraightSkirtBackForSidePlacket(BSideWaist, BHip, 104, colUBack)
            Exit Sub
        End If


        'Set layer and color based on garment
        Select Case giGarmentType
            Case 1, 2, 4, 14
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)

            Case 3, 8
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                    Case Else
                        'not neccessary.
                End Select
            Case 5
            Case 6
            Case 7
        End Select

        'Determine side hip point
        If udtStyle.WaistFit = 3 Then
            ' As on the front, WaistFit 3 straightens the side. For garment type 3 with ULength 3,
            ' the side waist is first taken from gdpBSideWaist and returned through the
            ' by-reference parameter.
            If giGarmentType = 3 And udtStyle.ULength = 3 Then
                BSideWaist.X = gdpBSideWaist.X
                BSideHip.X = gdpBSideWaist.X
            Else
                BSideHip.X = BSideWaist.X
            End If

        End If

        'Determine if pants have a straight hemline or a flared
        'hemline.

        Select Case giGarmentType
            Case 3
                Select Case giComponentFlag 'and shorts
                    Case 1, 2, 3
                        modSkirtHemlineShapes.CalcBackSkirtHemline(udtHem, BSideHip, BSideHem)
                    Case 5
                        modSkirtHemlineShapes.CalcBackSkirtHemline(udtHem, BSideHip, BSideHem)
                    Case Else
                        'Other pant components
                End Select

            Case Else
                modSkirtHemlineShapes.CalcBackSkirtHemline(udtHem, BSideHip, BSideHem)

        End Select

        'Determine if point is for a sheath skirt with a hip
        'curvature or a straight hemline.
        If BSideHem.Y >= -udtSetting.LBDartLength Then
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                'Determine the hemline intersection
                CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            End If
            ' On the back, side 0 treats a waist X greater than the hem X as inside and draws a
            ' line. Otherwise the 0.1 tolerance and the 0.25 arc guide work as on the front.
            If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                Select Case giBBodySide
                    Case 0
                        If (BSideWaist.X > BSideHem.X) Then
                            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            If (BSideWaist.Y <> BSideHem.Y) Then
                                If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                            End If
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Case 1
                        If (BSideWaist.X < BSideHem.X) Then
                            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                End Select
            Else
                If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
            End If

        ElseIf BSideHem.Y = -udtSetting.HipDepth Then
            ' Exact hip-line case: BSideHem.Y takes BSideHip.Y before any drawing.
            BSideHem.Y = BSideHip.Y
            Select Case giBBodySide
                Case 0
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        If (BSideWaist.X > BSideHem.X) Then
                            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Else
                        If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                    End If

                Case 1
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        If (BSideWaist.X < BSideHem.X) Then
                            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Else
                        If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                    End If
            End Select
        ElseIf BSideHem.Y > -udtSetting.HipDepth Then
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                'Determine the hemline intersection
                CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            End If
            Select Case giBBodySide
                Case 0
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        If (BSideWaist.X > BSideHem.X) Then
                            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Else
                        If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                    End If

                Case 1
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        If (BSideWaist.X < BSideHem.X) Then
                            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    Else
                        If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
                    End If
            End Select
        Else
            ' Below-hip case. There is no 0.1 tolerance here: the waist X is compared with the
            ' guide X, which equals BSideHip.X. Any waist that is not strictly inside gets an arc
            ' through the guide.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Select Case giBBodySide
                Case 0
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        If (BSideWaist.X > dpP1.X) Then
                            AddLineBP(BSideWaist, BSideHip)
                        Else
                            AddArcBP(BSideWaist, dpP1, BSideHip)
                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHip)
                    End If

                Case 1
                    If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                        If (BSideWaist.X < dpP1.X) Then
                            AddLineBP(BSideWaist, BSideHip)
                        Else
                            AddArcBP(BSideWaist, dpP1, BSideHip)
                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHip)
                    End If
            End Select

            ' The pleat edge lies PleatWidth toward positive X, so with BSideHip.X -11 and
            ' PleatWidth 2 it is at -9. The seam-allowance box extends the same way.
            If udtStyle.SsBoxPleat = True Then
                'Draw side hemline and pleat
                'Top line
                DrawMarkings(BSideHip, BSideHem)

                dpP0.X = BSideHip.X + udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                dpP1.X = BSideHem.X + udtSetting.PleatWidth
                dpP1.Y = BSideHem.Y
                modFunctionCalls.AddLineBP(dpP0, dpP1)

                'Bottom line
                dpP0.X = BSideHip.X + udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                modFunctionCalls.AddLineBP(dpP0, BSideHip)

                dpP0.X = BSideHem.X + udtSetting.PleatWidth
                dpP0.Y = BSideHem.Y
                DrawHemline(dpP0, BSideHem)

                'Check for seam allowance
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y
                    dpP1.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = BSideHem.X
                    dpP0.Y = BSideHem.Y - udtSetting.HemWidth
                    dpP1.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                End If

            Else
                AddLineBP(BSideHip, BSideHem)
            End If
        End If

        ' The hem shapes use the local udtHem as the centre point. The kick pleat then receives
        ' BSideHem.Y, whereas the straight front passes CfHem.Y.
        modSkirtHemlineShapes.SkirtBackHemShapes(udtHem, BSideHem)

        'Add kick pleat
        If udtStyle.BKickPleat = True Then modMarkings.DrawBackKickPleat(BSideHem.Y)

    End Sub

    ''' <summary>
    ''' Side-placket front. The side drops straight from the side waist, because the hip X equals
    ''' the waist X and the hip sits at -HipDepth. The hem points come from CalcFrontSkirtHemline,
    ''' and DrawFrontSideVent draws the whole side edge on layer 100 with colUFront, which are set
    ''' directly here.
    ''' </summary>
    Friend Sub SheathStraightSkirtFrontForSidePlacket(ByVal FSideWaist As Point2d, ByVal FHip As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        'Sheath skirt with no slits
        FSideHip.X = FSideWaist.X
        FSideHip.Y = -udtSetting.HipDepth

        modSkirtHemlineShapes.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        ' The marking spans the full side from waist to hem before the vent is drawn over it.
        DrawMarkings(FSideWaist, FSideHem)
        DrawFrontSideVent(FSideHem.Y, FSideWaist, FSideHip, FSideHem, 100, colUFront)
        modSkirtHemlineShapes.SkirtFrontHemShapes(CfHem, FSideHem)

        'Add kick pleat
        If udtStyle.FKickPleat = True Then DrawFrontKickPleat(0)
    End Sub

    ''' <summary>
    ''' Back side-placket counterpart on layer 104 with colUBack. BSideHip takes the side waist X,
    ''' CbHem and BSideHem come from CalcBackSkirtHemline, and DrawBackSideVent draws the side edge
    ''' using the hem's Y.
    ''' </summary>
    Friend Sub SheathStraightSkirtBackForSidePlacket(ByVal BSideWaist As Point2d, ByVal BHip As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        BSideHip.X = BSideWaist.X

        modSkirtHemlineShapes.CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        DrawMarkings(BSideWaist, BSideHem)
        DrawBackSideVent(BSideHem.Y, BSideWaist, BSideHip, BSideHem, 104, colUBack)
        modSkirtHemlineShapes.SkirtBackHemShapes(CbHem, BSideHem)

        'Add kick pleat
        If udtStyle.BKickPleat = True Then DrawBackKickPleat(BSideHem.Y)
    End Sub

    ''' <summary>
    ''' Draws a flared front side seam and curved hemline. All four points are by reference, and
    ''' callers pass the module fields, so FSideHem ends as the flared hem corner. FlareDepth sets
    ''' where the flare starts: 0 turns the whole waist-to-hem line; a value below HipDepth starts
    ''' that far along the waist-to-hip arc; equal starts at the hip; a larger value first drops
    ''' FlareDepth - HipDepth below the hip. The angle comes from INCHtoRAD with HemFlare and is
    ''' negated on side 0.
    ''' </summary>
    Friend Sub SheathFlaredSkirtFront(ByRef CfHem As Point2d, ByRef FSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef FSideHem As Point2d)

        Dim dExtension As Double, dNeckExt As Double
        dNeckExt = 0#
        ' GetExtensions fills dExtension. Its only use here is the neckline 29 edge drawn from
        ' (dExtension, 0) down to the centre hem.
        GetExtensions(dExtension, dNeckExt)

        'Set layer
        Select Case giGarmentType 'Check if jacket
            Case 1, 2, 4, 14
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)

            Case 3, 8
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                    Case 5
                        gActiveCAD.SetLayer(-1, 108)
                        gActiveCAD.SetColor(-1, colLFront)
                    Case Else
                        'not neccessary.
                End Select
            Case 5
            Case 6
            Case 7
        End Select

        ' FlareDepth 0: the waist-to-hem line is turned about the side waist by the flare angle,
        ' keeping its length, and FSideHem becomes the turned end.
        If udtSetting.FlareDepth = 0# Then
            'Dart length equal to 0 inches.
            dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0
                    ' The sign flips between body sides so the two sides turn in opposite
                    ' directions.
                    LegLength = LINELENGTH(FSideWaist, FSideHem)
                    LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)

                Case 1
                    LegLength = LINELENGTH(FSideWaist, FSideHem)
                    LinePt(FSideWaist, FSideHem, LegLength, dAngle, FSideHem)
            End Select
            If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            ' Flare between waist and hip. With FlareDepth 3 and HipDepth 8, FMidHip is the point
            ' 3 along the waist-to-hip arc. The arc is drawn only that far, and the flared line
            ' starts at FMidHip, turned from a vertical that drops to hem height.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FMidHip)
            dpP1.X = FMidHip.X
            dpP1.Y = FMidHip.Y + 0.25

            AddArcBP(FSideWaist, dpP1, FMidHip)

            dpP1.X = FMidHip.X
            dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
            End Select

            AddLineBP(FMidHip, FSideHem)

        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            ' Flare starting exactly at the hip: the full waist-to-hip arc is drawn, and the
            ' turned line runs from FSideHip.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FSideHip, dpP1, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0
                    LegLength = LINELENGTH(FSideHip, dpP1)
                    LinePt(FSideHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FSideHip, dpP1)
                    LinePt(FSideHip, dpP1, LegLength, dAngle, FSideHem)
            End Select

            AddLineBP(FSideHip, FSideHem)

        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            ' Flare below the hip: an arc runs to the hip, then a straight run of FlareDepth -
            ' HipDepth continues toward the hem. FlareDepth 11 with HipDepth 8 gives 3. The flare
            ' starts from that FMidHip.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FMidHip)

            AddLineBP(FSideHip, FMidHip)

            dpP1.X = FMidHip.X
            dpP1.Y = FSideHem.Y
            dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FMidHip, dpP1)
                    LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
            End Select

            AddLineBP(FMidHip, FSideHem)

        End If

        'Draw front hemline
        Select Case giFBodySide
            ' The hemline is a curve from the centre hem to the flared side hem, guided by a point
            ' 3 to one side of CfHem at the same height. gdFHemline receives the arc length plus
            ' gdFHemlineExt.
            Case 0
                dpP1.X = CfHem.X - 3
                dpP1.Y = CfHem.Y
                DrawHemlineCurve(CfHem, dpP1, FSideHem)
                gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt
            Case 1
                dpP1.X = CfHem.X + 3
                dpP1.Y = CfHem.Y
                DrawHemlineCurve(CfHem, dpP1, FSideHem)
                gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt
        End Select

        ' Neckline style 29 adds an edge from the extension at waist level down to the centre hem.
        If udtStyle.FNeckline = 29 Then
            dpP0.X = dExtension
            dpP0.Y = 0#
            AddLineBP(dpP0, CfHem)
        End If

        'Draw hemline and sewing line
        If udtSetting.SeamAll > 0 Then
            'Draw hemline and seamline if there is any seam allowance.
            DrawSheathFlaredFrontHemline(FSideWaist, FSideHem, CfHem.Y)
        End If

        'Add kick pleat
        If udtStyle.FKickPleat = True Then DrawFrontKickPleat(CfHem.Y)

    End Sub

    ''' <summary>
    ''' Back counterpart of SheathFlaredSkirtFront on layer 104 or 112. The flare angle signs are
    ''' swapped relative to the front, so side 0 uses +dAngle. The hemline guide sits 3 on the
    ''' opposite side of CbHem from the front's guide. gdBHemline receives the back arc length plus
    ''' gdBHemlineExt. There is no neckline extension step.
    ''' </summary>
    Friend Sub SheathFlaredSkirtBack(ByRef CbHem As Point2d, ByRef BSideWaist As Point2d, ByRef BSideHip As Point2d, ByRef BSideHem As Point2d)

        'Set Layer
        Select Case giGarmentType 'Check if jacket
            Case 1, 2, 4, 14
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)

            Case 3, 8
                Select Case giComponentFlag
                    Case 1, 2, 3
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                    Case 5
                        gActiveCAD.SetLayer(-1, 112)
                        gActiveCAD.SetColor(-1, colLBack)
                    Case Else
                        'not neccessary.
                End Select
            Case 5
            Case 6
            Case 7
        End Select

        ' FlareDepth 0 on the back: the whole side line from BSideWaist is turned, and BSideHem is
        ' overwritten with the turned end.
        If udtSetting.FlareDepth = 0# Then
            'Dart length is equal to 0 inches
            dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BSideWaist, BSideHem)
                    LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)

                Case 1
                    LegLength = LINELENGTH(BSideWaist, BSideHem)
                    LinePt(BSideWaist, BSideHem, LegLength, -dAngle, BSideHem)
            End Select
            If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)


        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BMidHip)
            dpP1.X = BMidHip.X
            dpP1.Y = BMidHip.Y + 0.25
            AddArcBP(BSideWaist, dpP1, BMidHip)

            dpP1.X = BMidHip.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    ' Back side 0 uses +dAngle where the front uses -dAngle.
                    LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)
                Case 1
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select

            AddLineBP(BMidHip, BSideHem)

        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            AddArcBP(BSideWaist, dpP1, BSideHip)

            dpP1.X = BSideHip.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BSideHip, dpP1)
                    LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
                Case 1
                    LegLength = LINELENGTH(BSideHip, dpP1)
                    LinePt(BSideHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select

            AddLineBP(BSideHip, BSideHem)

        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            AddArcBP(BSideWaist, dpP1, BSideHip)
            Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BMidHip)

            AddLineBP(BSideHip, BMidHip)

            dpP1.X = BMidHip.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)
                Case 1
                    LegLength = LINELENGTH(BMidHip, dpP1)
                    LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
            End Select

            AddLineBP(BMidHip, BSideHem)
        End If

        'Draw hemline and sewing line if any of seam allowance
        Select Case giBBodySide
            ' The back guide offsets are the reverse of the front's: +3 on side 0 and -3 on side
            ' 1.
            Case 0
                dpP1.X = CbHem.X + 3
                dpP1.Y = CbHem.Y
                DrawHemlineCurve(CbHem, dpP1, BSideHem)
                gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + _
                    gdBHemlineExt

            Case 1
                dpP1.X = CbHem.X - 3
                dpP1.Y = CbHem.Y
                DrawHemlineCurve(CbHem, dpP1, BSideHem)
                gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + _
                    gdBHemlineExt
        End Select

        If udtSetting.SeamAll > 0 Then
            'Draw hemline and seamline if there is any seam allowance.
            DrawSheathFlaredBackHemline(BSideWaist, BSideHem, CbHem.Y)
        End If

        'Add kick pleat
        If udtStyle.BKickPleat = True Then DrawBackKickPleat(CbHem.Y)

    End Sub
    ''' <summary>
    ''' Draws the side panel of a princess straight front: the side seam, optional box pleat and
    ''' crotch tuck. It then hands the hem and dart edges to SkirtFrontPrincessHemShapes.
    ''' FLDartPoint starts at the upper dart X and -LFDartLength, and is raised to 0.5 above the hem
    ''' when the hem is shorter than the dart. For example, LFDartLength 5 with the hem at -4 moves
    ''' it to -3.5.
    ''' </summary>
    Friend Sub SheathPrincessStraightSkirtFront(ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef DartPoint As Point2d, ByRef FSideWaist As Point2d, ByVal FHip As Double)
        Dim udtHem As Point2d

        If udtStyleText.UStyle = "Side Placket" Then
            SheathStraightSkirtFrontForSidePlacket(FSideWaist, FHip, 100, colUFront)
            Exit Sub
        End If

        'Determine side hip point
        If udtStyle.WaistFit = 3 Then
            ' WaistFit 3 builds a straight side at the waist X, with the hem at
            ' SideFrontFinLength. Otherwise the hip sits at -FHip, with no body-side test.
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = FSideWaist.X
            FSideHem.Y = SideFrontFinLength
        Else
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
        End If

        'Determine if pants have a straight hemline or a flared
        'hemline.
        Select Case giGarmentType
            Case 3 'or shorts
                Select Case giComponentFlag
                    Case 1, 2, 3
                        modSkirtHemlineShapes.CalcFrontSkirtHemline(udtHem, FSideHip, FSideHem)
                    Case 5
                        modSkirtHemlineShapes.CalcFrontSkirtHemline(udtHem, FSideHip, FSideHem)
                    Case Else
                        'Other pant components
                End Select

            Case Else
                modSkirtHemlineShapes.CalcFrontSkirtHemline(udtHem, FSideHip, FSideHem)

        End Select


        'Front dart point.
        FLDartPoint.X = DartPoint.X
        FLDartPoint.Y = -udtSetting.LFDartLength
        'May need to adjust the dart depth to follow the hemline.
        If giGarmentType = 3 And udtStyle.ULength = 4 Then
            ' For garment type 3 with ULength 4, FWaistStyle decides the dart end. Style 1 uses
            ' the plain hem test. Styles 2 and 3 ask GetFrontDartPointHemInt where the dart line
            ' meets the hem, put FCenterHem there, and raise the dart point only when
            ' gbFDartHemInt is set. Other styles leave FCenterHem unchanged.
            Select Case udtStyle.FWaistStyle
                Case 1
                    FCenterHem.X = FLDartPoint.X
                    FCenterHem.Y = udtHem.Y
                    If udtHem.Y > -udtSetting.LFDartLength Then
                        FLDartPoint.Y = udtHem.Y + 0.5
                    End If
                Case 2, 3
                    GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, udtHem, FSideHem, FDartPt)

                    FCenterHem.X = FLDartPoint.X
                    FCenterHem.Y = FDartPt.Y
                    If (gbFDartHemInt = True) Then
                        FLDartPoint.Y = FDartPt.Y + 0.5
                    End If
            End Select

        Else
            ' All other garments put FCenterHem directly below the dart point at the hem height.
            FCenterHem.X = FLDartPoint.X
            FCenterHem.Y = udtHem.Y
            If udtHem.Y > -udtSetting.LFDartLength Then
                FLDartPoint.Y = udtHem.Y + 0.5
            End If
        End If

        'Set the layer for the side seam.
        Select Case giGarmentType
            ' Side seam layer: garment type 3 uses 102 for ULength 0 or 4 and 109 for other
            ' lengths; all other garment types use 102.
            Case 3
                Select Case udtStyle.ULength
                    Case 0, 4
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 109)
                        gActiveCAD.SetColor(-1, colLSFront)
                End Select

            Case Else
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)

        End Select

        ' These are the same four hem positions as the plain straight front. Here
        ' CalcFrontSideHemInt runs for every WaistFit in the first and third cases, and there is
        ' no body-side branch, so the X tests are those of side 0.
        If FSideHem.Y >= -udtSetting.LFDartLength Then
            CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)

            If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                'Check for skirt with a hip hugging curvature.
                If FSideWaist.X < FSideHem.X Then
                    If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                    If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                Else
                    dpP1.X = FSideHem.X
                    dpP1.Y = FSideHem.Y + 0.25
                    AddArcBP(FSideWaist, dpP1, FSideHem)
                End If
            Else
                If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
            End If

        Else
            If FSideHem.Y = -udtSetting.HipDepth Then
                If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                    'Check for skirt with a hip hugging curvature.
                    If FSideWaist.X < FSideHem.X Then
                        If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                Else
                    If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                End If
            ElseIf FSideHem.Y > -udtSetting.HipDepth Then
                CalcFrontSideHemInt(FSideWaist, FSideHip, FSideHem)
                If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                    'Check for skirt with a hip hugging curvature.
                    If FSideWaist.X < FSideHem.X Then
                        If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                Else
                    If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)
                End If
            Else
                ' Below the hip, the inside test uses FSideHem.X while the arc ends at FSideHip.
                ' With WaistFit 3 both points share the waist X, so a line is drawn.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                If (udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2) Then
                    If (FSideWaist.X < FSideHem.X) Then
                        AddLineBP(FSideWaist, FSideHip)
                    ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        AddLineBP(FSideWaist, FSideHip)
                    Else
                        AddArcBP(FSideWaist, dpP1, FSideHip)
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHip)
                End If

                ' The princess front pleat always extends toward negative X by PleatWidth, with
                ' the seam-allowance box beside it.
                If udtStyle.SsBoxPleat = True Then
                    'Check for hip and hemline point
                    DrawMarkings(FSideHip, FSideHem)

                    'Draw side hemline and pleat

                    'Top line
                    dpP0.X = FSideHip.X - udtSetting.PleatWidth
                    dpP0.Y = FSideHip.Y
                    dpP1.X = FSideHem.X - udtSetting.PleatWidth
                    dpP1.Y = FSideHem.Y
                    modFunctionCalls.AddLineBP(dpP0, dpP1)

                    'Bottom line
                    dpP0.X = FSideHip.X - udtSetting.PleatWidth
                    dpP0.Y = FSideHip.Y
                    modFunctionCalls.AddLineBP(dpP0, FSideHip)

                    dpP0.X = FSideHem.X - udtSetting.PleatWidth
                    dpP0.Y = FSideHem.Y
                    DrawHemline(dpP0, FSideHem)

                    'Check for seam allowance
                    If udtSetting.SeamAll > 0 Then
                        dpP0.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                        dpP0.Y = FSideHem.Y
                        dpP1.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                        dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = FSideHem.X
                        dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                        dpP1.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                        dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                        DrawHemlineSeam(dpP0, dpP1)
                    End If

                Else
                    AddLineBP(FSideHip, FSideHem)
                End If
            End If
        End If

        'Add crotch tuck
        If udtMeas.SeatedFigure And Not udtStyle.ULength = 4 And _
            udtSetting.FinLength > udtSetting.HipDepth + 4 Then
            ' The crotch tuck switches layers twice. The dart centre line and the two markings 0.5
            ' above and below the hip run from X 0 to the dart X on the front layer. The layer
            ' then returns to the side layer for the tuck, which starts at the dart X instead of
            ' 0.
            Select Case giGarmentType
                Case 3
                    Select Case udtStyle.ULength
                        Case 0, 4
                            gActiveCAD.SetLayer(-1, 100)
                            gActiveCAD.SetColor(-1, colUFront)
                        Case Else
                            gActiveCAD.SetLayer(-1, 108)
                            gActiveCAD.SetColor(-1, colLFront)
                    End Select
                Case Else
                    gActiveCAD.SetLayer(-1, 100)
                    gActiveCAD.SetColor(-1, colUFront)
            End Select

            'Draw the center line of the dart and the hip line
            dpP0.X = 0#
            dpP0.Y = FSideHip.Y
            dpP1.X = FLDartPoint.X
            dpP1.Y = FSideHip.Y
            DrawDartCenter(dpP0, dpP1)

            dpP0.X = FLDartPoint.X
            dpP0.Y = FSideHip.Y + 0.5
            dpP1.X = 0#
            dpP1.Y = FSideHip.Y + 0.5
            DrawMarkings(dpP0, dpP1)

            dpP0.X = FLDartPoint.X
            dpP0.Y = FSideHip.Y - 0.5
            dpP1.X = 0#
            dpP1.Y = FSideHip.Y - 0.5
            DrawMarkings(dpP0, dpP1)


            Select Case giGarmentType
                Case 3
                    Select Case udtStyle.ULength
                        Case 0, 4
                            gActiveCAD.SetLayer(-1, 102)
                            gActiveCAD.SetColor(-1, colUSFront)
                        Case Else
                            gActiveCAD.SetLayer(-1, 109)
                            gActiveCAD.SetColor(-1, colLSFront)
                    End Select

                Case Else
                    gActiveCAD.SetLayer(-1, 102)
                    gActiveCAD.SetColor(-1, colUSFront)
            End Select

            dpP0.X = FLDartPoint.X
            dpP0.Y = FSideHip.Y
            modSkirtStyles.DrawSkirtCrotchTuck(dpP0, FSideHip)

        End If

        'Check for point to see if there is a dart direction line
        'that extends to the hip marking.
        SkirtFrontPrincessHemShapes(udtHem, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)

        'Add kick pleat
        If udtStyle.FKickPleat = True Then DrawFrontKickPleat(udtHem.Y)
    End Sub

    ''' <summary>
    ''' Back princess side panel. The hip sits at -(gdBodyWidth - BHip), the side seam layer is 105
    ''' or 113, and the lower dart point is raised to 0.5 above a hem shorter than LBDartLength. The
    ''' first parameter is that dart point, updated in place, so the caller sees the new Y. The
    ''' below-hip case adds a notch at the hip.
    ''' </summary>
    Friend Sub SheathPrincessStraightSkirtBack(ByRef BLDartPoint As Point2d, _
            ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, _
            ByRef BSideWaist As Point2d, ByVal BHip As Double)

        Dim udtHem As Point2d

        If udtStyleText.UStyle = "Side Placket" Then
            SheathStraightSkirtBackForSidePlacket(BSideWaist, BHip, 104, colUBack)
            Exit Sub
        End If

        'Determine side hip point
        If udtStyle.WaistFit = 3 Then
            'Need side hem point first, then calculate a line to
            'intersect the hip marking.
            BSideHip.X = BSideWaist.X
            BSideHip.Y = -udtSetting.HipDepth
            BSideHem.X = BSideWaist.X
            BSideHem.Y = SideBackFinLength
        Else
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth
        End If

        'Determine if pants have a straight hemline or a flared
        'hemline.
        Select Case giGarmentType

            ' For garment type 3, component flag 5 draws the back kick pleat at height 0 unless
            ' LStyle is 6. Other garments switch to layer 104 and draw it at BSideHem.Y. The
            ' routine ends with a further kick-pleat call at udtHem.Y whenever BKickPleat is set.
            Case 3
                Select Case giComponentFlag 'or shorts
                    Case 1, 2, 3
                        modSkirtHemlineShapes.CalcBackSkirtHemline(udtHem, BSideHip, BSideHem)
                    Case 5
                        modSkirtHemlineShapes.CalcBackSkirtHemline(udtHem, BSideHip, BSideHem)

                        ' add kick pleat to back
                        If udtStyle.LStyle <> 6 Then
                            If (udtStyle.BKickPleat = True) Then
                                modMarkings.DrawBackKickPleat(0)
                            End If
                        End If
                    Case Else
                        'Other pant components
                End Select

            ' Layer 104 is set here before the kick pleat. The side seam layer is set further
            ' down.
            Case Else
                modSkirtHemlineShapes.CalcBackSkirtHemline(udtHem, BSideHip, BSideHem)


                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)

                'Add kick pleat
                If udtStyle.BKickPleat = True Then modMarkings.DrawBackKickPleat(BSideHem.Y)

        End Select

        ' BLDartPoint keeps the X it came in with; only its Y is reset to the lower dart depth.
        BLDartPoint.X = BLDartPoint.X
        BLDartPoint.Y = -udtSetting.LBDartLength

        'May need to adjust the dart depth to follow the hemline.
        If giGarmentType = 3 And udtStyle.ULength = 4 Then
            ' For type 3 with ULength 4, BWaistStyle 1 uses the plain hem test. Styles 2 and 3 ask
            ' GetBackDartPointHemInt where the dart line from WaistLeftDart meets the hem, and
            ' raise the dart point only when gbBDartHemInt is set.
            Select Case udtStyle.BWaistStyle
                Case 1

                    BCenterHem.X = BLDartPoint.X
                    BCenterHem.Y = udtHem.Y
                    If udtHem.Y > -udtSetting.LBDartLength Then
                        BLDartPoint.Y = udtHem.Y + 0.5
                    End If

                Case 2, 3
                    GetBackDartPointHemInt(WaistLeftDart, BLDartPoint, _
                        udtHem, BSideHem, BDartPt)

                    BCenterHem.X = BLDartPoint.X
                    BCenterHem.Y = BDartPt.Y
                    If (gbBDartHemInt = True) Then
                        BLDartPoint.Y = BDartPt.Y + 0.5
                    End If
            End Select

        Else

            BCenterHem.X = BLDartPoint.X
            BCenterHem.Y = udtHem.Y
            If udtHem.Y > -udtSetting.LBDartLength Then
                BLDartPoint.Y = udtHem.Y + 0.5
            End If
        End If

        'Set the layer and color for the side seam based on the
        'garment.
        Select Case giGarmentType
            ' The back side seam layer is 105, or 113 for garment type 3 with a ULength other than
            ' 0 or 4.
            Case 3
                Select Case udtStyle.ULength
                    Case 0, 4
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, 113)
                        gActiveCAD.SetColor(-1, colLSBack)
                End Select

            Case Else
                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)
        End Select

        ' These are the same four hem positions as the straight back. In the first three cases,
        ' fitted waists test the waist against BSideHem. In the exact-hip case the straight lines
        ' end at BSideHip while the arc ends at BSideHem.
        If BSideHem.Y >= -udtSetting.LBDartLength Then
            'Determine the hemline intersection
            CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)

            'right side of body hemInt fix
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                'Check for skirt with a hip hugging curvature.
                If (BSideWaist.X > BSideHem.X) Then
                    AddLineBP(BSideWaist, BSideHem)
                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    AddLineBP(BSideWaist, BSideHem)
                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            Else
                If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
            End If

        ElseIf BSideHem.Y = -udtSetting.HipDepth Then
            'Determine the hemline intersection
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                'Check for skirt with a hip hugging curvature.
                If (BSideWaist.X > BSideHem.X) Then
                    AddLineBP(BSideWaist, BSideHip)
                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    AddLineBP(BSideWaist, BSideHip)
                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            Else
                If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
            End If

        ElseIf BSideHem.Y > -udtSetting.HipDepth Then
            'Determine the hemline intersection
            CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                'Check for skirt with a hip hugging curvature.
                If (BSideWaist.X > BSideHem.X) Then
                    AddLineBP(BSideWaist, BSideHem)
                ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    AddLineBP(BSideWaist, BSideHem)
                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            Else
                If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)
            End If

        Else
            ' Below the hip, a line is drawn when the waist is inside the hip X or WaistFit is 3;
            ' otherwise an arc passes through a guide 0.25 above the hip. A notch of 0.25 then
            ' points from the hip toward negative X.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            If (BSideWaist.X > dpP1.X) Then
                AddLineBP(BSideWaist, BSideHip)
            Else
                If udtStyle.WaistFit = 3 Then
                    AddLineBP(BSideWaist, BSideHip)
                Else
                    AddArcBP(BSideWaist, dpP1, BSideHip)
                End If
            End If

            dpP1.X = BSideHip.X - 0.25
            dpP1.Y = BSideHip.Y
            DrawNotch(BSideHip, dpP1)

            ' The back princess pleat extends toward positive X, the reverse of the front princess
            ' pleat.
            If udtStyle.SsBoxPleat = True Then
                'Check for marking, then draw side seam and pleat.
                DrawMarkings(BSideHip, BSideHem)

                'Top line
                dpP0.X = BSideHip.X + udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                dpP1.X = BSideHem.X + udtSetting.PleatWidth
                dpP1.Y = BSideHem.Y
                modFunctionCalls.AddLineBP(dpP0, dpP1)

                'Bottom line
                dpP0.X = BSideHip.X + udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                modFunctionCalls.AddLineBP(dpP0, BSideHip)

                dpP0.X = BSideHem.X + udtSetting.PleatWidth
                dpP0.Y = BSideHem.Y
                DrawHemline(dpP0, BSideHem)

                'Check for seam allowance
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                    dpP0.Y = BSideHem.Y
                    dpP1.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = BSideHem.X
                    dpP0.Y = BSideHem.Y - udtSetting.HemWidth
                    dpP1.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                    dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                    DrawHemlineSeam(dpP0, dpP1)
                End If

            Else
                AddLineBP(BSideHip, BSideHem)
            End If
        End If

        ' SkirtBackPrincessHemShapes receives WaistLeftDart before WaistRightDart, the reverse of
        ' the front call's order.
        SkirtBackPrincessHemShapes(udtHem, BCenterHem, WaistLeftDart, WaistRightDart, BLDartPoint, BSideHip, BSideHem)

        'Add kick pleat
        If udtStyle.BKickPleat = True Then DrawBackKickPleat(udtHem.Y)
    End Sub

    ''' <summary>
    ''' Draws a princess front with the flare split over the panel edges; each edge turns by an
    ''' angle taken from a third of HemFlare. The side panel (layer 102 or 109) is drawn first: its
    ''' side seam starts at FSideWaist, and its dart edge runs from WaistLeftDart through
    ''' FLDartPoint to SideFrontHem, closed by a hem curve. The centre panel (layer 100 or 108) then
    ''' draws the other dart leg from WaistRightDart to FCenterHem, plus the centre hem curve.
    ''' </summary>
    Friend Sub SheathPrincessFlaredSkirtFront(ByRef DartPoint As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef FSideWaist As Point2d, ByVal FHip As Double)

        ' These two points mark where the flare starts on the dart edge and on the side seam.
        ' midWaistPoint is also passed to the seam-allowance drawing at the end.
        Dim midDartPoint As New Point2d
        Dim midWaistPoint As New Point2d
        Try


            'Set the front and side finished length to the same.  Side will
            'flare before the hemline.
            FrontFinLength = -udtSetting.FinLength

            'Check for the side of the body and locate the hemlines for
            'the dart, side hip and finished length.
            FLDartPoint.X = DartPoint.X
            FLDartPoint.Y = -udtSetting.LFDartLength
            ' The side hip and hem start at -FHip with no body-side test. The hem Y comes from
            ' SideFrontFinLength.
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = -FHip
            FSideHem.Y = SideFrontFinLength

            'Select garment layer and color based on garment and
            'selection.
            Select Case giGarmentType
                ' Side panel layer: 102, or 109 for garment types 3 and 8 with component flag 5.
                ' Types 5, 6 and 7 keep the current layer.
                Case 1, 2, 4, 14
                    gActiveCAD.SetLayer(-1, 102)
                    gActiveCAD.SetColor(-1, colUSFront)

                Case 3, 8
                    Select Case giComponentFlag
                        Case 1, 2, 3
                            gActiveCAD.SetLayer(-1, 102)
                            gActiveCAD.SetColor(-1, colUSFront)
                        Case 5
                            gActiveCAD.SetLayer(-1, 109)
                            gActiveCAD.SetColor(-1, colLSFront)
                        Case Else
                            'not neccessary.
                    End Select
                Case 5
                Case 6
                Case 7
            End Select

            'Determine the hemline shape for the hemline drawing.
            modSkirtHemlineShapes.CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            'add extension to fin length
            FrontFinLength = FrontFinLength - udtSetting.CfExtension
            ' SideFrontHem starts directly below the dart at the extended finished length, and is
            ' later turned to become the dart edge's hem corner.
            SideFrontHem.X = FLDartPoint.X
            SideFrontHem.Y = FrontFinLength

            'Do not want intersection point past the dart hemline.
            If SideFrontHem.Y >= FLDartPoint.Y Then
                ' Both Y values are negative, so this runs when the hem is at or above the dart
                ' end. The dart end then moves 0.5 upward.
                FLDartPoint.Y = FLDartPoint.Y + 0.5
            End If

            ' FlareDepth 0: the flare starts at the dart point and at the side waist. The angle is
            ' measured on a vertical from the side waist to hem height. The side seam turns by
            ' -dAngle and the dart edge by +dAngle, so the two edges turn in opposite directions.
            If udtSetting.FlareDepth = 0 Then
                midDartPoint.X = FLDartPoint.X
                midDartPoint.Y = FLDartPoint.Y
                midWaistPoint.X = FSideWaist.X
                midWaistPoint.Y = FSideWaist.Y

                dpP1.X = FSideWaist.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)
                'Draw the waist, dart and hem on the front first.
                AddLineBP(WaistLeftDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)

                'Then draw the hemline and waist on the side
                'then adjust the length to get a mitered corner effect.
                LegLength = LINELENGTH(FSideHem, FSideWaist)
                LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                If (FSideWaist.Y <> FSideHem.Y) Then AddLineBP(FSideWaist, FSideHem)

                LegLength = LINELENGTH(midDartPoint, SideFrontHem)
                LinePt(midDartPoint, SideFrontHem, LegLength, dAngle, _
                    SideFrontHem)
                AddLineBP(midDartPoint, SideFrontHem)


            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                'Flaring between the dart and hip point.
                midDartPoint.X = FLDartPoint.X
                midDartPoint.Y = FLDartPoint.Y

                ' Flare above the hip: midWaistPoint lies FlareDepth along the waist-to-hip arc,
                ' which is shaped by a guide 0.25 above the hip. Whichever way the LFDartLength
                ' test goes, the dart edge flares from FLDartPoint.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, _
                    midWaistPoint)
                dpP1.X = midWaistPoint.X
                dpP1.Y = midWaistPoint.Y + 0.25
                AddArcBP(FSideWaist, dpP1, midWaistPoint)

                'Calculate the angle of the flare
                dpP1.X = midWaistPoint.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(midWaistPoint, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(midWaistPoint, dpP1)
                LinePt(midWaistPoint, dpP1, LegLength, -dAngle, FSideHem)

                AddLineBP(midWaistPoint, FSideHem)

                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then

                    midDartPoint.X = FLDartPoint.X
                    midDartPoint.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(midDartPoint, SideFrontHem)
                    LinePt(midDartPoint, SideFrontHem, LegLength, dAngle, _
                        SideFrontHem)


                    AddLineBP(WaistLeftDart, FLDartPoint)
                    AddLineBP(midDartPoint, SideFrontHem)

                    FilledRectangleMarking(FLDartPoint)
                Else
                    'Draw the waist, dart and hem on the front first.
                    midDartPoint.X = FLDartPoint.X
                    midDartPoint.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(midDartPoint, SideFrontHem)
                    LinePt(midDartPoint, SideFrontHem, LegLength, dAngle, _
                        SideFrontHem)

                    AddLineBP(WaistLeftDart, FLDartPoint)
                    AddLineBP(midDartPoint, SideFrontHem)

                    FilledRectangleMarking(FLDartPoint)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                ' Flare at the hip: the side flares from FSideHip. If FlareDepth is at least
                ' LFDartLength, the dart edge drops vertically from the dart point to hip level
                ' and flares from there; otherwise it flares from the dart point.
                midDartPoint.X = FLDartPoint.X
                midDartPoint.Y = -udtSetting.LFDartLength

                midWaistPoint.X = FSideHip.X
                midWaistPoint.Y = FSideHip.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25

                AddArcBP(FSideWaist, dpP1, FSideHip)
                dpP1.X = midWaistPoint.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(midWaistPoint, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(midWaistPoint, dpP1)
                LinePt(midWaistPoint, dpP1, LegLength, -dAngle, FSideHem)

                AddLineBP(midWaistPoint, FSideHem)

                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    midDartPoint.Y = FSideHip.Y
                    LegLength = LINELENGTH(midDartPoint, SideFrontHem)
                    LinePt(midDartPoint, SideFrontHem, LegLength, dAngle, _
                        SideFrontHem)

                    'Draw the waist, dart and hem on the front first.
                    AddLineBP(WaistLeftDart, FLDartPoint)
                    AddLineBP(FLDartPoint, midDartPoint)
                    AddLineBP(midDartPoint, SideFrontHem)
                    FilledRectangleMarking(FLDartPoint)

                Else
                    midDartPoint.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(midDartPoint, SideFrontHem)
                    LinePt(midDartPoint, SideFrontHem, LegLength, dAngle, _
                        SideFrontHem)

                    'Draw the waist, dart and hem on the front first.
                    AddLineBP(WaistLeftDart, FLDartPoint)
                    AddLineBP(midDartPoint, SideFrontHem)
                    FilledRectangleMarking(FLDartPoint)
                End If
            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                ' Flare below the hip: the side runs straight FlareDepth - HipDepth past the hip,
                ' and the dart edge drops to that point's Y before both flare. FlareDepth 10 with
                ' HipDepth 8 starts both flares about 2 below hip level.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                AddArcBP(FSideWaist, dpP1, FSideHip)
                Locate(FSideHip, FSideHem, udtSetting.FlareDepth - _
                    udtSetting.HipDepth, midWaistPoint)

                AddLineBP(FSideHip, midWaistPoint)
                dpP1.X = midWaistPoint.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(midWaistPoint, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(midWaistPoint, dpP1)
                LinePt(midWaistPoint, dpP1, LegLength, -dAngle, FSideHem)

                AddLineBP(midWaistPoint, FSideHem)

                'Draw the waist, dart and hem on the front first.
                AddLineBP(WaistLeftDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)
                midDartPoint.X = FLDartPoint.X
                midDartPoint.Y = midWaistPoint.Y
                AddLineBP(FLDartPoint, midDartPoint)
                LegLength = LINELENGTH(midDartPoint, SideFrontHem)
                LinePt(midDartPoint, SideFrontHem, LegLength, dAngle, _
                    SideFrontHem)


                AddLineBP(midDartPoint, SideFrontHem)
            End If

            'Draw finished length and side seam.
            'This is a "fake" side seam.

            dpP1.X = SideFrontHem.X - 3
            ' The side panel hem curve joins the flared side hem to the flared dart-edge hem,
            ' guided by a point 3 toward negative X of SideFrontHem at the finished length.
            dpP1.Y = FrontFinLength
            DrawHemlineCurve(FSideHem, dpP1, SideFrontHem)
            gdFHemline = LENGTHOFARC(SideFrontHem, dpP1, FSideHem) + gdHemLength + gdBHemlineExt


            'Draw the center front side of the pattern
            'with a curve for a flared side seam.
            'This is an "fake" center front.

            Select Case giGarmentType
                ' Centre panel layer: 100, or 108 for garment types 3 and 8 with component flag 5.
                Case 1, 2, 4, 14
                    gActiveCAD.SetLayer(-1, 100)
                    gActiveCAD.SetColor(-1, colUFront)

                Case 3, 8
                    Select Case giComponentFlag
                        Case 1, 2, 3
                            gActiveCAD.SetLayer(-1, 100)
                            gActiveCAD.SetColor(-1, colUFront)
                        Case 5
                            gActiveCAD.SetLayer(-1, 108)
                            gActiveCAD.SetColor(-1, colLFront)
                        Case Else
                            'not neccessary.
                    End Select
                Case 5
                Case 6
                Case 7
            End Select
            'Draw the waist, dart and hem on the front first.
            If udtSetting.FlareDepth = 0 Then
                ' Centre panel dart edge. For FlareDepth up to LFDartLength it flares from
                ' FLDartPoint; for deeper flare it first drops to midDartPoint. FCenterHem starts
                ' below the dart at the finished length and turns by -dAngle, opposite to the side
                ' panel's dart edge.
                AddLineBP(WaistRightDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)
                FCenterHem.X = FLDartPoint.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(FLDartPoint, FCenterHem)
                LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(FLDartPoint, FCenterHem)
            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
                AddLineBP(WaistRightDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)
                FCenterHem.X = FLDartPoint.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(FLDartPoint, FCenterHem)
                LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(FLDartPoint, FCenterHem)
            Else
                AddLineBP(WaistRightDart, FLDartPoint)
                FilledRectangleMarking(FLDartPoint)
                AddLineBP(FLDartPoint, midDartPoint)
                FCenterHem.X = midDartPoint.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(midDartPoint, FCenterHem)
                LinePt(midDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                AddLineBP(midDartPoint, FCenterHem)

            End If


            ' The centre hem curve uses a guide only 0.25 from CfHem. gdFHemline is set from this
            ' arc plus gdFHemlineExt, replacing the value set after the side curve.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            DrawHemlineCurve(CfHem, dpP1, FCenterHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FCenterHem) + gdFHemlineExt

            ' With a seam allowance, the gored hem allowance is drawn from every panel point,
            ' including midWaistPoint and both hem corners.
            If udtSetting.SeamAll > 0 Then
                DrawFlaredGoredFrontHemline(CfHem, WaistRightDart, WaistLeftDart, midWaistPoint, FCenterHem, SideFrontHem, FSideHem, FrontFinLength)
            End If

        Catch ex As Exception
            ' Any exception is reported by procedure name through GeneralErrorNoDialog, and the
            ' remaining drawing steps are skipped.
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' Back counterpart of the princess flared front. The side panel uses layers 105/113 and the
    ''' centre panel 104/112, dart points are marked with filled circles instead of rectangles, and
    ''' the angle signs are reversed. The side panel's dart edge runs from WaistRightDart and the
    ''' centre edge from WaistLeftDart, opposite to the front. BSideHem is not preset here but comes
    ''' from CalcBackSkirtHemline.
    ''' </summary>
    Friend Sub SheathPrincessFlaredSkirtBack(ByRef BUDartPoint As Point2d, ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, ByRef BSideWaist As Point2d, ByVal BHip As Double)

        Dim midDartPoint As New Point2d()
        Dim midWaistPoint As New Point2d()
        Try

            'Set the front and side finished length to the same.  Side will
            'flare before the hemline.
            BackFinLength = -udtSetting.FinLength

            'Check for the side of the body and locate the hemlines for
            'the dart, side hip and finished length.
            BLDartPoint.X = BUDartPoint.X
            BLDartPoint.Y = -udtSetting.LBDartLength
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth

            Select Case giGarmentType
                Case 1, 2, 4, 14
                    gActiveCAD.SetLayer(-1, 105)
                    gActiveCAD.SetColor(-1, colUSBack)

                Case 3, 8
                    Select Case giComponentFlag
                        Case 1, 2, 3
                            gActiveCAD.SetLayer(-1, 105)
                            gActiveCAD.SetColor(-1, colUSBack)
                        Case 5
                            gActiveCAD.SetLayer(-1, 113)
                            gActiveCAD.SetColor(-1, colLSBack)
                        Case Else
                            'not neccessary.
                    End Select
                Case 5
                Case 6
                Case 7
            End Select

            CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

            'add extension to fin length
            BackFinLength = BackFinLength - udtSetting.CbExtension
            ' SideBackHem starts below the back dart at BackFinLength, for example -22.5 for
            ' FinLength 22 and CbExtension 0.5.
            SideBackHem.X = BLDartPoint.X
            SideBackHem.Y = BackFinLength

            'Do not want intersection point past the dart hemline.
            If SideBackHem.Y >= BLDartPoint.Y Then
                BLDartPoint.Y = BLDartPoint.Y + 0.5
            End If

            ' FlareDepth 0 on the back: the side seam turns by +dAngle and the dart edge by
            ' -dAngle, the reverse of the front.
            If udtSetting.FlareDepth = 0 Then
                midDartPoint.X = BLDartPoint.X
                midDartPoint.Y = BLDartPoint.Y

                midWaistPoint.X = BSideWaist.X
                midWaistPoint.Y = BSideWaist.Y

                dpP1.X = BSideWaist.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 3)

                'Then draw the hemline and waist on the side
                'then adjust the length to get a mitered corner effect.
                AddLineBP(WaistRightDart, BLDartPoint)

                FilledCircleMarking(BLDartPoint)

                LegLength = LINELENGTH(BSideHem, BSideWaist)
                LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
                If (BSideWaist.Y <> BSideHem.Y) Then AddLineBP(BSideWaist, BSideHem)

                LegLength = LINELENGTH(midDartPoint, SideBackHem)
                LinePt(midDartPoint, SideBackHem, LegLength, -dAngle, _
                    SideBackHem)
                AddLineBP(midDartPoint, SideBackHem)

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                midDartPoint.X = BLDartPoint.X
                midDartPoint.Y = BLDartPoint.Y
                'Find the first locate point on the arc with the radius from the
                'originating point
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25

                LocatePtArc(BSideWaist, dpP1, BSideHip, _
                    udtSetting.FlareDepth, midWaistPoint)
                'Then find a second point above to draw the
                'arc to the marking point
                dpP1.X = midWaistPoint.X
                dpP1.Y = midWaistPoint.Y + 0.25

                AddArcBP(BSideWaist, dpP1, midWaistPoint)


                'Calculate the angle of the flare
                dpP1.X = midWaistPoint.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(midWaistPoint, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(midWaistPoint, dpP1)
                LinePt(midWaistPoint, dpP1, LegLength, dAngle, BSideHem)

                AddLineBP(midWaistPoint, BSideHem)

                If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                    midDartPoint.X = BLDartPoint.X
                    midDartPoint.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(midDartPoint, SideBackHem)
                    LinePt(midDartPoint, SideBackHem, LegLength, -dAngle, _
                        SideBackHem)

                    'Draw the waist, dart and hem on the front first.
                    AddLineBP(WaistRightDart, BLDartPoint)
                    AddLineBP(midDartPoint, SideBackHem)
                    FilledCircleMarking(BLDartPoint)


                Else
                    midDartPoint.X = BLDartPoint.X
                    midDartPoint.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(midDartPoint, SideBackHem)
                    LinePt(midDartPoint, SideBackHem, LegLength, -dAngle, _
                        SideBackHem)

                    'Draw the waist, dart and hem on the front first.
                    AddLineBP(WaistRightDart, BLDartPoint)
                    AddLineBP(midDartPoint, SideBackHem)
                    FilledCircleMarking(BLDartPoint)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25

                AddArcBP(BSideWaist, dpP1, BSideHip)
                dpP1.X = BSideHip.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(BSideHip, dpP1)
                LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)


                AddLineBP(BSideHip, BSideHem)

                ' At-hip flare: when FlareDepth is at least LBDartLength, the dart edge drops
                ' vertically to hip level before flaring, and a line is drawn for that drop.
                If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                    midDartPoint.X = BLDartPoint.X
                    midDartPoint.Y = BSideHip.Y

                    LegLength = LINELENGTH(midDartPoint, SideBackHem)
                    LinePt(midDartPoint, SideBackHem, LegLength, -dAngle, _
                        SideBackHem)
                    AddLineBP(WaistRightDart, BLDartPoint)
                    AddLineBP(BLDartPoint, midDartPoint)

                    AddLineBP(midDartPoint, SideBackHem)
                    FilledCircleMarking(BLDartPoint)
                Else
                    midDartPoint.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(midDartPoint, SideBackHem)
                    LinePt(midDartPoint, SideBackHem, LegLength, -dAngle, _
                        SideBackHem)

                    'Draw the waist, dart and hem on the front first.
                    AddLineBP(WaistRightDart, BLDartPoint)
                    AddLineBP(midDartPoint, SideBackHem)
                    FilledCircleMarking(BLDartPoint)
                End If
            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                ' Below-hip flare: the side and dart edges both run straight to midWaistPoint's Y,
                ' FlareDepth - HipDepth below the hip, before flaring.
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                AddArcBP(BSideWaist, dpP1, BSideHip)

                Locate(BSideHip, BSideHem, udtSetting.FlareDepth - _
                    udtSetting.HipDepth, midWaistPoint)

                AddLineBP(BSideHip, midWaistPoint)
                dpP1.X = midWaistPoint.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(midWaistPoint, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(midWaistPoint, dpP1)
                LinePt(midWaistPoint, dpP1, LegLength, dAngle, BSideHem)

                AddLineBP(midWaistPoint, BSideHem)

                'Draw the waist, dart and hem on the back first.
                AddLineBP(WaistRightDart, BLDartPoint)
                FilledCircleMarking(BLDartPoint)
                midDartPoint.X = BLDartPoint.X
                midDartPoint.Y = midWaistPoint.Y
                AddLineBP(BLDartPoint, midDartPoint)
                LegLength = LINELENGTH(midDartPoint, SideBackHem)
                LinePt(midDartPoint, SideBackHem, LegLength, -dAngle, _
                    SideBackHem)
                AddLineBP(midDartPoint, SideBackHem)


            End If
            ' The center back hem length is added below once it is known.
            dpP1.X = SideBackHem.X + 3
            ' The side panel hem guide lies 3 toward positive X of SideBackHem, the reverse of the
            ' front. gdBHemline takes this arc plus gdBHemlineExt, and the centre arc is added
            ' after it is drawn.
            dpP1.Y = BackFinLength
            DrawHemlineCurve(BSideHem, dpP1, SideBackHem)
            gdBHemline = LENGTHOFARC(SideBackHem, dpP1, BSideHem) + gdBHemlineExt             '8/25/08


            'Draw the center back side of the pattern
            'with a curve for a flared side seam.

            Select Case giGarmentType
                Case 1, 2, 4, 14
                    gActiveCAD.SetLayer(-1, 104)
                    gActiveCAD.SetColor(-1, colUBack)

                Case 3, 8
                    Select Case giComponentFlag
                        Case 1, 2, 3
                            gActiveCAD.SetLayer(-1, 104)
                            gActiveCAD.SetColor(-1, colUBack)
                        Case 5
                            gActiveCAD.SetLayer(-1, 112)
                            gActiveCAD.SetColor(-1, colLBack)
                        Case Else
                            'not neccessary.
                    End Select
                Case 5
                Case 6
                Case 7
            End Select
            'Draw the waist, dart and hem on the front first.
            If udtSetting.FlareDepth = 0 Then
                ' Centre panel dart edge. For deeper flare, midDartPoint takes the dart X and
                ' keeps the Y set in the flare branch above. BCenterHem is turned by +dAngle.
                AddLineBP(WaistLeftDart, BLDartPoint)
                FilledCircleMarking(BLDartPoint)
                BCenterHem.X = BLDartPoint.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(BLDartPoint, BCenterHem)
                LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                AddLineBP(BLDartPoint, BCenterHem)
            ElseIf udtSetting.FlareDepth <= udtSetting.LBDartLength Then
                AddLineBP(WaistLeftDart, BLDartPoint)
                FilledCircleMarking(BLDartPoint)
                BCenterHem.X = BLDartPoint.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(BLDartPoint, BCenterHem)
                LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                AddLineBP(BLDartPoint, BCenterHem)
            Else
                AddLineBP(WaistLeftDart, BLDartPoint)
                FilledCircleMarking(BLDartPoint)
                midDartPoint.X = BLDartPoint.X
                AddLineBP(BLDartPoint, midDartPoint)

                BCenterHem.X = midDartPoint.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(midDartPoint, BCenterHem)
                LinePt(midDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                AddLineBP(midDartPoint, BCenterHem)
            End If

            dpP1.X = CbHem.X + 0.25
            dpP1.Y = CbHem.Y
            DrawHemlineCurve(CbHem, dpP1, BCenterHem)
            ' This is the only place gdHemLength is set. The front princess flared routine reads it,
            ' so the back must be drawn before any front that should include it.
            gdHemLength = LENGTHOFARC(CbHem, dpP1, BCenterHem) '8/25/08
            ' Example: a side arc of 10.2 with gdBHemlineExt 0.5 gives 10.7, and a centre arc of
            ' 4.3 then brings gdBHemline to 15.0.
            gdBHemline = gdBHemline + gdHemLength
            If udtSetting.SeamAll > 0 Then
                DrawFlaredGoredBackHemline(CbHem, WaistLeftDart, WaistRightDart, midWaistPoint, BCenterHem, SideBackHem, BSideHem, BackFinLength)
            End If
        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralErrorNoDialog(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the negative-X side of a short straight front under a waist piece. The hip and hem
    ''' points are turned about FUDartPoint by -dAngle, the side seam is drawn as a line or arc, and
    ''' the hem is drawn from the dart intersection globals gdpRightDartInt1 and gdpLeftDartInt1.
    ''' Waist and hip are reloaded into module fields by GetWaist and GetHip, and the finished
    ''' length depends on the garment type.
    ''' </summary>
    Friend Sub SheathStraightSkirtForWaist(ByRef FUDartPoint As Point2d, ByVal dAngle As Double, ByRef FSideWaist As Point2d)

        Dim udtCenter As Point2d

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        ' GetWaist and GetHip overwrite the module fields FWaist, BWaist, FHip and BHip, so later
        ' routines see these values.
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        'Set the finished length of the skirt
        Select Case giGarmentType
            Case 3
                ' Garment type 3 ends at the hip line less RaiseWaist: HipDepth 8 and RaiseWaist 1
                ' give FrontFinLength -7, and the hem allowance equals the seam allowance.
                FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                HemAllowance = udtSetting.SeamAll
            Case Else
                HemAllowance = udtSetting.HemWidth
                FrontFinLength = -udtSetting.FinLength
        End Select

        'Determine income hip points.
        If udtStyle.WaistFit = 3 Then
            ' WaistFit 3 puts both the hip and the hem directly under the side waist; otherwise
            ' both sit at -FHip.
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth

            SideHem.X = FSideWaist.X
            SideHem.Y = FrontFinLength
        Else
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth

            SideHem.X = -FHip
            SideHem.Y = FrontFinLength
        End If

        Select Case udtStyle.NumFTorsoDarts
            Case 1
                FWDart = (FHip - 0.75) - FWaist
            Case 2
                FWDart = ((FHip - 0.75) - FWaist) / 2
        End Select


        'Determine side waist point

        'First check the front side.
        If FrontFinLength >= -udtSetting.LFDartLength Then

            ' Hem at or above the dart depth. The hip guide (0.25 above the hip) and the hip
            ' itself are each turned about FUDartPoint by -dAngle at their own distance from it.
            ' The side hem and a guide 0.25 short of it are then located along the waist-to-hip
            ' arc by the finished length, so FrontFinLength -3 puts the guide at 2.75 and SideHem
            ' at 3.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            LegLength = LINELENGTH(FUDartPoint, dpP1)
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)

            LegLength = LINELENGTH(FUDartPoint, FSideHip)
            LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)

            LocatePtArc(FSideWaist, dpP1, FSideHip, _
                Math.Abs(FrontFinLength + 0.25), dpP1)

            LocatePtArc(FSideWaist, dpP1, FSideHip, _
                Math.Abs(FrontFinLength), SideHem)

            If FSideWaist.X < FSideHip.X Then
                AddLineBP(FSideWaist, SideHem)
            ElseIf Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                AddLineBP(FSideWaist, SideHem)
            Else
                AddArcBP(FSideWaist, _
                    dpP1, SideHem)
            End If

        ElseIf FrontFinLength >= -udtSetting.HipDepth Then
            ' Hem between the dart depth and the hip: same construction as the case above.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            LegLength = LINELENGTH(FUDartPoint, dpP1)
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)

            LegLength = LINELENGTH(FUDartPoint, FSideHip)
            LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)

            LocatePtArc(FSideWaist, dpP1, FSideHip, _
                Math.Abs(FrontFinLength + 0.25), dpP1)

            LocatePtArc(FSideWaist, dpP1, FSideHip, _
                Math.Abs(FrontFinLength), SideHem)

            If FSideWaist.X < FSideHip.X Then
                AddLineBP(FSideWaist, SideHem)
            ElseIf Math.Abs(FSideHip.X - FSideWaist.X) < 0.1 Then
                AddLineBP(FSideWaist, SideHem)
            Else
                AddArcBP(FSideWaist, _
                    dpP1, SideHem)
            End If

        Else

            ' Hem below the hip. The seam runs from the waist to the turned hip, as a line when
            ' the waist is inside or within 0.1 of the guide X and as an arc otherwise. SideHem is
            ' then turned about the dart point and joined from the hip.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25

            LegLength = LINELENGTH(FUDartPoint, dpP1)
            LinePt(FUDartPoint, dpP1, LegLength, -dAngle, dpP1)

            LegLength = LINELENGTH(FUDartPoint, FSideHip)
            LinePt(FUDartPoint, FSideHip, LegLength, -dAngle, FSideHip)

            If FSideWaist.X < dpP1.X Then
                AddLineBP(FSideWaist, FSideHip)
            ElseIf Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                AddLineBP(FSideWaist, FSideHip)
            Else
                AddArcBP(FSideWaist, _
                    dpP1, FSideHip)
            End If

            LegLength = LINELENGTH(FUDartPoint, SideHem)
            LinePt(FUDartPoint, SideHem, LegLength, -dAngle, SideHem)

            AddLineBP(FSideHip, SideHem)
        End If

        'Add the different styles

        udtCenter.X = 0#
        ' The hem is split by the dart: one piece from the right dart intersection to centre front
        ' at X 0, and one from the left dart intersection to the side hem.
        udtCenter.Y = FrontFinLength
        DrawHemline(gdpRightDartInt1, udtCenter)
        DrawHemline(gdpLeftDartInt1, SideHem)

        ' gdFHemline adds the side piece length to the distance from centre front to the dart,
        ' -FUDartPoint.X. A side piece of 5.2 with the dart at X -3.5 and no extension gives 8.7.
        gdFHemline = LINELENGTH(gdpLeftDartInt1, SideHem) + _
            (-FUDartPoint.X) + gdFHemlineExt


        ' Seam allowance: a HemAllowance-deep edge SeamAll left of the right dart intersection,
        ' and a line across to centre front. The side piece is then lengthened by SeamAll at each
        ' end and offset by HemAllowance, with P0 and P1 turned by gdRAngle to form the allowance
        ' edge.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = gdpRightDartInt1.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = gdpRightDartInt1.X - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemline(dpP0, dpP1)

            dpP0.X = gdpRightDartInt1.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = 0#
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemline(dpP0, dpP1)

            ' These Locate calls write back into gdpLeftDartInt1 and SideHem, so the global dart
            ' intersection is moved by SeamAll for anything that reads it later.
            Locate(gdpLeftDartInt1, SideHem, _
                -udtSetting.SeamAll, gdpLeftDartInt1)
            Locate(SideHem, gdpLeftDartInt1, -udtSetting.SeamAll, SideHem)
            Locate(gdpLeftDartInt1, SideHem, HemAllowance, P0)
            Locate(SideHem, gdpLeftDartInt1, HemAllowance, P1)

            LinePt(gdpLeftDartInt1, P0, HemAllowance, gdRAngle, P0)
            LinePt(SideHem, P1, HemAllowance, -gdRAngle, P1)

            DrawHemline(P0, P1)

            DrawHemline(gdpLeftDartInt1, P0)
            DrawHemline(SideHem, P1)
        End If

    End Sub

    ''' <summary>
    ''' Positive-X mirror of SheathStraightSkirtForWaist. The hip sits at +FHip, points are turned
    ''' about DartPoint by +dAngle, and the X comparisons are reversed. It writes the module field
    ''' SideHip instead of FSideHip, and only FWaistStyle 1 and 2 draw a hem.
    ''' </summary>
    Friend Sub SheathRightStraightSkirtForWaist(ByRef DartPoint As Point2d, ByVal dAngle As Double, ByRef FSideWaist As Point2d)

        Dim udtCenter As Point2d

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        'Set the finished length of the skirt
        Select Case giGarmentType
            Case 3
                FrontFinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
                HemAllowance = udtSetting.SeamAll
            Case Else
                HemAllowance = udtSetting.HemWidth
                FrontFinLength = -udtSetting.FinLength
        End Select

        'Determine income hip points.
        If udtStyle.WaistFit = 3 Then
            SideHip.X = FSideWaist.X
            SideHip.Y = -udtSetting.HipDepth

            SideHem.X = FSideWaist.X
            SideHem.Y = FrontFinLength
        Else
            SideHip.X = FHip
            SideHip.Y = -udtSetting.HipDepth

            SideHem.X = FHip
            SideHem.Y = FrontFinLength
        End If

        Select Case udtStyle.NumFTorsoDarts
            Case 1
                FWDart = (FHip - 0.75) - FWaist
            Case 2
                FWDart = ((FHip - 0.75) - FWaist) / 2
        End Select


        'Determine side waist point

        'First check the front side.
        If FrontFinLength >= -udtSetting.LFDartLength Then

            dpP1.X = SideHip.X
            dpP1.Y = SideHip.Y + 0.25

            LegLength = LINELENGTH(DartPoint, dpP1)
            LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)

            LegLength = LINELENGTH(DartPoint, SideHip)
            LinePt(DartPoint, SideHip, LegLength, dAngle, SideHip)

            LocatePtArc(FSideWaist, dpP1, SideHip, _
                Math.Abs(FrontFinLength + 0.25), dpP1)

            LocatePtArc(FSideWaist, dpP1, SideHip, _
                Math.Abs(FrontFinLength), SideHem)

            If FSideWaist.X > SideHip.X Then
                AddLineBP(FSideWaist, SideHem)
            ElseIf Math.Abs(SideHip.X - FSideWaist.X) < 0.1 Then
                AddLineBP(FSideWaist, SideHem)
            Else
                AddArcBP(FSideWaist, _
                    dpP1, SideHem)
            End If

        ElseIf FrontFinLength >= -udtSetting.HipDepth Then
            dpP1.X = SideHip.X
            dpP1.Y = SideHip.Y + 0.25

            LegLength = LINELENGTH(DartPoint, dpP1)
            LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)

            LegLength = LINELENGTH(DartPoint, SideHip)
            LinePt(DartPoint, SideHip, LegLength, dAngle, SideHip)

            LocatePtArc(FSideWaist, dpP1, SideHip, _
                Math.Abs(FrontFinLength + 0.25), dpP1)

            LocatePtArc(FSideWaist, dpP1, SideHip, _
                Math.Abs(FrontFinLength), SideHem)

            If FSideWaist.X > SideHip.X Then
                AddLineBP(FSideWaist, SideHem)
            ElseIf Math.Abs(SideHip.X - FSideWaist.X) < 0.1 Then
                AddLineBP(FSideWaist, SideHem)
            Else
                AddArcBP(FSideWaist, _
                    dpP1, SideHem)
            End If

        Else

            dpP1.X = SideHip.X
            dpP1.Y = SideHip.Y + 0.25

            LegLength = LINELENGTH(DartPoint, dpP1)
            LinePt(DartPoint, dpP1, LegLength, dAngle, dpP1)

            LegLength = LINELENGTH(DartPoint, SideHip)
            LinePt(DartPoint, SideHip, LegLength, dAngle, SideHip)

            If FSideWaist.X > dpP1.X Then
                AddLineBP(FSideWaist, SideHip)
            ElseIf Math.Abs(dpP1.X - FSideWaist.X) < 0.1 Then
                AddLineBP(FSideWaist, SideHip)
            Else
                AddArcBP(FSideWaist, _
                    dpP1, SideHip)
            End If

            LegLength = LINELENGTH(DartPoint, SideHem)
            LinePt(DartPoint, SideHem, LegLength, dAngle, SideHem)

            AddLineBP(SideHip, SideHem)
        End If


        'Add the different styles
        Select Case udtStyle.FWaistStyle
            ' Style 1 draws the same two straight hem pieces as the left-side routine and sums
            ' gdFHemline the same way.
            Case 1 'No band
                udtCenter.X = 0#
                udtCenter.Y = FrontFinLength
                DrawHemline(gdpRightDartInt1, udtCenter)
                DrawHemline(gdpLeftDartInt1, SideHem)
                gdFHemline = LINELENGTH(gdpLeftDartInt1, SideHem) + _
                    (-DartPoint.X) + gdFHemlineExt

            ' Style 2 draws the side piece as a plain line and curves the centre piece from the
            ' right dart intersection to centre front. The guide starts 0.25 left of SideHem and
            ' is located 0.25 along the arc; if it lands right of the intersection it is relocated
            ' with -0.25, then lifted 0.1.
            Case 2 'Corner band
                udtCenter.X = 0#
                udtCenter.Y = FrontFinLength

                AddLineBP(gdpLeftDartInt1, SideHem)

                dpP1.X = SideHem.X - 0.25
                dpP1.Y = SideHem.Y
                LocatePtArc(gdpRightDartInt1, dpP1, SideHem, 0.25, dpP1)
                If dpP1.X > gdpRightDartInt1.X Then
                    LocatePtArc(gdpRightDartInt1, dpP1, SideHem, _
                        -0.25, dpP1)
                End If

                dpP1.Y = dpP1.Y + 0.1
                AddArcBP(gdpRightDartInt1, dpP1, udtCenter)
        End Select


        If udtSetting.SeamAll > 0 Then
            ' Only style 1 gets a hem allowance. Its edges lie SeamAll to the right of the dart
            ' intersection, and the side piece is extended as in the left-side routine, which also
            ' moves gdpLeftDartInt1.
            Select Case udtStyle.FWaistStyle
                Case 1 'No band
                    dpP0.X = gdpRightDartInt1.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = gdpRightDartInt1.X + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemline(dpP0, dpP1)

                    dpP0.X = gdpRightDartInt1.X + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - HemAllowance
                    dpP1.X = 0#
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemline(dpP0, dpP1)

                    Locate(gdpLeftDartInt1, SideHem, _
                        -udtSetting.SeamAll, gdpLeftDartInt1)
                    Locate(SideHem, gdpLeftDartInt1, -udtSetting.SeamAll, SideHem)

                    Locate(gdpLeftDartInt1, SideHem, HemAllowance, P0)
                    Locate(SideHem, gdpLeftDartInt1, HemAllowance, P1)

                    LinePt(gdpLeftDartInt1, P0, HemAllowance, -gdRAngle, P0)
                    LinePt(SideHem, P1, HemAllowance, gdRAngle, P1)

                    DrawHemline(P0, P1)

                    DrawHemline(gdpLeftDartInt1, P0)
                    DrawHemline(SideHem, P1)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Draws a flared short front under a waist piece. The side hem starts at ±FHip by body side,
    ''' is turned about DartPoint by dAngle, and is turned again about FSideWaist by dFlareAngle.
    ''' dFlareAngle is the angle INCHtoRAD gives for HemFlare over a vertical of length udtMeas.Cf
    ''' from the origin. The hem runs straight from the dart to centre front and curves from the
    ''' side hem to the left dart intersection.
    ''' </summary>
    Friend Sub SheathFlaredSkirtForWaist(ByRef DartPoint As Point2d, ByVal dAngle As Double, ByRef FSideWaist As Point2d, ByRef BSideWaist As Point2d, ByVal FHip As Double)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        'Set the hemline for the length and the hip
        FrontFinLength = -udtSetting.FinLength

        Select Case giFBodySide
            Case 0
                SideHem.X = -FHip
                SideHem.Y = FrontFinLength
            Case 1
                SideHem.X = FHip
                SideHem.Y = FrontFinLength
        End Select
        dpP0.X = 0#
        dpP0.Y = 0#
        dpP1.X = 0#
        dpP1.Y = udtMeas.Cf
        dFlareAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
        dpP0.X = DartPoint.X
        dpP0.Y = FrontFinLength
        dpP1.X = 0#
        dpP1.Y = FrontFinLength
        ' The straight hem piece runs from the dart X to centre front at the finished length.
        DrawHemline(dpP0, dpP1)

        Select Case giFBodySide
            Case 0
                'Draw the waist, dart and hem on the front first.
                dpP0.X = DartPoint.X
                dpP0.Y = FrontFinLength

                LegLength = LINELENGTH(DartPoint, dpP0)
                LinePt(DartPoint, dpP0, LegLength, -dAngle, CenterHem)
                LegLength = LINELENGTH(DartPoint, SideHem)
                LinePt(DartPoint, SideHem, LegLength, -dAngle, SideHem)
                LegLength = LINELENGTH(FSideWaist, SideHem)
                LinePt(FSideWaist, SideHem, LegLength, -dFlareAngle, SideHem)


            Case 1

                dpP0.X = DartPoint.X
                dpP0.Y = FrontFinLength

                LegLength = LINELENGTH(DartPoint, dpP0)
                LegLength = LINELENGTH(DartPoint, SideHem)
                LinePt(DartPoint, SideHem, LegLength, dAngle, SideHem)
                LegLength = LINELENGTH(FSideWaist, SideHem)
                LinePt(FSideWaist, SideHem, LegLength, dFlareAngle, SideHem)

        End Select

        ' CenterHem copies gdpLeftDartInt1 on both body sides, so the curved hem ends at the left
        ' dart intersection.
        CenterHem.X = gdpLeftDartInt1.X
        CenterHem.Y = gdpLeftDartInt1.Y
        AddLineBP(FSideWaist, SideHem)

        Select Case giFBodySide
            Case 0
                ' P0 lies 0.25 from the side hem along the side seam and is turned by gdRAngle
                ' (negated on side 0). It steers the hem curve where it leaves the side.
                Locate(SideHem, FSideWaist, _
                    0.25, P0)
                LinePt(SideHem, P0, 0.25, -gdRAngle, P0)
            Case 1
                Locate(SideHem, FSideWaist, _
                    0.25, P0)
                LinePt(SideHem, P0, 0.25, gdRAngle, P0)
        End Select

        DrawHemlineCurve(SideHem, P0, CenterHem)
        ' gdFHemline sums the curve length, the straight run from the dart to centre front
        ' (-DartPoint.X) and gdFHemlineExt.
        gdFHemline = LENGTHOFARC(CenterHem, P0, SideHem) + _
            (-DartPoint.X) + gdFHemlineExt


        'Draw hemline and sewing line

        If udtSetting.SeamAll > 0 Then
            'Calculate the front side hemline and the hemline on the
            'left or right side.
            dpP0.X = DartPoint.X - udtSetting.SeamAll
            ' HemAllowance is not set in this routine, so the depth comes from an earlier waist
            ' routine. The straight part gets a box SeamAll left of the dart. On the curved part,
            ' P1 lies HemAllowance along the hem curve turned square, P2 and P3 sit SeamAll
            ' inside, and P4 and P0 form the corner at the side.
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = 0#
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemline(dpP0, dpP1)

            dpP0.X = DartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = DartPoint.X - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            DrawHemline(dpP0, dpP1)

            LocatePtArc(CenterHem, P0, SideHem, HemAllowance, P1)
            LinePt(CenterHem, P1, HemAllowance, gdRAngle, P1)

            Locate(CenterHem, P1, udtSetting.SeamAll, P2)
            LinePt(CenterHem, P2, udtSetting.SeamAll, gdRAngle, P2)
            Locate(P1, CenterHem, udtSetting.SeamAll, P3)
            LinePt(P1, P3, udtSetting.SeamAll, -gdRAngle, P3)

            DrawHemline(P2, P3)

            ' dpP1 is located from SideHem with a negative HemWidth distance, and the allowance
            ' curve runs from P0 through it to P3.
            Locate(SideHem, FSideWaist, -udtSetting.HemWidth, dpP1)
            Locate(SideHem, FSideWaist, udtSetting.SeamAll, P4)
            LinePt(SideHem, P4, udtSetting.SeamAll, gdRAngle, P4)
            Locate(dpP1, SideHem, udtSetting.SeamAll, P0)

            LinePt(dpP1, P0, udtSetting.SeamAll, gdRAngle, P0)

            DrawHemline(P0, P4)
            DrawHemlineCurve(P0, dpP1, P3)

        End If

    End Sub
    ''' <summary>
    ''' Draws the side panel of a straight back with an action pleat on layer 105. PleatSidePt
    ''' raises the side hem by KickPleatHeight, so a hem at -24 with height 7 gives -17, and the
    ''' side seam ends there when SsBoxPleat is set. BCenterHem sits below the panel's mid-side
    ''' waist at the local hem height. Lab coats get circle markings 1 and 6 down the side, and
    ''' SkirtBackActionPleatHemShapes finishes the hem.
    ''' </summary>
    Friend Sub SheathActionPleatStraightSkirtBack(ByVal MidBSideWaist As Point2d, ByVal BSideWaist As Point2d, ByVal BHip As Double)
        Dim udtHem As Point2d

        If udtStyle.WaistFit = 3 Then
            BSideHip.X = BSideWaist.X
            BSideHip.Y = -udtSetting.HipDepth
            BSideHem.X = BSideWaist.X
            BSideHem.Y = SideBackFinLength
        Else
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth
        End If

        ' This single hem calculation fills both the local centre hem and BSideHem before
        ' PleatSidePt and BCenterHem are derived from them.
        modSkirtHemlineShapes.CalcBackSkirtHemline(udtHem, BSideHip, BSideHem)
        PleatSidePt.X = BSideHem.X
        PleatSidePt.Y = BSideHem.Y + udtSetting.KickPleatHeight
        BCenterHem.X = MidBSideWaist.X
        BCenterHem.Y = udtHem.Y
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        ' Fitted waists use the four hem positions. The first three draw straight lines to
        ' BSideHip but arcs to BSideHem. Only the below-hip case adds the 0.25 hip notch and the
        ' hip-to-hem or hip-to-pleat line.
        Select Case udtStyle.WaistFit
            Case 1, 2
                If (BSideHem.Y >= -udtSetting.LBDartLength) Then
                    CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
                    If BSideWaist.X > BSideHem.X Then
                        AddLineBP(BSideWaist, BSideHip)
                    ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then              'fix for hemline intersect delayed
                        AddLineBP(BSideWaist, BSideHip)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                ElseIf (BSideHem.Y = -udtSetting.HipDepth) Then
                    If BSideWaist.X > BSideHem.X Then
                        AddLineBP(BSideWaist, BSideHip)
                    ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then              'fix for hemline intersect delayed
                        AddLineBP(BSideWaist, BSideHip)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                ElseIf (BSideHem.Y > -udtSetting.HipDepth) Then
                    CalcBackSideHemInt(BSideWaist, BSideHip, BSideHem)
                    If BSideWaist.X > BSideHem.X Then
                        AddLineBP(BSideWaist, BSideHip)
                    ElseIf Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                        AddLineBP(BSideWaist, BSideHip)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                Else
                    dpP1.X = BSideHip.X
                    dpP1.Y = BSideHip.Y + 0.25
                    If BSideWaist.X > dpP1.X Then
                        AddLineBP(BSideWaist, BSideHip)
                    Else
                        AddArcBP(BSideWaist, dpP1, BSideHip)
                    End If
                    dpP1.X = BSideHip.X - 0.25
                    dpP1.Y = BSideHip.Y
                    DrawNotch(BSideHip, dpP1)

                    If udtStyle.SsBoxPleat = True Then
                        AddLineBP(BSideHip, PleatSidePt)
                    Else
                        AddLineBP(BSideHip, BSideHem)
                    End If
                End If

            ' WaistFit 3 runs straight from the side waist to the pleat point or to the hem; the
            ' hem line is skipped when the waist and hem share a Y.
            Case 3
                If udtStyle.SsBoxPleat = True Then
                    AddLineBP(BSideWaist, PleatSidePt)
                Else
                    If (BSideWaist.Y <> BSideHem.Y) Then
                        AddLineBP(BSideWaist, BSideHem)
                    End If
                End If
        End Select


        'Add one cm circles
        If udtStyleText.UStyle = "Lab Coat" Then
            ' The markings need FinLength over 7. With WaistFit 3 they sit 1 and 6 along the line
            ' from the side waist X at Y 0 toward the hem; otherwise they sit 1 and 6 along the
            ' waist-to-hip arc.
            Select Case udtStyle.WaistFit
                Case 3
                    If udtSetting.FinLength > 7 Then
                        dpP0.X = BSideWaist.X
                        dpP0.Y = 0.0#
                        Locate(dpP0, BSideHem, 1, P0)
                        Locate(dpP0, BSideHem, 6, P1)
                        CircleMarking(P0)
                        CircleMarking(P1)
                    End If
                Case Else
                    If udtSetting.FinLength > 7 Then
                        dpP1.X = BSideHip.X
                        dpP1.Y = BSideHip.Y + 0.25
                        LocatePtArc(BSideWaist, dpP1, BSideHip, 1, P0)
                        LocatePtArc(BSideWaist, dpP1, BSideHip, 6, P1)
                        CircleMarking(P0)
                        CircleMarking(P1)
                    End If
            End Select
        End If

        ' With a box pleat, garment types 2 and 8 draw the back side vent on layer 105 or 113
        ' depending on the component flag. Other types draw no vent.
        If udtStyle.SsBoxPleat = True Then
            Select Case giGarmentType
                Case 2, 8
                    Select Case giComponentFlag
                        Case 1, 2, 3
                            DrawBackSideVent(BSideHem.Y, BSideWaist, BSideHip, BSideHem, 105, colUSBack)
                        Case 5
                            DrawBackSideVent(BSideHem.Y, BSideWaist, BSideHip, BSideHem, 113, colLSBack)
                    End Select
            End Select
        End If

        SkirtBackActionPleatHemShapes(udtHem, BCenterHem, MidBSideWaist, BSideHip, BSideHem)

    End Sub
    ''' <summary>
    ''' Draws a flared back action panel. The side panel goes on layer 105, with its side seam
    ''' turned by the full HemFlare angle about BSideWaist and a hem curve to BCenterHem. The centre
    ''' part goes on layer 104, with the mid-side line and the straight hem from CbHem. gdBHemline
    ''' sums the straight hem and the side arc. Errors are reported through GeneralError.
    ''' </summary>
    Friend Sub SheathActionPanelFlaredSkirtBack(ByVal MidBSideWaist As Point2d, ByVal BSideWaist As Point2d, ByVal BHip As Double)

        Try

            ' CalcBackSkirtHemline runs once before BSideHip is set and again after. BCenterHem.Y
            ' takes CbHem.Y from the first call, while the drawing uses BSideHem and CbHem from
            ' the second.
            modSkirtHemlineShapes.CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

            'Set the finished length of the skirt and the sides
            BackFinLength = -udtSetting.FinLength

            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth
            BCenterHem.X = MidBSideWaist.X
            BCenterHem.Y = CbHem.Y

            gActiveCAD.SetLayer(-1, 105)
            gActiveCAD.SetColor(-1, colUSBack)

            modSkirtHemlineShapes.CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

            'add extension to fin length
            BackFinLength = BackFinLength - udtSetting.CbExtension

            dpP1.X = BSideWaist.X
            dpP1.Y = BCenterHem.Y
            ' The angle is measured on a vertical from BSideWaist down to the centre hem height
            ' and applied as +dAngle, with no body-side test.
            dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare)

            AddLineBP(MidBSideWaist, BCenterHem)

            LegLength = LINELENGTH(BSideHem, BSideWaist)
            LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
            If BSideWaist.Y <> BSideHem.Y Then AddLineBP(BSideWaist, BSideHem)


            dpP1.X = BCenterHem.X + 3
            dpP1.Y = BackFinLength
            ' HemlineTreatment above 0 draws a plain arc and line instead of the hemline routines,
            ' and skips the hem allowance further down.
            If udtStyle.HemlineTreatment > 0 Then
                AddArcBP(BSideHem, dpP1, BCenterHem)
            Else
                DrawHemlineCurve(BSideHem, dpP1, BCenterHem)
            End If

            LegLength = LENGTHOFARC(BSideHem, dpP1, BCenterHem)

            ' The centre part switches to layer 104 and redraws the mid-side line there, so that
            ' edge appears on both layers.
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)

            AddLineBP(MidBSideWaist, BCenterHem)

            If udtStyle.HemlineTreatment > 0 Then
                AddLineBP(CbHem, BCenterHem)
            Else
                DrawHemline(CbHem, BCenterHem)
            End If

            ' Example: a straight hem of 4.0, a side arc of 9.5 and gdBHemlineExt 0.5 give
            ' gdBHemline 14.0.
            gdBHemline = LINELENGTH(CbHem, BCenterHem) + LegLength + _
               gdBHemlineExt


            If udtSetting.SeamAll > 0 And udtStyle.HemlineTreatment = 0 Then
                DrawFlaredActionPleatBackHemline(CbHem, BCenterHem, BSideWaist, BSideHem)
            End If

            'Add one cm circles
            If udtStyleText.UStyle = "Lab Coat" Then
                Select Case udtStyle.WaistFit
                    Case 3

                        If udtSetting.FinLength > 7 Then
                            Locate(BSideWaist, BSideHem, BSideWaist.Y, dpP0)
                            Locate(dpP0, BSideHem, 1, P0)
                            Locate(dpP0, BSideHem, 6, P1)
                            CircleMarking(P0)
                            CircleMarking(P1)

                        End If

                    Case Else

                        If udtSetting.FinLength > 7 Then
                            ' Other waist fits place the markings 1 and 6 along the straight
                            ' flared side seam, measured from BSideWaist.
                            Locate(BSideWaist, BSideHem, 1, P0)
                            Locate(BSideWaist, BSideHem, 6, P1)
                            CircleMarking(P0)
                            CircleMarking(P1)
                        End If

                End Select
            End If

        Catch ex As Exception
            Dim sProcName As String
            sProcName = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
