' Draws the lower, skirt part of sheath garments on the active CAD drawing: front and back, plain
' or princess-seamed. Four Draw entry points choose a path from the style text. Bodysuit draws
' nothing here. Leotard sends an anchor point to the leg-style routines, but only in the plain
' front and back. Every other style goes to a straight-skirt routine. Each straight-skirt routine
' gets its hem points from a hemline calculator, draws the side seam from side waist to hem, and
' then passes the hem points to a hem-shape routine. Module fields carry the hip, hem and scratch
' points between these calls, so the order of calls matters.
Option Strict Off
Option Explicit On
Module modSheathSkirts
    ''' <summary>
    ''' Module-level points and lengths shared by every routine here. Several parameters below use
    ''' the same names (FSideWaist, FHip, DartPoint, BLDartPoint) and shadow these fields, so writes
    ''' to those names inside such a routine reach the caller's variable, not the field.
    ''' </summary>
    Dim FDartPt As modStructures.Point2d
    Dim BDartPt As modStructures.Point2d
    Dim FCenterHem As modStructures.Point2d
    Dim BCenterHem As modStructures.Point2d

    Dim SideFrontHem As modStructures.Point2d
    Dim SideBackHem As modStructures.Point2d
    Dim SideFLDartPoint As modStructures.Point2d
    Dim SideBLDartPoint As modStructures.Point2d

    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double

    Dim FSideWaist As modStructures.Point2d

    ''' <summary>
    ''' Scratch points that are reused as anchors, marking starts and arc control points. Each
    ''' routine sets them again before using them.
    ''' </summary>
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d

    Dim FLDartPoint As modStructures.Point2d
    Dim BLDartPoint As modStructures.Point2d
    Dim FMidHip As modStructures.Point2d
    Dim BMidHip As modStructures.Point2d

    ''' <summary>
    ''' Front side-hip point. DrawSheathFrontSkirt or the princess front routine sets it before the
    ''' hemline calculation reads it. If SheathStraightSkirtFront is called alone, it holds whatever
    ''' value was last stored.
    ''' </summary>
    Dim FSideHip As modStructures.Point2d
    Dim BackFinLength As Double
    Dim BArmDepth As modStructures.Point2d

    Dim UDartPoint As modStructures.Point2d
    Dim RDartPoint As modStructures.Point2d
    Dim LDartPoint As modStructures.Point2d
    Dim DartPoint As modStructures.Point2d

    Dim Cwd As Double
    Dim HemAllowance As Double
    Dim lReturnVal As Integer
    Dim dFlareAngle As Double
    Dim LegLength As Double

    Dim FWaist As Double
    Dim Dart As Double
    Dim Depth As Double


    ''' <summary>
    ''' Centre hem points filled in through the hemline calculators and then passed to the hem-shape
    ''' routines.
    ''' </summary>
    Dim CfHem As modStructures.Point2d
    Dim CbHem As modStructures.Point2d

    Dim dAngle As Double

    Dim SideHem As modStructures.Point2d
    Dim FSideHem As modStructures.Point2d
    Dim SideHip As modStructures.Point2d
    Dim BSideHem As modStructures.Point2d
    Dim BSideHip As modStructures.Point2d
    Dim SideFlare As modStructures.Point2d
    Dim CenterHip As modStructures.Point2d
    Dim CenterHem As modStructures.Point2d

    Dim FWDart As Double
    Dim FWDart2 As Double
    Dim BWDart As Double
    Dim BWaistDart As Double
    Dim FArmDepth As modStructures.Point2d
    Dim FChest As Double
    Dim BChest As Double
    Dim ReturnVal As Boolean

    Dim BSideWaist As modStructures.Point2d
    Dim Int1 As modStructures.Point2d
    Dim Int2 As modStructures.Point2d

    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim P4 As modStructures.Point2d
    Dim P5 As modStructures.Point2d
    Dim P6 As modStructures.Point2d
    Dim P7 As modStructures.Point2d

    Dim FrontFinLength As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim BWaist As Double
    Dim WDartLength As Double

    ''' <summary>
    ''' Places the front side hip at the hip width left of the origin and at hip depth below it,
    ''' then draws by style. Example: FHip 9 and HipDepth 8 give FSideHip (-9, -8). Y falls going
    ''' down the body, so lower points have more negative Y.
    ''' </summary>
    Friend Sub DrawSheathFrontSkirt(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)

        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth

        Select Case udtStyleText.UStyle
            ' Bodysuit draws nothing in this routine.
            Case "Bodysuit"
            Case "Leotard"

                ' A leotard front starts its leg shape from the origin, which is where the front
                ' pattern begins.
                dpP0.X = 0
                dpP0.Y = 0

                ' A crotch panel chooses the panel leg shape. Both leg routines get the caller's
                ' side waist by reference.
                If udtStyle.CrotchPanel Then
                    FrontPanelLeotardLegStyle(FSideWaist, dpP0)
                Else
                    FrontLeotardLegStyle(FSideWaist, dpP0)
                End If
            Case Else
                Call SheathStraightSkirtFront(FSideWaist, FHip)
        End Select

    End Sub

    ''' <summary>
    ''' Back version. The back side hip is measured from the body-width edge, so gdBodyWidth 20 and
    ''' BHip 10 give BSideHip.X = -10.
    ''' </summary>
    Friend Sub DrawSheathBackSkirt(ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)

        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth


        Select Case udtStyleText.UStyle
            Case "Bodysuit"
            Case "Leotard"

                ' The leotard back anchor sits at the centre back, moved in from the body-width
                ' edge by gdCbIndent.
                dpP0.X = -(gdBodyWidth - gdCbIndent)
                dpP0.Y = 0

                If udtStyle.CrotchPanel Then
                    BackPanelLeotardLegStyle(BSideWaist, dpP0)
                Else
                    BackLeotardLegStyle(BSideWaist, dpP0)
                End If
            Case Else
                Call SheathStraightSkirtBack(BSideWaist, BHip)
        End Select

    End Sub

    ''' <summary>
    ''' Princess fronts are drawn only for styles other than Bodysuit and Leotard. For those two,
    ''' nothing is drawn and no module point changes.
    ''' </summary>
    Friend Sub DrawSheathPrincessFrontSkirt(ByRef FUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)

        Select Case udtStyleText.UStyle
            Case "Bodysuit"
            Case "Leotard"
            Case Else
                ' The argument order differs from this routine's own parameters: the two waist
                ' darts come first, then the dart point as DartPoint.
                Call SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
        End Select

    End Sub

    ''' <summary>
    ''' Princess back dispatcher. BUDartPoint goes in as BLDartPoint, so the skirt routine rewrites
    ''' the caller's dart point Y by reference.
    ''' </summary>
    Friend Sub DrawSheathPrincessBackSkirt(ByRef BUDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)

        Select Case udtStyleText.UStyle
            Case "Bodysuit"
            Case "Leotard"
            Case Else
                Call SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the plain front skirt on layer 0. It draws the side seam from FSideWaist to FSideHem,
    ''' choosing between a straight line, an arc, or an arc to the hip followed by a line to the
    ''' hem. Which one depends on where the hem falls against hip depth, on the waist fit and on
    ''' giFBodySide.
    ''' </summary>
    Friend Sub SheathStraightSkirtFront(ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)

        gActiveCAD.SetLayer(-1, 0)
        gActiveCAD.SetColor(-1, colUFront)

        ' FSideHip goes in before the dartedNarrow change below, so the calculator sees the hip
        ' set by DrawSheathFrontSkirt. The code below reads FSideHem as the side hem point.
        CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)


        ' dartedNarrow makes the side seam vertical from waist to hip. For length 3 it uses the
        ' global gdpFSideWaist X, and that value also overwrites the caller's FSideWaist through
        ' ByRef. Otherwise the hip is lined up under the caller's waist.
        If udtStyle.WaistFit = esWaistFit.dartedNarrow Then
            If udtStyle.ULength = 3 Then
                FSideWaist.X = gdpFSideWaist.X
                FSideHip.X = gdpFSideWaist.X
            Else
                FSideHip.X = FSideWaist.X
            End If
            FSideHip.Y = -udtSetting.HipDepth
        End If

        ' Markings are added only when the hem lies below hip depth and the garment type is 1.
        ' They run from the centre-front X at hip level across to the side hip.
        If FSideHem.Y < -udtSetting.HipDepth Then
            If giGarmentType = 1 Then
                'Insert the bust to waist markings
                dpP0.X = 0
                dpP0.Y = FSideHip.Y

                Call DrawMarkings(dpP0, FSideHip)
            End If

        End If

        ' HemAllowance is stored in the module field here and is not read in this routine.
        HemAllowance = udtSetting.HemWidth
        ' This is an exact floating-point test for a hem lying on hip depth. The hem Y is then
        ' copied from the hip so the seam ends exactly at the hip line.
        If FSideHem.Y = -udtSetting.HipDepth Then
            FSideHem.Y = FSideHip.Y

            ' The two cases mirror each other across X. For any value other than 0 or 1, no side
            ' seam is drawn.
            Select Case giFBodySide

                Case 0
                    ' Only darted and DartedOpen fits may curve. When the waist already lies
                    ' outward of the hem, or within 0.1 of it, the seam is straight. Example:
                    ' waist X -8.95 against hem X -9 differ by 0.05, so a straight line is drawn.
                    If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                        If FSideWaist.X < FSideHem.X Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                AddLineBP(FSideWaist, FSideHem)
                            Else
                                ' The arc's middle point is at the hem X and 0.25 above the hem,
                                ' which bows the seam out near the hip. Example: hem (-9, -8)
                                ' gives control point (-9, -7.75).
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHem)
                    End If
                Case 1
                    ' Side 1 reverses the X test: a waist further right than the hem counts as
                    ' already outward, so a line is drawn.
                    If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                        If FSideWaist.X > FSideHem.X Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                AddLineBP(FSideWaist, FSideHem)
                            Else
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        End If
                    Else
                        AddLineBP(FSideWaist, FSideHem)
                    End If
            End Select

        Else
            ' The hem lies above hip depth, as in a short skirt. The seam goes straight from waist
            ' to hem, and this branch does not split on giFBodySide, so it always uses the side-0
            ' X test.
            If FSideHem.Y > -udtSetting.HipDepth Then
                If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
                        If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHem)
                End If
            Else

                ' The hem lies below the hip: the waist-to-hip part is drawn first, and then a
                ' straight line runs from hip to hem. The arc control point is 0.25 above the hip.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Select Case giFBodySide
                    Case 0
                        If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                            If FSideWaist.X < FSideHip.X Then
                                AddLineBP(FSideWaist, FSideHip)
                            Else
                                ' The near-vertical check here still measures FSideHem.X against
                                ' the waist, while the curve ends at FSideHip.
                                If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                    AddLineBP(FSideWaist, FSideHip)

                                Else
                                    AddArcBP(FSideWaist, dpP1, FSideHip)
                                End If
                            End If
                        Else
                            AddLineBP(FSideWaist, FSideHip)
                        End If

                    Case 1
                        If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                            If FSideWaist.X > FSideHip.X Then
                                AddLineBP(FSideWaist, FSideHip)
                            Else
                                If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                    AddLineBP(FSideWaist, FSideHip)
                                Else
                                    AddArcBP(FSideWaist, dpP1, FSideHip)
                                End If
                            End If
                        Else
                            AddLineBP(FSideWaist, FSideHip)
                        End If
                End Select
                ' Below the hip the seam is straight down to the hem.
                AddLineBP(FSideHip, FSideHem)

            End If
        End If
        ' The centre-front and side hem points go to SkirtFrontHemShapes after the side seam is
        ' drawn.
        SkirtFrontHemShapes(CfHem, FSideHem)

    End Sub

    ''' <summary>
    ''' Plain back skirt on layer 1, following the same hem-versus-hip-depth cases as the front.
    ''' BSideHem and BSideHip come from the module fields, and the centre-back hem comes from the
    ''' local BHemRight.
    ''' </summary>
    Friend Sub SheathStraightSkirtBack(ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)

        gActiveCAD.SetLayer(-1, 1)
        gActiveCAD.SetColor(-1, colUBack)

        Dim BHemRight As modStructures.Point2d

        CalcBackSkirtHemline(BHemRight, BSideHip, BSideHem)
        ' Same dartedNarrow alignment as the front, but the hip Y is left as it was. For length 3
        ' the caller's BSideWaist takes the global back side-waist X.
        If udtStyle.WaistFit = esWaistFit.dartedNarrow Then
            If udtStyle.ULength = 3 Then
                BSideWaist.X = gdpBSideWaist.X
                BSideHip.X = gdpBSideWaist.X
            Else
                BSideHip.X = BSideWaist.X
            End If
        End If

        If BSideHem.Y < -udtSetting.HipDepth Then
            If giGarmentType = 1 Then
                'Insert the bust to waist markings
                dpP0.X = -gdBodyWidth
                dpP0.Y = BSideHip.Y

                Call DrawMarkings(dpP0, BSideHip)
            End If

        End If

        HemAllowance = udtSetting.HemWidth
        If BSideHem.Y = -udtSetting.HipDepth Then
            BSideHem.Y = BSideHip.Y

            Select Case giBBodySide

                ' Back side 0 uses the reverse test of front side 0, because the back side seam
                ' lies on the other side of the piece. A waist right of the hem gives a straight
                ' line.
                Case 0
                    If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                        If BSideWaist.X > BSideHem.X Then
                            AddLineBP(BSideWaist, BSideHem)
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                AddLineBP(BSideWaist, BSideHem)
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If

                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHem)
                    End If
                Case 1
                    If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                        If BSideWaist.X < BSideHem.X Then
                            AddLineBP(BSideWaist, BSideHem)
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                AddLineBP(BSideWaist, BSideHem)
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                    Else
                        AddLineBP(BSideWaist, BSideHem)
                    End If
            End Select

        Else
            ' Unlike the front, a back hem above the hip still splits on giBBodySide.
            If BSideHem.Y > -udtSetting.HipDepth Then
                Select Case giBBodySide
                    Case 0
                        If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                            If BSideWaist.X > BSideHem.X Then
                                AddLineBP(BSideWaist, BSideHem)
                            Else
                                If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                    AddLineBP(BSideWaist, BSideHem)
                                Else
                                    dpP1.X = BSideHem.X
                                    dpP1.Y = BSideHem.Y + 0.25
                                    AddArcBP(BSideWaist, dpP1, BSideHem)
                                End If
                            End If
                        Else
                            AddLineBP(BSideWaist, BSideHem)
                        End If
                    Case 1
                        If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                            If BSideWaist.X < BSideHem.X Then
                                AddLineBP(BSideWaist, BSideHem)
                            Else
                                If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                    AddLineBP(BSideWaist, BSideHem)
                                Else
                                    dpP1.X = BSideHem.X
                                    dpP1.Y = BSideHem.Y + 0.25
                                    AddArcBP(BSideWaist, dpP1, BSideHem)
                                End If
                            End If
                        Else
                            AddLineBP(BSideWaist, BSideHem)
                        End If
                End Select
            Else
                ' Here the waist is compared with the arc control point, whose X equals the hip X,
                ' and there is no 0.1 near-vertical test. Any fit other than darted or DartedOpen
                ' draws a line.
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25

                Select Case giBBodySide

                    Case 0
                        If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                            If BSideWaist.X > dpP1.X Then
                                AddLineBP(BSideWaist, BSideHip)

                            Else
                                AddArcBP(BSideWaist, dpP1, BSideHip)
                            End If
                        Else
                            AddLineBP(BSideWaist, BSideHip)
                        End If
                    Case 1
                        If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                            If BSideWaist.X < dpP1.X Then
                                AddLineBP(BSideWaist, BSideHip)
                            Else
                                AddArcBP(BSideWaist, dpP1, BSideHip)
                            End If
                        Else
                            AddLineBP(BSideWaist, BSideHip)

                        End If
                End Select
                AddLineBP(BSideHip, BSideHem)

            End If
        End If
        ' Sends the centre-back and side hem points to SkirtBackHemShapes.
        Call SkirtBackHemShapes(BHemRight, BSideHem)

    End Sub

    ''' <summary>
    ''' Princess front skirt on layer 2. It sets the side hip, and for dartedNarrow also the side
    ''' hem. It then gets the hemline, places the lower dart point and centre hem under the dart,
    ''' draws the side seam, passes everything to the princess hem-shape routine, and for length 1
    ''' moves the pieces apart.
    ''' </summary>
    Friend Sub SheathPrincessStraightSkirtFront(ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef DartPoint As modStructures.Point2d, ByRef FSideWaist As modStructures.Point2d, ByVal FHip As Double)

        Dim HemLeft As modStructures.Point2d

        ' dartedNarrow drops the side seam straight down from the waist to SideFrontFinLength.
        ' Other fits repeat the hip position used by DrawSheathFrontSkirt.
        If udtStyle.WaistFit = esWaistFit.dartedNarrow Then
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = FSideWaist.X
            FSideHem.Y = SideFrontFinLength
        Else
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
        End If

        Call CalcFrontSkirtHemline(HemLeft, FSideHip, FSideHem)

        ' The lower dart point sits under the parameter DartPoint at dart-length depth, and the
        ' centre hem point lies on the same vertical at the hem's height.
        FLDartPoint.X = DartPoint.X
        FLDartPoint.Y = -udtSetting.LFDartLength
        FCenterHem.X = FLDartPoint.X
        FCenterHem.Y = HemLeft.Y

        ' If the hem is above the dart tip, the tip is raised to 0.5 above the hem. Example:
        ' LFDartLength 10 and HemLeft.Y -7 give -7 > -10, so the tip moves to -6.5.
        If HemLeft.Y > -udtSetting.LFDartLength Then FLDartPoint.Y = HemLeft.Y + 0.5

        gActiveCAD.SetLayer(-1, 2)
        gActiveCAD.SetColor(-1, colUSFront)

        ' The side seam uses the same three hem-versus-hip cases as SheathStraightSkirtFront, with
        ' no giFBodySide split.
        If FSideHem.Y = -udtSetting.HipDepth Then
            If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                If FSideWaist.X < FSideHem.X Then
                    AddLineBP(FSideWaist, FSideHem)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                AddLineBP(FSideWaist, FSideHem)
            End If
        Else

            If FSideHem.Y > -udtSetting.HipDepth Then
                If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHem)
                    Else
                        If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHem)
                        Else
                            dpP1.X = FSideHem.X
                            dpP1.Y = FSideHem.Y + 0.25
                            AddArcBP(FSideWaist, dpP1, FSideHem)
                        End If
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHem)
                End If

            Else
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25

                If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                    If FSideWaist.X < FSideHip.X Then
                        AddLineBP(FSideWaist, FSideHip)
                    Else
                        If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHip)

                        Else
                            AddArcBP(FSideWaist, dpP1, FSideHip)
                        End If
                    End If
                Else
                    AddLineBP(FSideWaist, FSideHip)
                End If
                AddLineBP(FSideHip, FSideHem)

            End If
        End If

        ' Passes both hem ends, the dart points and the side points so the princess hem shapes can
        ' close each panel.
        Call SkirtFrontPrincessHemShapes(HemLeft, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)

        ' Length 1 splits the drawn panels. The 10 and the offset are used exactly as given to
        ' SeparatePieces.
        If udtStyle.ULength = 1 Then
            dpP0.X = 0
            dpP0.Y = -4
            SeparatePieces(10, dpP0)
        End If

    End Sub

    ''' <summary>
    ''' Back counterpart on layer 3. The ByRef BLDartPoint keeps its X, its Y is set to the back
    ''' dart length, and the changed point goes back to the caller.
    ''' </summary>
    Friend Sub SheathPrincessStraightSkirtBack(ByRef BLDartPoint As modStructures.Point2d, ByRef WaistRightDart As modStructures.Point2d, ByRef WaistLeftDart As modStructures.Point2d, ByRef BSideWaist As modStructures.Point2d, ByVal BHip As Double)

        Dim HemRight As modStructures.Point2d

        ' dartedNarrow runs the back side seam straight down to SideBackFinLength. Other fits use
        ' the same hip position as DrawSheathBackSkirt.
        If udtStyle.WaistFit = esWaistFit.dartedNarrow Then
            BSideHip.X = BSideWaist.X
            BSideHip.Y = -udtSetting.HipDepth
            BSideHem.X = BSideWaist.X
            BSideHem.Y = SideBackFinLength
        Else
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth
        End If

        Call CalcBackSkirtHemline(HemRight, BSideHip, BSideHem)

        BLDartPoint.X = BLDartPoint.X
        BLDartPoint.Y = -udtSetting.LBDartLength
        BCenterHem.X = BLDartPoint.X
        BCenterHem.Y = HemRight.Y

        ' Same rule as the front: a hem above the dart tip pulls the tip up to 0.5 above the hem.
        If HemRight.Y > -udtSetting.LBDartLength Then BLDartPoint.Y = HemRight.Y + 0.5

        gActiveCAD.SetLayer(-1, 3)
        gActiveCAD.SetColor(-1, colUSBack)

        If BSideHem.Y = -udtSetting.HipDepth Then
            If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                If BSideWaist.X > BSideHem.X Then
                    AddLineBP(BSideWaist, BSideHem)
                Else
                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                        AddLineBP(BSideWaist, BSideHem)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                End If
            Else
                AddLineBP(BSideWaist, BSideHem)
            End If
        Else

            If BSideHem.Y > -udtSetting.HipDepth Then
                If udtStyle.WaistFit = esWaistFit.darted Or udtStyle.WaistFit = esWaistFit.DartedOpen Then
                    If BSideWaist.X > BSideHem.X Then
                        AddLineBP(BSideWaist, BSideHem)
                    Else
                        If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                            AddLineBP(BSideWaist, BSideHem)
                        Else
                            dpP1.X = BSideHem.X
                            dpP1.Y = BSideHem.Y + 0.25
                            AddArcBP(BSideWaist, dpP1, BSideHem)
                        End If
                    End If

                Else
                    AddLineBP(BSideWaist, BSideHem)
                End If

            Else
                ' Below the hip the waist is tested against the hip X first. A seam that already
                ' lies outward is straight whatever the fit, and otherwise only darted and
                ' DartedOpen curve.
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25

                If BSideWaist.X > dpP1.X Then
                    AddLineBP(BSideWaist, BSideHip)
                Else
                    If udtStyle.WaistFit <> esWaistFit.darted And udtStyle.WaistFit <> esWaistFit.DartedOpen Then
                        AddLineBP(BSideWaist, BSideHip)
                    Else
                        AddArcBP(BSideWaist, dpP1, BSideHip)
                    End If
                End If
                AddLineBP(BSideHip, BSideHem)

            End If
        End If

        ' The waist darts go here in left-then-right order, the reverse of the front princess
        ' call.
        Call SkirtBackPrincessHemShapes(HemRight, BCenterHem, WaistLeftDart, WaistRightDart, BLDartPoint, BSideHip, BSideHem)

        ' The back pieces are separated for lengths 1 and 3, offset horizontally by gdBackXOffset.
        If udtStyle.ULength = 3 Or udtStyle.ULength = 1 Then
            dpP0.X = gdBackXOffset
            dpP0.Y = -4
            SeparatePieces(11, dpP0)
        End If

    End Sub

End Module
