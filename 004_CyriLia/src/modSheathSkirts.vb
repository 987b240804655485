''' <summary>
''' Draws the skirt part of sheath-style body patterns on the active CAD drawing, for front and back
''' and for plain, princess-seamed and princess-panel cuts. The Draw... entry routines pick a
''' variant from the garment type, the style name, the hem shape and the hemline sweep. They then
''' hand the waist and hip data to a straight or flared drawing routine here, or to leg-cut and
''' curved-hem routines defined elsewhere. Those routines place side hip, hem, dart and centre
''' points in module-level fields, connect them with lines and arcs, draw a hemline curve, and store
''' hemline lengths in the shared gdFHemline, gdBHemline and gdHemLength values. The points persist
''' between calls, so each routine works from what the dispatcher or an earlier routine left in
''' them. Depths below the waist, such as HipDepth and the dart lengths, are stored as negative Y.
''' </summary>
Module modSheathSkirts
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    Dim FDartPt As Point2d
    Dim BDartPt As Point2d
    Dim FCenterHem As Point2d
    Dim BCenterHem As Point2d
    Dim SideFrontHem As Point2d
    Dim SideBackHem As Point2d
    Dim SideFLDartPoint As Point2d
    Dim SideBLDartPoint As Point2d
    Dim FSideWaist As Point2d
    ''' <summary>
    ''' dpP0 and dpP1 are scratch points shared by every routine in the module. dpP1 is overwritten
    ''' just before each arc, flare angle or hemline call, usually as the in-between point a quarter
    ''' unit above an end point or a few units beside a hem point. Its value only means something
    ''' within the step that set it.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim FLDartPoint As Point2d
    Dim BLDartPoint As Point2d
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d
    Dim FSideHip As Point2d
    ''' <summary>
    ''' Finished back hem height as a negative Y. The flared back routines set it from FinLength,
    ''' and the princess flared back also subtracts CbExtension. With waist fit 3, the straight
    ''' princess-panel back takes its hem height from whatever value a flared back routine last
    ''' stored here.
    ''' </summary>
    Dim BackFinLength As Double = 0.0#
    Dim BArmDepth As Point2d
    Dim UDartPoint As Point2d
    Dim RDartPoint As Point2d
    Dim LDartPoint As Point2d
    Dim DartPoint As Point2d
    Dim HemAllowance As Double = 0.0#
    Dim LegLength As Double = 0.0#
    Dim CfHem As Point2d
    Dim CbHem As Point2d
    ''' <summary>
    ''' Flare angle produced by INCHtoRAD. Within one routine it is computed in the side-seam branch
    ''' and then reused by the later dart and centre seams. Reordering those steps would make the
    ''' later seams flare by a different angle or by a stale one.
    ''' </summary>
    Dim dAngle As Double = 0.0#
    Dim SideHem As Point2d
    Dim FSideHem As Point2d
    Dim SideHip As Point2d
    Dim BSideHem As Point2d
    Dim BSideHip As Point2d
    Dim SideFlare As Point2d
    Dim CenterHip As Point2d
    Dim CenterHem As Point2d
    Dim FArmDepth As Point2d
    Dim BSideWaist As Point2d
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim P7 As Point2d
    ''' <summary>
    ''' Finished front hem height as a negative Y. For example, FinLength 22 and CfExtension 1 give
    ''' -23 in the princess flared front, while the panel flared front uses -FinLength alone, giving
    ''' -22.
    ''' </summary>
    Dim FrontFinLength As Double = 0.0#
    ''' <summary>
    ''' Entry point for the plain sheath front skirt. It places the side hip point for the current
    ''' body side, then routes to the straight, flared, curved-hem or leg-cut drawing. FSideWaist is
    ''' ByRef, so normalising its X on side 1 also changes the caller's point.
    ''' </summary>
    Friend Sub DrawSheathFrontSkirt(ByRef FSideWaist As Point2d, ByVal FHip As Double)
        ' The local CenterHem hides the module field of the same name. The zero point it holds is
        ' only used by the leg-cut calls below.
        Dim CenterHem As Point2d
        CenterHem = New Point2d
        CenterHem.X = 0.0#
        CenterHem.Y = 0.0#
        ' Side 0 draws the front on the negative X side and side 1 on the positive side. With FHip
        ' 9 and HipDepth 8, FSideHip becomes (-9, -8) on side 0 and (9, -8) on side 1. Other side
        ' values leave FSideHip as it was.
        Select Case giFBodySide
            Case 0
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                ' On side 1 the waist point is forced to positive X so that it lies on the same
                ' side as the hip point set just below.
                FSideWaist.X = Math.Abs(FSideWaist.X)
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select
        ' Garment type 12 offers the skirt only for the Tankini style. Its other styles take a leg
        ' cut on layer 100 instead.
        Select Case giGarmentType
            Case 12
                Select Case udtStyleText.UStyle
                    Case "Tankini"
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                Call SheathStraightSkirtFront(FSideWaist, FHip)
                            Case 2
                                'Set up the front side hemline
                                Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                                Call SheathFlaredSkirtFront(CfHem, FSideWaist, FSideHip, FSideHem)
                        End Select
                    Case Else
                        Call FrontPanelLegCut(FSideWaist, CenterHem, 100, colUFront)
                End Select
            Case Else
                Select Case udtStyleText.UStyle
                    ' The Bodysuit style draws no skirt part here.
                    Case "Bodysuit"
                    Case "Leotard", "Fitting Leotard"
                        CenterHem.X = 0.0#
                        CenterHem.Y = 0.0#
                        Call FrontPanelLegCut(FSideWaist, CenterHem, 100, colUFront)
                    Case Else
                        ' Hem shape 2 is tested before the sweep. Only sweep values 1 (straight)
                        ' and 2 (flared) draw anything; any other sweep leaves the front skirt
                        ' undrawn.
                        Select Case udtStyle.HemShape
                            Case 2
                                Call SheathCurvedHemShapeFront(FSideWaist, FHip)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1
                                        Call SheathStraightSkirtFront(FSideWaist, FHip)
                                    Case 2
                                        'Set up the front side hemline
                                        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
                                        Call SheathFlaredSkirtFront(CfHem, FSideWaist, FSideHip, FSideHem)
                                End Select
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Back counterpart of DrawSheathFrontSkirt. Back points sit to the left of the front, offset
    ''' by gdBodyWidth, so every X here is measured from -gdBodyWidth.
    ''' </summary>
    Friend Sub DrawSheathBackSkirt(ByRef BSideWaist As Point2d, ByVal BHip As Double)
        Dim CenterHem As Point2d
        CenterHem = New Point2d
        ' Centre back sits gdCbIndent inside the body width. For example, width 20 and indent 1
        ' give X = -19.
        CenterHem.X = -gdBodyWidth + gdCbIndent
        CenterHem.Y = 0.0#
        ' With gdBodyWidth 20 and BHip 9, side 0 puts the back side hip at X = -11 and side 1 at X
        ' = -29, both at Y = -HipDepth.
        Select Case giBBodySide
            Case 0
                BSideHip.X = -(gdBodyWidth - BHip)
                BSideHip.Y = -udtSetting.HipDepth
            Case 1
                BSideHip.X = -(gdBodyWidth + BHip)
                BSideHip.Y = -udtSetting.HipDepth
        End Select
        Select Case giGarmentType
            Case 12
                Select Case udtStyleText.UStyle
                    Case "Tankini"
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                Call SheathStraightSkirtBack(BSideWaist, BHip)
                            Case 2
                                Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
                                Call SheathFlaredSkirtBack(CbHem, BSideWaist, BSideHip, BSideHem)
                        End Select
                    Case Else
                        ' dpP0 receives the same X as CenterHem, because -(W - I) equals -W + I.
                        ' This path passes CenterHem to the leg cut, while the leotard path below
                        ' passes dpP0.
                        dpP0.X = -(gdBodyWidth - gdCbIndent)
                        dpP0.Y = 0.0#
                        Call BackPanelLegCut(BSideWaist, CenterHem, 104, colUBack)
                End Select
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Bodysuit"
                    Case "Leotard", "Fitting Leotard"
                        dpP0.X = -(gdBodyWidth - gdCbIndent)
                        dpP0.Y = 0.0#
                        Call BackPanelLegCut(BSideWaist, dpP0, 104, colUBack)
                    Case Else
                        Select Case udtStyle.HemShape
                            Case 2
                                Call SheathCurvedHemShapeBack(BSideWaist, BHip)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1
                                        Call SheathStraightSkirtBack(BSideWaist, BHip)
                                    Case 2
                                        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
                                        Call SheathFlaredSkirtBack(CbHem, BSideWaist, BSideHip, BSideHem)
                                End Select
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Princess-seam front dispatcher. Unlike the plain front, hem shape 2 is checked before the
    ''' garment type, and any sweep other than 1 goes to the flared routine rather than drawing
    ''' nothing.
    ''' </summary>
    Friend Sub DrawSheathPrincessFrontSkirt(ByRef FUDartPoint As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef FSideWaist As Point2d, ByVal FHip As Double)
        Select Case udtStyle.HemShape
            Case 2
                Call SheathPrincessCurvedHemShapeFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            Case Else
                Select Case giGarmentType
                    Case 12
                        Select Case udtStyleText.UStyle
                            Case "Tankini"
                                Select Case udtStyle.HemlineSweep
                                    Case 1
                                        ' The straight routine takes the two waist dart points
                                        ' before the dart point, so the argument order differs
                                        ' from the flared call below.
                                        Call SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
                                    Case Else
                                        Call SheathPrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                                End Select
                            Case Else
                                ' The leg cut for non-Tankini type 12 styles starts from a centre
                                ' front point at the origin.
                                dpP0.X = 0.0#
                                dpP0.Y = 0.0#
                                Call FrontPanelPrincessLegCut(FSideWaist, dpP0, 100, colUFront)
                        End Select
                    Case Else
                        Select Case udtStyleText.UStyle
                            Case "Bodysuit"
                            Case "Leotard", "Fitting Leotard"
                                dpP0.X = 0.0#
                                dpP0.Y = 0.0#
                                Call FrontPanelPrincessLegCut(FSideWaist, dpP0, 100, colUFront)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1
                                        Call SheathPrincessStraightSkirtFront(WaistRightDart, WaistLeftDart, FUDartPoint, FSideWaist, FHip)
                                    Case Else
                                        Call SheathPrincessFlaredSkirtFront(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
                                End Select
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Princess-seam back dispatcher. Outside garment type 12, sweep values 1 and 3 both draw
    ''' straight, whereas the Tankini branch treats only 1 as straight.
    ''' </summary>
    Friend Sub DrawSheathPrincessBackSkirt(ByRef BUDartPoint As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef BSideWaist As Point2d, ByVal BHip As Double)
        Select Case udtStyle.HemShape
            Case 2
                Call SheathPrincessCurvedHemShapeBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
            Case Else
                Select Case giGarmentType
                    Case 12
                        Select Case udtStyleText.UStyle
                            Case "Tankini"
                                Select Case udtStyle.HemlineSweep
                                    Case 1
                                        Call SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                                    Case Else
                                        ' SheathPrincessFlaredSkirtBack declares the left dart
                                        ' point before the right one. Passing WaistLeftDart then
                                        ' WaistRightDart keeps each name bound to the matching
                                        ' parameter.
                                        Call SheathPrincessFlaredSkirtBack(BUDartPoint, WaistLeftDart, WaistRightDart, BSideWaist, BHip)
                                End Select
                            Case Else
                                ' CbWaistPt is set to the centre back waist, gdCbIndent inside
                                ' -gdBodyWidth, as the start of the back leg cut.
                                CbWaistPt.X = -(gdBodyWidth - gdCbIndent)
                                CbWaistPt.Y = 0.0#
                                Call BackPanelPrincessLegCut(BSideWaist, CbWaistPt, 104, colUBack)
                        End Select
                    Case Else
                        Select Case udtStyleText.UStyle
                            Case "Bodysuit"
                            Case "Leotard", "Fitting Leotard"
                                CbWaistPt.X = -(gdBodyWidth - gdCbIndent)
                                CbWaistPt.Y = 0.0#
                                Call BackPanelPrincessLegCut(BSideWaist, CbWaistPt, 104, colUBack)
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case 1, 3
                                        Call SheathPrincessStraightSkirtBack(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
                                    Case Else
                                        Call SheathPrincessFlaredSkirtBack(BUDartPoint, WaistLeftDart, WaistRightDart, BSideWaist, BHip)
                                End Select
                        End Select
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Princess-panel front dispatcher. Only the hemline sweep matters here: 1 draws straight and
    ''' every other value draws flared. Garment type and style are not checked.
    ''' </summary>
    Friend Sub DrawSheathPrincessPanelFrontSkirt(ByRef FUDartPoint As Point2d, ByRef SideFUDartPoint As Point2d, ByRef WaistRightDart As Point2d, ByRef SideWaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef SideWaistLeftDart As Point2d, ByRef FSideWaist As Point2d, ByVal FHip As Double)
        Select Case udtStyle.HemlineSweep
            Case 1
                Call SheathPrincessPanelStraightSkirtFront(WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, FUDartPoint, SideFUDartPoint, FSideWaist, FHip)
            Case Else
                Call SheathPrincessPanelFlaredSkirtFront(FUDartPoint, SideFUDartPoint, WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, FSideWaist, FHip)
        End Select
    End Sub
    ''' <summary>
    ''' Princess-panel back dispatcher. The flared call passes the left waist dart before the right,
    ''' matching the callee's parameter order.
    ''' </summary>
    Friend Sub DrawSheathPrincessPanelBackSkirt(ByRef BUDartPoint As Point2d, ByRef SideBUDartPoint As Point2d, ByRef WaistRightDart As Point2d, ByRef SideWaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef SideWaistLeftDart As Point2d, ByRef BSideWaist As Point2d, ByVal BHip As Double)
        Select Case udtStyle.HemlineSweep
            Case 1
                Call SheathPrincessPanelStraightSkirtBack(BUDartPoint, SideBUDartPoint, WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, BSideWaist, BHip)
            Case Else
                Call SheathPrincessPanelFlaredSkirtBack(BUDartPoint, SideBUDartPoint, WaistLeftDart, WaistRightDart, SideWaistRightDart, SideWaistLeftDart, BSideWaist, BHip)
        End Select
    End Sub
    ''' <summary>
    ''' Action-pleat back dispatcher. Garment type 2 takes the straight routine whatever the sweep;
    ''' otherwise sweep 1 or 3 is straight and any other sweep is flared. The points are passed
    ''' ByVal, so nothing computed downstream reaches the caller.
    ''' </summary>
    Friend Sub DrawSheathActionPleatBackSkirt(ByVal MidBSideWaist As Point2d, ByVal BSideWaist As Point2d, ByVal BHip As Double)
        Select Case giGarmentType
            Case 2
                Call SheathActionPleatStraightSkirtBack(MidBSideWaist, BSideWaist, BHip)
            Case Else
                Select Case udtStyle.HemlineSweep
                    Case 1, 3
                        Call SheathActionPleatStraightSkirtBack(MidBSideWaist, BSideWaist, BHip)
                    Case Else
                        Call SheathActionPanelFlaredSkirtBack(MidBSideWaist, BSideWaist, BHip)
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Draws the front side seam from waist to hem for a straight sheath skirt, then the hem
    ''' through SkirtFrontHemShapes. The seam is a straight line when the waist already sits outside
    ''' the hem, or within 0.1 of it horizontally. Otherwise it is an arc that eases into the hem.
    ''' </summary>
    Friend Sub SheathStraightSkirtFront(ByRef FSideWaist As Point2d, ByVal FHip As Double)
        ' Front pieces go on layer 100 with colUFront. Every add call below inherits this setting.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' With waist fit 3 the side hip is dropped straight below the waist. For length 2 both the
        ' waist and hip X come from the global gdpFSideWaist, and the change to FSideWaist reaches
        ' the caller through ByRef.
        If udtStyle.WaistFit = 3 Then
            If udtStyle.ULength = 2 Then
                FSideWaist.X = gdpFSideWaist.X
                FSideHip.X = gdpFSideWaist.X
            Else
                FSideHip.X = FSideWaist.X
            End If
            FSideHip.Y = -udtSetting.HipDepth
        End If
        'Set up the front side hemline
        If FSideHem.Y < -udtSetting.HipDepth Then
            If giGarmentType = 1 Then
                dpP0.X = 0.0#
                ' The marking runs from X = 0 at hip height out to the side hip point.
                dpP0.Y = FSideHip.Y
                Call DrawMarkings(dpP0, FSideHip)
            Else
                'NOTHING CHANGES AT THIS TIME
            End If
        End If
        HemAllowance = udtSetting.HemWidth
        ' Recomputes the centre and side hem points from the current FSideHip. Everything drawn
        ' below depends on the new FSideHem.
        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        ' Exact equality on doubles: this branch runs only when the hem lands exactly at hip
        ' depth. The hem point is then pinned to the hip point's Y.
        If FSideHem.Y = -udtSetting.HipDepth Then 'This is used for a straight skirt
            FSideHem.Y = FSideHip.Y
            Select Case giFBodySide
                Case 0
                    ' On side 0 the seam runs toward negative X. A waist X smaller than the hem X
                    ' means the waist is already outside the hem, so a line is used. For example,
                    ' waist -7.5 with hem -9 differs by 1.5 and gets the arc; waist -8.95 differs
                    ' by 0.05 and gets a line.
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X < FSideHem.X Then
                            Call AddLineBP(FSideWaist, FSideHem)
                        Else
                            If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                Call AddLineBP(FSideWaist, FSideHem)
                            Else
                                dpP1.X = FSideHem.X
                                ' The arc's in-between point is the hem point raised by 0.25, so
                                ' the curve approaches the hem nearly vertically.
                                dpP1.Y = FSideHem.Y + 0.25
                                Call AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        End If
                    Else
                        Call AddLineBP(FSideWaist, FSideHem)
                    End If
                ' Side 1 mirrors side 0: the seam runs toward positive X, so the comparison flips
                ' to greater-than.
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If FSideWaist.X > FSideHem.X Then
                            Call AddLineBP(FSideWaist, FSideHem)
                        Else
                            If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                Call AddLineBP(FSideWaist, FSideHem)
                            Else
                                dpP1.X = FSideHem.X
                                dpP1.Y = FSideHem.Y + 0.25
                                Call AddArcBP(FSideWaist, dpP1, FSideHem)
                            End If
                        End If
                    Else
                        Call AddLineBP(FSideWaist, FSideHem)
                    End If
            End Select
        Else
            ' The hem lies above hip depth, so a single waist-to-hem segment is drawn and no hip
            ' point is involved.
            If FSideHem.Y > -udtSetting.HipDepth Then
                Select Case giFBodySide
                    Case 0
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                            If FSideWaist.X < FSideHem.X Then
                                Call AddLineBP(FSideWaist, FSideHem)
                            Else
                                If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                    Call AddLineBP(FSideWaist, FSideHem)
                                Else
                                    dpP1.X = FSideHem.X
                                    dpP1.Y = FSideHem.Y + 0.25
                                    Call AddArcBP(FSideWaist, dpP1, FSideHem)
                                End If
                            End If
                        Else
                            Call AddLineBP(FSideWaist, FSideHem)
                        End If
                    Case 1
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                            If FSideWaist.X > FSideHem.X Then
                                Call AddLineBP(FSideWaist, FSideHem)
                            Else
                                If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                    Call AddLineBP(FSideWaist, FSideHem)
                                Else
                                    dpP1.X = FSideHem.X
                                    dpP1.Y = FSideHem.Y + 0.25
                                    Call AddArcBP(FSideWaist, dpP1, FSideHem)
                                End If
                            End If
                        Else
                            Call AddLineBP(FSideWaist, FSideHem)
                        End If
                End Select
            Else
                ' The hem lies below the hip. The seam is drawn in two parts, waist to hip and
                ' then a straight drop from hip to hem. dpP1 sits 0.25 above the hip point so that
                ' the upper part curves into it.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Select Case giFBodySide
                    Case 0
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                            If FSideWaist.X < FSideHip.X Then
                                Call AddLineBP(FSideWaist, FSideHip)
                            Else
                                If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                    Call AddLineBP(FSideWaist, FSideHip)
                                Else
                                    Call AddArcBP(FSideWaist, dpP1, FSideHip)
                                End If
                            End If
                        Else
                            Call AddLineBP(FSideWaist, FSideHip)
                        End If
                    Case 1
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                            If FSideWaist.X > FSideHip.X Then
                                Call AddLineBP(FSideWaist, FSideHip)
                            Else
                                If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                                    Call AddLineBP(FSideWaist, FSideHip)
                                Else
                                    Call AddArcBP(FSideWaist, dpP1, FSideHip)
                                End If
                            End If
                        Else
                            Call AddLineBP(FSideWaist, FSideHip)
                        End If
                End Select
                Call AddLineBP(FSideHip, FSideHem)
            End If
        End If
        ' Hands the centre and side hem points to SkirtFrontHemShapes to draw the hemline itself.
        Call SkirtFrontHemShapes(CfHem, FSideHem)
    End Sub
    ''' <summary>
    ''' Back version of the straight sheath side seam, on layer 104 with colUBack. The line and arc
    ''' tests use the opposite comparisons from the front because the back is laid out mirrored.
    ''' </summary>
    Friend Sub SheathStraightSkirtBack(ByRef BSideWaist As Point2d, ByVal BHip As Double)
        ' CenterHem is a local that CalcBackSkirtHemline fills and SkirtBackHemShapes later reads.
        ' It is separate from the module's CbHem.
        Dim CenterHem As Point2d
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        If udtStyle.WaistFit = 3 Then
            If udtStyle.ULength = 2 Then
                BSideWaist.X = gdpBSideWaist.X
                BSideHip.X = gdpBSideWaist.X
            Else
                BSideHip.X = BSideWaist.X
            End If
        End If
        ' Like the front, this reads BSideHem from before it is recalculated below.
        If BSideHem.Y < -udtSetting.HipDepth Then
            If giGarmentType = 1 Then
                ' The hip marking starts at the centre back line, X = -gdBodyWidth.
                dpP0.X = -(gdBodyWidth)
                dpP0.Y = BSideHip.Y
                Call DrawMarkings(dpP0, BSideHip)
            Else
                'NOTHING CHANGES AT THIS TIME
            End If
        End If
        HemAllowance = udtSetting.HemWidth
        Call CalcBackSkirtHemline(CenterHem, BSideHip, BSideHem)
        If BSideHem.Y = -udtSetting.HipDepth Then
            BSideHem.Y = BSideHip.Y
            Select Case giBBodySide
                Case 0
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        ' On back side 0 a waist X greater than the hem X counts as already
                        ' outside, so a line is drawn. Within 0.1 also gives a line; otherwise an
                        ' arc eases into the hem.
                        If BSideWaist.X > BSideHem.X Then
                            Call AddLineBP(BSideWaist, BSideHem)
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                Call AddLineBP(BSideWaist, BSideHem)
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                Call AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                    Else
                        Call AddLineBP(BSideWaist, BSideHem)
                    End If
                Case 1
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        If BSideWaist.X < BSideHem.X Then
                            Call AddLineBP(BSideWaist, BSideHem)
                        Else
                            If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                Call AddLineBP(BSideWaist, BSideHem)
                            Else
                                dpP1.X = BSideHem.X
                                dpP1.Y = BSideHem.Y + 0.25
                                Call AddArcBP(BSideWaist, dpP1, BSideHem)
                            End If
                        End If
                    Else
                        Call AddLineBP(BSideWaist, BSideHem)
                    End If
            End Select
        Else
            If BSideHem.Y > -udtSetting.HipDepth Then
                Select Case giBBodySide
                    Case 0
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                            If BSideWaist.X > BSideHem.X Then
                                Call AddLineBP(BSideWaist, BSideHem)
                            Else
                                If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                    Call AddLineBP(BSideWaist, BSideHem)
                                Else
                                    dpP1.X = BSideHem.X
                                    dpP1.Y = BSideHem.Y + 0.25
                                    Call AddArcBP(BSideWaist, dpP1, BSideHem)
                                End If
                            End If
                        Else
                            Call AddLineBP(BSideWaist, BSideHem)
                        End If
                    Case 1
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                            If BSideWaist.X < BSideHem.X Then
                                Call AddLineBP(BSideWaist, BSideHem)
                            Else
                                If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                                    Call AddLineBP(BSideWaist, BSideHem)
                                Else
                                    dpP1.X = BSideHem.X
                                    dpP1.Y = BSideHem.Y + 0.25
                                    Call AddArcBP(BSideWaist, dpP1, BSideHem)
                                End If
                            End If
                        Else
                            Call AddLineBP(BSideWaist, BSideHem)
                        End If
                End Select
            Else
                ' Below-hip case for the back. dpP1.X equals BSideHip.X, so the side test compares
                ' the waist with the hip directly. This path has no 0.1 tolerance check.
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Select Case giBBodySide
                    Case 0
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                            If BSideWaist.X > dpP1.X Then
                                Call AddLineBP(BSideWaist, BSideHip)
                            Else
                                Call AddArcBP(BSideWaist, dpP1, BSideHip)
                            End If
                        Else
                            Call AddLineBP(BSideWaist, BSideHip)
                        End If
                    Case 1
                        If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                            If BSideWaist.X < dpP1.X Then
                                Call AddLineBP(BSideWaist, BSideHip)
                            Else
                                Call AddArcBP(BSideWaist, dpP1, BSideHip)
                            End If
                        Else
                            Call AddLineBP(BSideWaist, BSideHip)
                        End If
                End Select
                Call AddLineBP(BSideHip, BSideHem)
            End If
        End If
        ' Draws the back hemline between the centre hem found above and the side hem.
        Call SkirtBackHemShapes(CenterHem, BSideHem)
    End Sub
    ''' <summary>
    ''' Draws the front side seam of a flared sheath skirt and then the front hemline. The flare
    ''' pivots at the waist, at a point on the waist-to-hip curve, at the hip, or below the hip,
    ''' depending on how FlareDepth compares with HipDepth. CfHem, FSideHip and FSideHem are ByRef
    ''' and are normally the module fields themselves, so the swung hem point replaces the stored
    ''' one.
    ''' </summary>
    Friend Sub SheathFlaredSkirtFront(ByRef CfHem As Point2d, ByRef FSideWaist As Point2d, ByRef FSideHip As Point2d, ByRef FSideHem As Point2d)
        Dim ExtSide As Double, ExtCenter As Double
        ExtCenter = 0.0#
        GetExtensions(ExtSide, ExtCenter)
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        'Calculate the front hem flare
        If udtSetting.FlareDepth = 0 Then
            ' FlareDepth 0 pivots the flare at the waist. The whole waist-to-hem line is swung by
            ' the angle INCHtoRAD derives from HemFlare over that segment, keeping its length, and
            ' the result overwrites FSideHem.
            dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
            Select Case giFBodySide
                Case 0
                    LegLength = LINELENGTH(FSideWaist, FSideHem)
                    ' Side 0 swings by -dAngle and side 1 by +dAngle, so the flare mirrors between
                    ' sides. The back routine uses the opposite signs.
                    Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                Case 1
                    LegLength = LINELENGTH(FSideWaist, FSideHem)
                    Call LinePt(FSideWaist, FSideHem, LegLength, dAngle, FSideHem)
            End Select
            Call AddLineBP(FSideWaist, FSideHem)
        Else
            If udtSetting.FlareDepth < udtSetting.HipDepth Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' LocatePtArc takes the waist-to-hip arc and FlareDepth and writes the flare start
                ' into FMidHip. For example, HipDepth 8 and FlareDepth 5 start the flare partway
                ' down the curve, and the arc is then drawn only as far as FMidHip.
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FMidHip)
                dpP1.X = FMidHip.X
                dpP1.Y = FMidHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FMidHip)
                ' dpP1 is the point straight below FMidHip at hem level. The flare angle is
                ' measured from that vertical drop, and LinePt swings it to give the new side hem.
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHem.Y
                dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
                Select Case giFBodySide
                    Case 0
                        LegLength = LINELENGTH(FMidHip, dpP1)
                        Call LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                    Case 1
                        LegLength = LINELENGTH(FMidHip, dpP1)
                        Call LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
                End Select
                Call AddLineBP(FMidHip, FSideHem)
            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                ' FlareDepth equal to HipDepth: the full waist-to-hip arc is drawn and the flare
                ' pivots at the hip point itself.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHem.Y
                dAngle = INCHtoRAD(FSideHip, dpP1, udtSetting.HemFlare)
                Select Case giFBodySide
                    Case 0
                        LegLength = LINELENGTH(FSideHip, dpP1)
                        Call LinePt(FSideHip, dpP1, LegLength, -dAngle, FSideHem)
                    Case 1
                        LegLength = LINELENGTH(FSideHip, dpP1)
                        Call LinePt(FSideHip, dpP1, LegLength, dAngle, FSideHem)
                End Select
                Call AddLineBP(FSideHip, FSideHem)
            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                ' Flare starts below the hip. Locate is given FlareDepth - HipDepth, for example
                ' 10 - 8 = 2, measured from FSideHip toward FSideHem. A straight piece joins the
                ' hip to that point before the flared segment.
                Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FMidHip)
                Call AddLineBP(FSideHip, FMidHip)
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHem.Y
                dAngle = INCHtoRAD(FMidHip, dpP1, udtSetting.HemFlare)
                Select Case giFBodySide
                    Case 0
                        LegLength = LINELENGTH(FMidHip, dpP1)
                        Call LinePt(FMidHip, dpP1, LegLength, -dAngle, FSideHem)
                    Case 1
                        LegLength = LINELENGTH(FMidHip, dpP1)
                        Call LinePt(FMidHip, dpP1, LegLength, dAngle, FSideHem)
                End Select
                Call AddLineBP(FMidHip, FSideHem)
            End If
        End If
        ' The hemline curve runs from CfHem to FSideHem through a point 3 units beside CfHem, to
        ' its left on side 0 and to its right on side 1. Its arc length plus gdFHemlineExt becomes
        ' gdFHemline.
        Select Case giFBodySide
            Case 0
                dpP1.X = CfHem.X - 3.0#
                dpP1.Y = CfHem.Y
                Call DrawHemlineCurve(CfHem, dpP1, FSideHem)
                gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt
            Case 1
                dpP1.X = CfHem.X + 3.0#
                dpP1.Y = CfHem.Y
                Call DrawHemlineCurve(CfHem, dpP1, FSideHem)
        End Select
        gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt
        ' A seam allowance above zero adds the flared front hem allowance, using CfHem.Y as the
        ' hem height.
        If udtSetting.SeamAll > 0.0# Then
            Call DrawSheathFlaredFrontHemline(FSideWaist, FSideHem, CfHem.Y)
        End If
    End Sub
    ''' <summary>
    ''' Back counterpart of SheathFlaredSkirtFront on layer 104. The flare signs are reversed
    ''' relative to the front: side 0 swings by +dAngle and side 1 by -dAngle.
    ''' </summary>
    Friend Sub SheathFlaredSkirtBack(ByRef CbHem As Point2d, ByRef BSideWaist As Point2d, ByRef BSideHip As Point2d, ByRef BSideHem As Point2d)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        'Calculate the back hem flare
        If udtSetting.FlareDepth = 0 Then
            dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
            Select Case giBBodySide
                Case 0
                    LegLength = LINELENGTH(BSideWaist, BSideHem)
                    Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
                Case 1
                    LegLength = LINELENGTH(BSideWaist, BSideHem)
                    Call LinePt(BSideWaist, BSideHem, LegLength, -dAngle, BSideHem)
            End Select
            Call AddLineBP(BSideWaist, BSideHem)
        Else
            ' Same four FlareDepth cases as the front: 0 pivots at the waist, less than HipDepth
            ' pivots on the waist-to-hip arc at BMidHip, equal pivots at the hip, and greater
            ' pivots FlareDepth - HipDepth below the hip.
            If udtSetting.FlareDepth < udtSetting.HipDepth Then
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BMidHip)
                dpP1.X = BMidHip.X
                dpP1.Y = BMidHip.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BMidHip)
                dpP1.X = BMidHip.X
                dpP1.Y = BSideHem.Y
                dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)
                Select Case giBBodySide
                    Case 0
                        LegLength = LINELENGTH(BMidHip, dpP1)
                        Call LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)
                    Case 1
                        LegLength = LINELENGTH(BMidHip, dpP1)
                        Call LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
                End Select
                Call AddLineBP(BMidHip, BSideHem)
            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHip)
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHem.Y
                dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare)
                Select Case giBBodySide
                    Case 0
                        LegLength = LINELENGTH(BSideHip, dpP1)
                        Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
                    Case 1
                        LegLength = LINELENGTH(BSideHip, dpP1)
                        Call LinePt(BSideHip, dpP1, LegLength, -dAngle, BSideHem)
                End Select
                Call AddLineBP(BSideHip, BSideHem)
            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHip)
                Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BMidHip)
                Call AddLineBP(BSideHip, BMidHip)
                dpP1.X = BMidHip.X
                dpP1.Y = BSideHem.Y
                dAngle = INCHtoRAD(BMidHip, dpP1, udtSetting.HemFlare)
                Select Case giBBodySide
                    Case 0
                        LegLength = LINELENGTH(BMidHip, dpP1)
                        Call LinePt(BMidHip, dpP1, LegLength, dAngle, BSideHem)
                    Case 1
                        LegLength = LINELENGTH(BMidHip, dpP1)
                        Call LinePt(BMidHip, dpP1, LegLength, -dAngle, BSideHem)
                End Select
                Call AddLineBP(BMidHip, BSideHem)
            End If
        End If
        ' For the back, the in-between point of the hemline curve lies 3 units to the right of
        ' CbHem on side 0 and to the left on side 1. The arc length plus gdBHemlineExt is stored
        ' in gdBHemline.
        Select Case giBBodySide
            Case 0
                dpP1.X = CbHem.X + 3.0#
                dpP1.Y = CbHem.Y
                Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
                gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
            Case 1
                dpP1.X = CbHem.X - 3.0#
                dpP1.Y = CbHem.Y
                Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
                gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt
        End Select
        ' Adds the back hem seam allowance only when SeamAll is positive.
        If udtSetting.SeamAll > 0.0# Then
            Call DrawSheathFlaredBackHemline(BSideWaist, BSideHem, CbHem.Y)
        End If
    End Sub
    ''' <summary>
    ''' Draws the side piece of a straight princess-seam front, from waist to hem, then passes the
    ''' centre, dart and side points to SkirtFrontPrincessHemShapes. For lengths 1 and 2 the piece
    ''' goes on its own layer and is split off below the body.
    ''' </summary>
    Friend Sub SheathPrincessStraightSkirtFront(ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef DartPoint As Point2d, ByRef FSideWaist As Point2d, ByVal FHip As Double)
        Dim CenterHip As Point2d
        CenterHip = New Point2d
        ' Waist fit 3 drops the side hip straight below the waist, and the side hem starts there
        ' at Y 0 before CalcFrontSkirtHemline is called with it. Other fits place the hip at -FHip
        ' on the negative X side.
        If udtStyle.WaistFit = 3 Then
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = FSideWaist.X
            FSideHem.Y = 0.0#
        Else
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
        End If
        ' CenterHip is a local that CalcFrontSkirtHemline fills with the centre hem point. Its Y
        ' sets the hem height for the dart line below.
        Call CalcFrontSkirtHemline(CenterHip, FSideHip, FSideHem)
        ' The lower dart point sits under DartPoint at -LFDartLength, and FCenterHem sits under it
        ' at hem level.
        FLDartPoint.X = DartPoint.X
        FLDartPoint.Y = -udtSetting.LFDartLength
        FCenterHem.X = FLDartPoint.X
        FCenterHem.Y = CenterHip.Y
        ' When the hem is higher than the dart's lower end, the dart point is raised to half a
        ' unit above the hem. For example, a hem at -20 with LFDartLength 24 moves the dart point
        ' to -19.5.
        If CenterHip.Y > -udtSetting.LFDartLength Then
            FLDartPoint.Y = CenterHip.Y + 0.5
        End If
        ' Lengths 1 and 2 draw on layer 109 with colLSFront so that SeparatePieces can lift that
        ' layer off below. Other lengths use layer 102 with colUSFront.
        Select Case udtStyle.ULength
            Case 1, 2
                gActiveCAD.SetLayer(-1, 109)
                gActiveCAD.SetColor(-1, colLSFront)
            Case Else
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)
        End Select
        ' The same hem-versus-hip cases as the plain straight front, without the body-side switch:
        ' this piece is drawn only on the negative X side.
        If FSideHem.Y = -udtSetting.HipDepth Then
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    Call AddLineBP(FSideWaist, FSideHem)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                Call AddLineBP(FSideWaist, FSideHem)
            End If
        ElseIf FSideHem.Y > -udtSetting.HipDepth Then
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    Call AddLineBP(FSideWaist, FSideHem)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                Call AddLineBP(FSideWaist, FSideHem)
            End If
        Else
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    Call AddLineBP(FSideWaist, FSideHip)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHip)
                    Else
                        Call AddArcBP(FSideWaist, dpP1, FSideHip)
                    End If
                End If
            Else
                Call AddLineBP(FSideWaist, FSideHip)
            End If
            Call AddLineBP(FSideHip, FSideHem)
        End If
        ' Draws the hem and dart lines for both sides of the princess seam, from the centre hem,
        ' dart and side points gathered above.
        Call SkirtFrontPrincessHemShapes(CenterHip, FCenterHem, WaistRightDart, WaistLeftDart, FLDartPoint, FSideHip, FSideHem)
        ' SeparatePieces moves the layer 109 entities. Layer 109 was chosen above for these same
        ' two lengths.
        If udtStyle.ULength = 2 Or udtStyle.ULength = 1 Then
            dpP0.X = 0.0#
            dpP0.Y = -4.0#  'The lower end of the front body
            Call SeparatePieces(109, dpP0)
        End If
    End Sub
    ''' <summary>
    ''' Back counterpart of SheathPrincessStraightSkirtFront. It uses LBDartLength, layers 113 or
    ''' 105, and places the back side hip at -(gdBodyWidth - BHip).
    ''' </summary>
    Friend Sub SheathPrincessStraightSkirtBack(ByRef BLDartPoint As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef BSideWaist As Point2d, ByVal BHip As Double)
        Dim CenterHip As Point2d
        CenterHip = New Point2d
        If udtStyle.WaistFit = 3 Then
            BSideHip.X = BSideWaist.X
            BSideHip.Y = -udtSetting.HipDepth
            BSideHem.X = BSideWaist.X
            BSideHem.Y = 0.0#
        Else
            ' For example, gdBodyWidth 20 and BHip 9 put the back side hip at X = -11.
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth
        End If
        Call CalcBackSkirtHemline(CenterHip, BSideHip, BSideHem)
        BLDartPoint.X = BLDartPoint.X
        BLDartPoint.Y = -udtSetting.LBDartLength
        ' BCenterHem sits under the back dart at the centre hem height from CalcBackSkirtHemline.
        BCenterHem.X = BLDartPoint.X
        BCenterHem.Y = CenterHip.Y
        ' When the hem is higher than the lower back dart end, the dart end is moved to half a
        ' unit above the hem, the same rule as the front.
        If CenterHip.Y > -udtSetting.LBDartLength Then
            BLDartPoint.Y = CenterHip.Y + 0.5
        End If
        Select Case udtStyle.ULength
            Case 1, 2
                gActiveCAD.SetLayer(-1, 113)
                gActiveCAD.SetColor(-1, colLSBack)
            Case Else
                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)
        End Select
        If BSideHem.Y = -udtSetting.HipDepth Then
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHem)
                Else
                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                        Call AddLineBP(BSideWaist, BSideHem)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                End If
            Else
                Call AddLineBP(BSideWaist, BSideHem)
            End If
        ElseIf BSideHem.Y > -udtSetting.HipDepth Then
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHip)
                Else
                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                        Call AddLineBP(BSideWaist, BSideHip)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                End If
            Else
                Call AddLineBP(BSideWaist, BSideHem)
            End If
        Else
            ' Below the hip, the waist-to-hip part is a line if the waist already lies outside the
            ' hip or the waist fit is 3. Otherwise it is an arc through the point 0.25 above the
            ' hip, and the hip is marked with a rectangle.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            If BSideWaist.X > dpP1.X Then
                Call AddLineBP(BSideWaist, BSideHip)
            Else
                If udtStyle.WaistFit = 3 Then
                    Call AddLineBP(BSideWaist, BSideHip)
                Else
                    Call AddArcBP(BSideWaist, dpP1, BSideHip)
                End If
            End If
            Call RectangleMarking(BSideHip)
            Call AddLineBP(BSideHip, BSideHem)
        End If
        Call SkirtBackPrincessHemShapes(CenterHip, BCenterHem, WaistLeftDart, WaistRightDart, BLDartPoint, BSideHip, BSideHem)
        ' Lengths 1 and 2 drew on layer 113, which SeparatePieces moves, using the back X offset
        ' as the reference point.
        If udtStyle.ULength = 2 Or udtStyle.ULength = 1 Then
            dpP0.X = gdBackXOffset
            dpP0.Y = -4.0#  'The lower end of the back body
            Call SeparatePieces(113, dpP0)
        End If
    End Sub
    ''' <summary>
    ''' Draws a flared princess-seam front as two pieces: the side piece on layer 102 and the centre
    ''' piece on layer 100. The HemFlare is split three ways, so each swung seam gets a third. For
    ''' example, HemFlare 3 gives one unit per seam. Each piece ends in a hemline curve, and
    ''' failures are reported through GeneralError.
    ''' </summary>
    Friend Sub SheathPrincessFlaredSkirtFront(ByRef DartPoint As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef FSideWaist As Point2d, ByVal FHip As Double)
        Dim FirstArcEndPoint As Point2d
        Dim DartEndPt As Point2d
        Try
            ' The fin length is negated to make it a Y below the waist.
            FrontFinLength = 0 - udtSetting.FinLength
            FLDartPoint.X = DartPoint.X
            FLDartPoint.Y = -udtSetting.LFDartLength
            'This is the flared segment, always blended continues (sloper)
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
            ' The side hem starts directly under the hip. CalcFrontSkirtHemline then sets CfHem
            ' and may adjust FSideHem.
            FSideHem.X = -FHip
            FSideHem.Y = 0.0#
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            'Set up the front side hemline
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            ' The centre front extension lowers the finished hem further. For example, FinLength
            ' 22 and CfExtension 1 give -23.
            FrontFinLength = FrontFinLength - udtSetting.CfExtension
            ' SideFrontHem is the hem end of the princess seam on the side piece, directly under
            ' the lower dart point.
            SideFrontHem.X = FLDartPoint.X
            SideFrontHem.Y = FrontFinLength
            ' If the hem is at or above the lower dart point, the dart point is raised by 0.5. For
            ' example, dart length 24 with hem -23 moves it from -24 to -23.5.
            If SideFrontHem.Y >= FLDartPoint.Y Then
                FLDartPoint.Y = FLDartPoint.Y + 0.5
            End If
            'Calculate the front hem flare
            If udtSetting.FlareDepth = 0 Then
                DartEndPt.X = FLDartPoint.X
                DartEndPt.Y = FLDartPoint.Y
                FirstArcEndPoint.X = FSideWaist.X
                FirstArcEndPoint.Y = FSideWaist.Y
                dpP1.X = FSideWaist.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3)
                ' The left dart leg is drawn down to the lower dart point, which receives a filled
                ' rectangle marking.
                Call AddLineBP(WaistLeftDart, FLDartPoint)
                Call FilledRectangleMarking(FLDartPoint)
                LegLength = LINELENGTH(FSideHem, FSideWaist)
                Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FSideWaist, FSideHem)
                LegLength = LINELENGTH(DartEndPt, SideFrontHem)
                Call LinePt(DartEndPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(DartEndPt, SideFrontHem)
            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                DartEndPt.X = FLDartPoint.X
                DartEndPt.Y = FLDartPoint.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' Flare start above the hip: the side seam is drawn as an arc down to
                ' FirstArcEndPoint, then swung from there. The princess seam still pivots at the
                ' lower dart point.
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FirstArcEndPoint)
                dpP1.X = FirstArcEndPoint.X
                dpP1.Y = FirstArcEndPoint.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FirstArcEndPoint)
                dpP1.X = FirstArcEndPoint.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(FirstArcEndPoint, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(FirstArcEndPoint, dpP1)
                Call LinePt(FirstArcEndPoint, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FirstArcEndPoint, FSideHem)
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    DartEndPt.X = FLDartPoint.X
                    DartEndPt.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(DartEndPt, SideFrontHem)
                    Call LinePt(DartEndPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(WaistLeftDart, FLDartPoint)
                    Call AddLineBP(DartEndPt, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                Else
                    DartEndPt.X = FLDartPoint.X
                    DartEndPt.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(DartEndPt, SideFrontHem)
                    Call LinePt(DartEndPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(WaistLeftDart, FLDartPoint)
                    Call AddLineBP(DartEndPt, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                End If
            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                ' DartEndPt.Y is first set from LFDartLength. When FlareDepth reaches the dart
                ' length, it is moved to hip height, so the dart line continues straight to the
                ' hip before the flare begins.
                DartEndPt.X = FLDartPoint.X
                DartEndPt.Y = -udtSetting.LFDartLength
                FirstArcEndPoint.X = FSideHip.X
                FirstArcEndPoint.Y = FSideHip.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                dpP1.X = FirstArcEndPoint.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(FirstArcEndPoint, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(FirstArcEndPoint, dpP1)
                Call LinePt(FirstArcEndPoint, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FirstArcEndPoint, FSideHem)
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    DartEndPt.Y = FSideHip.Y
                    LegLength = LINELENGTH(DartEndPt, SideFrontHem)
                    Call LinePt(DartEndPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(WaistLeftDart, FLDartPoint)
                    Call AddLineBP(FLDartPoint, DartEndPt)
                    Call AddLineBP(DartEndPt, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                Else
                    DartEndPt.Y = FLDartPoint.Y
                    LegLength = LINELENGTH(DartEndPt, SideFrontHem)
                    Call LinePt(DartEndPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(WaistLeftDart, FLDartPoint)
                    Call AddLineBP(DartEndPt, SideFrontHem)
                    Call FilledRectangleMarking(FLDartPoint)
                End If
            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                ' Flare start below the hip: the side seam runs straight from the hip to
                ' FirstArcEndPoint. The princess seam runs straight from the dart point down to
                ' the same height, then both are swung by dAngle in opposite directions.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FirstArcEndPoint)
                Call AddLineBP(FSideHip, FirstArcEndPoint)
                dpP1.X = FirstArcEndPoint.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(FirstArcEndPoint, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(FirstArcEndPoint, dpP1)
                Call LinePt(FirstArcEndPoint, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(FirstArcEndPoint, FSideHem)
                Call AddLineBP(WaistLeftDart, FLDartPoint)
                Call FilledRectangleMarking(FLDartPoint)
                DartEndPt.X = FLDartPoint.X
                DartEndPt.Y = FirstArcEndPoint.Y
                Call AddLineBP(FLDartPoint, DartEndPt)
                LegLength = LINELENGTH(DartEndPt, SideFrontHem)
                Call LinePt(DartEndPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(DartEndPt, SideFrontHem)
            End If
            ' The side piece hemline runs from the side hem to SideFrontHem through a point 3
            ' units to the left at fin-length height.
            dpP1.X = SideFrontHem.X - 3.0#
            dpP1.Y = FrontFinLength
            Call DrawHemlineCurve(FSideHem, dpP1, SideFrontHem)
            gdFHemline = LENGTHOFARC(SideFrontHem, dpP1, FSideHem) + gdHemLength + gdBHemlineExt
            ' The centre piece is drawn on layer 100 and reuses dAngle from the side-piece branch.
            ' Its princess seam swings by -dAngle, opposite to the side piece's edge on the same
            ' seam.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            If udtSetting.FlareDepth = 0 Then
                Call AddLineBP(WaistRightDart, FLDartPoint)
                Call FilledRectangleMarking(FLDartPoint)
                FCenterHem.X = FLDartPoint.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(FLDartPoint, FCenterHem)
                Call LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(FLDartPoint, FCenterHem)
            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
                Call AddLineBP(WaistRightDart, FLDartPoint)
                Call FilledRectangleMarking(FLDartPoint)
                FCenterHem.X = FLDartPoint.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(FLDartPoint, FCenterHem)
                Call LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(FLDartPoint, FCenterHem)
            Else
                Call AddLineBP(WaistRightDart, FLDartPoint)
                Call FilledRectangleMarking(FLDartPoint)
                Call AddLineBP(FLDartPoint, DartEndPt)
                FCenterHem.X = DartEndPt.X
                FCenterHem.Y = FrontFinLength
                LegLength = LINELENGTH(DartEndPt, FCenterHem)
                Call LinePt(DartEndPt, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(DartEndPt, FCenterHem)
            End If
            ' The centre hemline curve runs from CfHem to the centre piece's hem end through a
            ' point only 0.25 to the left. Its length plus gdFHemlineExt is the value gdFHemline
            ' keeps when the method ends.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            Call DrawHemlineCurve(CfHem, dpP1, FCenterHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FCenterHem) + gdFHemlineExt
            If udtSetting.SeamAll > 0.0# Then
                ' With a seam allowance set, the gored hem allowance is drawn for both pieces from
                ' all the end points gathered above.
                Call DrawFlaredGoredFrontHemline(CfHem, WaistRightDart, WaistLeftDart, FirstArcEndPoint, FCenterHem, SideFrontHem, FSideHem, FrontFinLength)
            End If
        Catch ex As Exception
            ' The failing method's name is passed to GeneralError together with the exception.
            ' Entities added before the failure are not removed here.
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Back counterpart of SheathPrincessFlaredSkirtFront. The side piece goes on layer 105 and the
    ''' centre piece on layer 104, dart ends use filled circles instead of rectangles, and every
    ''' flare sign is reversed relative to the front.
    ''' </summary>
    Friend Sub SheathPrincessFlaredSkirtBack(ByRef BUDartPoint As Point2d, ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, ByRef BSideWaist As Point2d, ByVal BHip As Double)
        Dim FirstArcEndPoint As Point2d
        Dim DartEndPt As Point2d
        Try
            ' Back hem height: for example, FinLength 22 and CbExtension 1 give -23.
            BackFinLength = 0 - udtSetting.FinLength
            BLDartPoint.X = BUDartPoint.X
            BLDartPoint.Y = -udtSetting.LBDartLength
            'This is the flared segment, always blended continues (sloper)
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth
            gActiveCAD.SetLayer(-1, 105)
            gActiveCAD.SetColor(-1, colUSBack)
            'Set up the back side hemline
            Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
            BackFinLength = BackFinLength - udtSetting.CbExtension
            SideBackHem.X = BLDartPoint.X
            SideBackHem.Y = BackFinLength
            ' As on the front, a hem at or above the lower dart end raises that end by half a
            ' unit.
            If SideBackHem.Y >= BLDartPoint.Y Then
                BLDartPoint.Y = BLDartPoint.Y + 0.5
            End If
            'Calculate the back hem flare
            If udtSetting.FlareDepth = 0 Then
                DartEndPt.X = BLDartPoint.X
                DartEndPt.Y = BLDartPoint.Y
                FirstArcEndPoint.X = BSideWaist.X
                FirstArcEndPoint.Y = BSideWaist.Y
                dpP1.X = BSideWaist.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 3)
                ' With FlareDepth 0 the right waist dart leg belongs to the side piece. The side
                ' seam swings by +dAngle and the princess seam by -dAngle.
                Call AddLineBP(WaistRightDart, BLDartPoint)
                Call FilledCircleMarking(BLDartPoint)
                LegLength = LINELENGTH(BSideHem, BSideWaist)
                Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
                Call AddLineBP(BSideWaist, BSideHem)
                LegLength = LINELENGTH(DartEndPt, SideBackHem)
                Call LinePt(DartEndPt, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(DartEndPt, SideBackHem)
            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                DartEndPt.X = BLDartPoint.X
                DartEndPt.Y = BLDartPoint.Y
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, FirstArcEndPoint)
                dpP1.X = FirstArcEndPoint.X
                dpP1.Y = FirstArcEndPoint.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, FirstArcEndPoint)
                dpP1.X = FirstArcEndPoint.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(FirstArcEndPoint, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(FirstArcEndPoint, dpP1)
                Call LinePt(FirstArcEndPoint, dpP1, LegLength, dAngle, BSideHem)
                Call AddLineBP(FirstArcEndPoint, BSideHem)
                If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                    DartEndPt.X = BLDartPoint.X
                    DartEndPt.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(DartEndPt, SideBackHem)
                    Call LinePt(DartEndPt, SideBackHem, LegLength, -dAngle, SideBackHem)
                    Call AddLineBP(WaistRightDart, BLDartPoint)
                    Call AddLineBP(DartEndPt, SideBackHem)
                    Call FilledCircleMarking(BLDartPoint)
                Else
                    DartEndPt.X = BLDartPoint.X
                    DartEndPt.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(DartEndPt, SideBackHem)
                    Call LinePt(DartEndPt, SideBackHem, LegLength, -dAngle, SideBackHem)
                    Call AddLineBP(WaistRightDart, BLDartPoint)
                    Call AddLineBP(DartEndPt, SideBackHem)
                    Call FilledCircleMarking(BLDartPoint)
                End If
            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHip)
                dpP1.X = BSideHip.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(BSideHip, dpP1)
                Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
                Call AddLineBP(BSideHip, BSideHem)
                If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                    DartEndPt.X = BLDartPoint.X
                    DartEndPt.Y = BSideHip.Y
                    LegLength = LINELENGTH(DartEndPt, SideBackHem)
                    Call LinePt(DartEndPt, SideBackHem, LegLength, -dAngle, SideBackHem)
                    Call AddLineBP(WaistRightDart, BLDartPoint)
                    Call AddLineBP(BLDartPoint, DartEndPt)
                    Call AddLineBP(DartEndPt, SideBackHem)
                    Call FilledCircleMarking(BLDartPoint)
                Else
                    DartEndPt.Y = BLDartPoint.Y
                    LegLength = LINELENGTH(DartEndPt, SideBackHem)
                    Call LinePt(DartEndPt, SideBackHem, LegLength, -dAngle, SideBackHem)
                    Call AddLineBP(WaistRightDart, BLDartPoint)
                    Call AddLineBP(DartEndPt, SideBackHem)
                    Call FilledCircleMarking(BLDartPoint)
                End If
            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                dpP1.X = BSideHip.X
                dpP1.Y = BSideHip.Y + 0.25
                Call AddArcBP(BSideWaist, dpP1, BSideHip)
                ' Flare below the hip: Locate places FirstArcEndPoint FlareDepth - HipDepth beyond
                ' the hip toward the side hem. The dart then runs straight down to that height
                ' before flaring.
                Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FirstArcEndPoint)
                Call AddLineBP(BSideHip, FirstArcEndPoint)
                dpP1.X = FirstArcEndPoint.X
                dpP1.Y = SideBackHem.Y
                dAngle = INCHtoRAD(FirstArcEndPoint, dpP1, udtSetting.HemFlare / 3)
                LegLength = LINELENGTH(FirstArcEndPoint, dpP1)
                Call LinePt(FirstArcEndPoint, dpP1, LegLength, dAngle, BSideHem)
                Call AddLineBP(FirstArcEndPoint, BSideHem)
                Call AddLineBP(WaistRightDart, BLDartPoint)
                Call FilledCircleMarking(BLDartPoint)
                DartEndPt.X = BLDartPoint.X
                DartEndPt.Y = FirstArcEndPoint.Y
                Call AddLineBP(BLDartPoint, DartEndPt)
                LegLength = LINELENGTH(DartEndPt, SideBackHem)
                Call LinePt(DartEndPt, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(DartEndPt, SideBackHem)
            End If
            ' The side piece hemline bows through a point 3 units to the right of SideBackHem, the
            ' mirror of the front's 3 units to the left.
            dpP1.X = SideBackHem.X + 3.0#
            dpP1.Y = BackFinLength
            Call DrawHemlineCurve(BSideHem, dpP1, SideBackHem)
            gdBHemline = LENGTHOFARC(SideBackHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt
            ' The centre back piece is drawn on layer 104 and reuses dAngle from the side-piece
            ' branch.
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            If udtSetting.FlareDepth = 0 Then
                Call AddLineBP(WaistLeftDart, BLDartPoint)
                Call FilledCircleMarking(BLDartPoint)
                BCenterHem.X = BLDartPoint.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(BLDartPoint, BCenterHem)
                Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                Call AddLineBP(BLDartPoint, BCenterHem)
            ElseIf udtSetting.FlareDepth <= udtSetting.LBDartLength Then
                Call AddLineBP(WaistLeftDart, BLDartPoint)     'Split dart
                Call FilledCircleMarking(BLDartPoint)
                BCenterHem.X = BLDartPoint.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(BLDartPoint, BCenterHem)
                Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
                Call AddLineBP(BLDartPoint, BCenterHem)
            Else
                Call AddLineBP(WaistLeftDart, BLDartPoint)
                Call FilledCircleMarking(BLDartPoint)
                ' Only the X is reset here. DartEndPt keeps the Y that the side-piece branch gave
                ' it, so the dart stops at that height before the centre seam flares.
                DartEndPt.X = BLDartPoint.X
                Call AddLineBP(BLDartPoint, DartEndPt)
                BCenterHem.X = DartEndPt.X
                BCenterHem.Y = BackFinLength
                LegLength = LINELENGTH(DartEndPt, BCenterHem)
                Call LinePt(DartEndPt, BCenterHem, LegLength, dAngle, BCenterHem)
                Call AddLineBP(DartEndPt, BCenterHem)
            End If
            ' The centre back hem point is reset to the centre back line at fin-length height,
            ' replacing the CbHem value from CalcBackSkirtHemline. The curve's in-between point
            ' sits 0.25 to the right and 0.05 lower.
            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength
            dpP1.X = CbHem.X + 0.25
            dpP1.Y = BackFinLength - 0.05
            Call DrawHemlineCurve(CbHem, dpP1, BCenterHem)
            ' The centre back arc is stored in gdHemLength. SheathPrincessFlaredSkirtFront adds
            ' this figure when it sums its side-piece hemline, so the two routines share it.
            gdHemLength = LENGTHOFARC(CbHem, dpP1, BCenterHem)
            If udtSetting.SeamAll > 0.0# Then
                ' With a seam allowance set, the gored back hem allowance is drawn from the
                ' centre, dart, flare-start and hem points.
                Call DrawFlaredGoredBackHemline(CbHem, WaistLeftDart, WaistRightDart, FirstArcEndPoint, BCenterHem, SideBackHem, BSideHem, BackFinLength)
            End If
        Catch ex As Exception
            Dim ProcName As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the side panel of a straight princess-panel front on layer 103, from waist to hem,
    ''' then passes both dart lines and all hem points to SkirtFrontPrincessPanelHemShapes. The
    ''' piece has two dart lines, one at FUDartPoint and one at SideFUDartPoint, each ending at
    ''' -LFDartLength.
    ''' </summary>
    Friend Sub SheathPrincessPanelStraightSkirtFront(ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef SideWaistRightDart As Point2d, ByRef SideWaistLeftDart As Point2d, ByRef FUDartPoint As Point2d, ByRef SideFUDartPoint As Point2d, ByRef FSideWaist As Point2d, ByVal FHip As Double)
        Dim SideCenterHip As Point2d, CenterHip As Point2d
        SideCenterHip = New Point2d
        CenterHip = New Point2d
        If udtStyle.WaistFit = 3 Then
            FSideHip.X = FSideWaist.X
            FSideHip.Y = -udtSetting.HipDepth
            FSideHem.X = FSideWaist.X
            FSideHem.Y = 0.0#
        Else
            FSideHip.X = -FHip
            FSideHip.Y = -udtSetting.HipDepth
        End If
        ' CenterHip receives the centre hem point. Its Y places FCenterHem, and the side dart hem
        ' point SideCenterHip is taken at the side hem height.
        Call CalcFrontSkirtHemline(CenterHip, FSideHip, FSideHem)
        FCenterHem.X = FUDartPoint.X
        FCenterHem.Y = CenterHip.Y
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = -udtSetting.LFDartLength
        SideFLDartPoint.X = SideFUDartPoint.X
        SideFLDartPoint.Y = -udtSetting.LFDartLength
        SideCenterHip.X = SideFUDartPoint.X
        SideCenterHip.Y = FSideHem.Y
        gActiveCAD.SetLayer(-1, 103)
        gActiveCAD.SetColor(-1, colUSSFront)
        'End the skirt at the lower segment
        If FSideHem.Y >= -udtSetting.LFDartLength Then
            ' For lengths other than 3, the side hem is moved to -FinLength before the seam is
            ' drawn. The third branch below makes this move for every length.
            If udtStyle.ULength <> 3 Then
                FSideHem.Y = 0 - udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    Call AddLineBP(FSideWaist, FSideHem)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                Call AddLineBP(FSideWaist, FSideHem)
            End If
        ElseIf FSideHem.Y = -udtSetting.HipDepth Then
            If udtStyle.ULength <> 3 Then
                FSideHem.Y = 0 - udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    Call AddLineBP(FSideWaist, FSideHem)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                Call AddLineBP(FSideWaist, FSideHem)
            End If
        ElseIf FSideHem.Y > -udtSetting.HipDepth Then
            FSideHem.Y = 0 - udtSetting.FinLength
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    Call AddLineBP(FSideWaist, FSideHem)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHem)
                    Else
                        dpP1.X = FSideHem.X
                        dpP1.Y = FSideHem.Y + 0.25
                        Call AddArcBP(FSideWaist, dpP1, FSideHem)
                    End If
                End If
            Else
                Call AddLineBP(FSideWaist, FSideHem)
            End If
        Else
            ' Below the hip: the waist-to-hip part is a line or an arc through the point 0.25
            ' above the hip, followed by a straight drop from hip to hem.
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            If udtStyle.ULength <> 3 Then
                FSideHem.Y = 0 - udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If FSideWaist.X < FSideHem.X Then
                    Call AddLineBP(FSideWaist, FSideHip)
                Else
                    If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        Call AddLineBP(FSideWaist, FSideHip)
                    Else
                        Call AddArcBP(FSideWaist, dpP1, FSideHip)
                    End If
                End If
            Else
                Call AddLineBP(FSideWaist, FSideHip)
            End If
            Call AddLineBP(FSideHip, FSideHem)
        End If
        ' Both the front dart and side dart points and the side hem are handed on so the panel
        ' hems and dart lines are drawn together.
        Call SkirtFrontPrincessPanelHemShapes(CenterHip, FCenterHem, SideCenterHip, WaistRightDart, WaistLeftDart, SideWaistRightDart, SideWaistLeftDart, FLDartPoint, SideFLDartPoint, FSideHip, FSideHem)
    End Sub
    ''' <summary>
    ''' Back counterpart of SheathPrincessPanelStraightSkirtBack's front twin, on layer 106 with
    ''' colUSSBack. Waist fit 3 takes its hem height from BackFinLength, so a flared back routine
    ''' must have set that value first.
    ''' </summary>
    Friend Sub SheathPrincessPanelStraightSkirtBack(ByRef BUDartPoint As Point2d, ByRef SideBUDartPoint As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef SideWaistRightDart As Point2d, ByRef SideWaistLeftDart As Point2d, ByRef BSideWaist As Point2d, ByVal BHip As Double)
        Dim SideCenterHip As Point2d, CenterHip As Point2d
        SideCenterHip = New Point2d
        CenterHip = New Point2d
        If udtStyle.WaistFit = 3 Then
            BSideHip.X = BSideWaist.X
            BSideHip.Y = -udtSetting.HipDepth
            BSideHem.X = BSideWaist.X
            BSideHem.Y = BackFinLength
        Else
            BSideHip.X = -(gdBodyWidth - BHip)
            BSideHip.Y = -udtSetting.HipDepth
        End If
        Call CalcBackSkirtHemline(CenterHip, BSideHip, BSideHem)
        BCenterHem.X = BUDartPoint.X
        BCenterHem.Y = CenterHip.Y
        BLDartPoint.X = BUDartPoint.X
        BLDartPoint.Y = -udtSetting.LBDartLength
        SideBLDartPoint.X = SideBUDartPoint.X
        SideBLDartPoint.Y = -udtSetting.LBDartLength
        SideCenterHip.X = SideBUDartPoint.X
        SideCenterHip.Y = BSideHem.Y
        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)
        'End the skirt at the lower segment
        If BSideHem.Y >= -udtSetting.LBDartLength Then
            If udtStyle.ULength <> 3 Then
                BSideHem.Y = 0 - udtSetting.FinLength
            End If
            If BSideWaist.X > BSideHem.X Then
                Call AddLineBP(BSideWaist, BSideHip)
            Else
                If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                    Call AddLineBP(BSideWaist, BSideHip)
                Else
                    dpP1.X = BSideHem.X
                    dpP1.Y = BSideHem.Y + 0.25
                    Call AddArcBP(BSideWaist, dpP1, BSideHem)
                End If
            End If
        ElseIf BSideHem.Y = -udtSetting.HipDepth Then
            If udtStyle.ULength <> 3 Then
                BSideHem.Y = 0 - udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHip)
                Else
                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                        Call AddLineBP(BSideWaist, BSideHip)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                End If
            Else
                ' For lengths other than 3 the back hem sits at -FinLength, as in the other
                ' branches.
                If udtStyle.ULength <> 3 Then
                    BSideHem.Y = 0 - udtSetting.FinLength
                End If
                Call AddLineBP(BSideWaist, BSideHem)
            End If
        ElseIf BSideHem.Y > -udtSetting.HipDepth Then
            If udtStyle.ULength <> 3 Then
                BSideHem.Y = 0 - udtSetting.FinLength
            End If
            If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                If BSideWaist.X > BSideHem.X Then
                    Call AddLineBP(BSideWaist, BSideHip)
                Else
                    If Math.Abs(BSideHem.X - BSideWaist.X) < 0.1 Then
                        Call AddLineBP(BSideWaist, BSideHip)
                    Else
                        dpP1.X = BSideHem.X
                        dpP1.Y = BSideHem.Y + 0.25
                        Call AddArcBP(BSideWaist, dpP1, BSideHem)
                    End If
                End If
            Else
                If udtStyle.ULength <> 3 Then
                    BSideHem.Y = 0 - udtSetting.FinLength
                End If
                Call AddLineBP(BSideWaist, BSideHem)
            End If
        Else
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            If udtStyle.ULength <> 3 Then
                BSideHem.Y = 0 - udtSetting.FinLength
            End If
            If BSideWaist.X > dpP1.X Then
                Call AddLineBP(BSideWaist, BSideHip)
            Else
                If udtStyle.WaistFit = 3 Then
                    Call AddLineBP(BSideWaist, BSideHip)
                Else
                    Call AddArcBP(BSideWaist, dpP1, BSideHip)
                End If
            End If
            ' The hip notch is drawn toward a point 0.25 to the left of the back side hip before
            ' the straight drop to the hem.
            dpP1.X = BSideHip.X - 0.25
            dpP1.Y = BSideHip.Y
            Call DrawNotch(BSideHip, dpP1)
            Call AddLineBP(BSideHip, BSideHem)
        End If
        ' The left and right waist dart points are passed in the order the back hem-shapes routine
        ' expects, with the left one first.
        Call SkirtBackPrincessPanelHemShapes(CenterHip, BCenterHem, SideCenterHip, WaistLeftDart, WaistRightDart, SideWaistRightDart, SideWaistLeftDart, BLDartPoint, SideBLDartPoint, BSideHip, BSideHem)
    End Sub
    ''' <summary>
    ''' Draws a flared princess-panel front as three pieces in order: the side panel on layer 103,
    ''' the side-front piece on layer 102 and the centre piece on layer 100. Each seam flares by a
    ''' fifth of HemFlare, for example 5 giving 1 per seam. The three hemline arc lengths are summed
    ''' into gdFHemline.
    ''' </summary>
    Friend Sub SheathPrincessPanelFlaredSkirtFront(ByRef FUDartPoint As Point2d, ByRef SideFUDartPoint As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d, ByRef SideWaistRightDart As Point2d, ByRef SideWaistLeftDart As Point2d, ByRef FSideWaist As Point2d, ByVal FHip As Double)
        Dim FirstArcEndPoint As Point2d
        Dim DartEndPt As Point2d
        Dim SideArcLength As Double, ArcLength As Double
        Dim SideCenterHip As Point2d, CenterHip As Point2d
        SideCenterHip = New Point2d
        ' The panel front hem sits at -FinLength with no centre front extension, unlike the
        ' princess flared front.
        FrontFinLength = 0 - udtSetting.FinLength
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = -udtSetting.LFDartLength
        SideFLDartPoint.X = SideFUDartPoint.X
        SideFLDartPoint.Y = -udtSetting.LFDartLength
        'This is the flared segment, always blended continues (sloper)
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth
        FSideHem.X = -FHip
        FSideHem.Y = 0.0#
        gActiveCAD.SetLayer(-1, 103)
        gActiveCAD.SetColor(-1, colUSSFront)
        'Set up the front side hemline
        Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
        ' SideFrontHem sits under the side dart at hem height. SideCenterHip starts under the side
        ' dart at the side hem height and is swung into place below.
        SideFrontHem.X = SideFLDartPoint.X
        SideFrontHem.Y = FrontFinLength
        SideCenterHip.X = SideFUDartPoint.X
        SideCenterHip.Y = FSideHem.Y
        'Calculate the front hem flare
        If udtSetting.FlareDepth = 0 Then
            DartEndPt.X = SideFLDartPoint.X
            DartEndPt.Y = SideFLDartPoint.Y
            FirstArcEndPoint.X = FSideWaist.X
            FirstArcEndPoint.Y = FSideWaist.Y
            dpP1.X = FSideWaist.X
            dpP1.Y = SideCenterHip.Y
            dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 5)
            Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
            Call FilledRectangleMarking(SideFLDartPoint)
            LegLength = LINELENGTH(FSideHem, FSideWaist)
            Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
            Call AddLineBP(FSideWaist, FSideHem)
            LegLength = LINELENGTH(DartEndPt, SideCenterHip)
            Call LinePt(DartEndPt, SideCenterHip, LegLength, dAngle, SideCenterHip)
            Call AddLineBP(DartEndPt, SideCenterHip)
        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            DartEndPt.X = SideFLDartPoint.X
            DartEndPt.Y = SideFLDartPoint.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FirstArcEndPoint)
            dpP1.X = FirstArcEndPoint.X
            dpP1.Y = FirstArcEndPoint.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FirstArcEndPoint)
            dpP1.X = FirstArcEndPoint.X
            dpP1.Y = SideCenterHip.Y
            dAngle = INCHtoRAD(FirstArcEndPoint, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(FirstArcEndPoint, dpP1)
            Call LinePt(FirstArcEndPoint, dpP1, LegLength, -dAngle, FSideHem)
            Call AddLineBP(FirstArcEndPoint, FSideHem)
            If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                DartEndPt.X = SideFLDartPoint.X
                DartEndPt.Y = SideFLDartPoint.Y
                LegLength = LINELENGTH(DartEndPt, SideCenterHip)
                Call LinePt(DartEndPt, SideCenterHip, LegLength, dAngle, SideCenterHip)
                Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                Call AddLineBP(DartEndPt, SideCenterHip)
                Call FilledRectangleMarking(SideFLDartPoint)
            Else
                DartEndPt.X = SideFLDartPoint.X
                DartEndPt.Y = SideFLDartPoint.Y
                LegLength = LINELENGTH(DartEndPt, SideCenterHip)
                Call LinePt(DartEndPt, SideCenterHip, LegLength, dAngle, SideCenterHip)
                Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                Call AddLineBP(DartEndPt, SideCenterHip)
                Call FilledRectangleMarking(SideFLDartPoint)
            End If
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            DartEndPt.X = SideFLDartPoint.X
            DartEndPt.Y = -udtSetting.LFDartLength
            FirstArcEndPoint.X = FSideHip.X
            FirstArcEndPoint.Y = FSideHip.Y
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP1.X = FirstArcEndPoint.X
            dpP1.Y = SideCenterHip.Y
            dAngle = INCHtoRAD(FirstArcEndPoint, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(FirstArcEndPoint, dpP1)
            Call LinePt(FirstArcEndPoint, dpP1, LegLength, -dAngle, FSideHem)
            Call AddLineBP(FirstArcEndPoint, FSideHem)
            If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                DartEndPt.Y = FSideHip.Y
                LegLength = LINELENGTH(DartEndPt, SideCenterHip)
                Call LinePt(DartEndPt, SideCenterHip, LegLength, dAngle, SideCenterHip)
                Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                Call AddLineBP(SideFLDartPoint, DartEndPt)
                Call AddLineBP(DartEndPt, SideCenterHip)
                Call FilledRectangleMarking(SideFLDartPoint)
            Else
                DartEndPt.Y = SideFLDartPoint.Y
                LegLength = LINELENGTH(DartEndPt, SideCenterHip)
                Call LinePt(DartEndPt, SideCenterHip, LegLength, dAngle, SideCenterHip)
                Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                Call AddLineBP(DartEndPt, SideCenterHip)
                Call FilledRectangleMarking(SideFLDartPoint)
            End If
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            ' Locate places the flare start FlareDepth - HipDepth below the hip along the side
            ' seam. The side dart is then extended straight down to that height.
            Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FirstArcEndPoint)
            Call AddLineBP(FSideHip, FirstArcEndPoint)
            dpP1.X = FirstArcEndPoint.X
            dpP1.Y = SideCenterHip.Y
            dAngle = INCHtoRAD(FirstArcEndPoint, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(FirstArcEndPoint, dpP1)
            Call LinePt(FirstArcEndPoint, dpP1, LegLength, -dAngle, FSideHem)
            Call AddLineBP(FirstArcEndPoint, FSideHem)
            Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
            Call FilledRectangleMarking(SideFLDartPoint)
            DartEndPt.X = SideFLDartPoint.X
            DartEndPt.Y = FirstArcEndPoint.Y
            Call AddLineBP(SideFLDartPoint, DartEndPt)
            LegLength = LINELENGTH(DartEndPt, SideCenterHip)
            Call LinePt(DartEndPt, SideCenterHip, LegLength, dAngle, SideCenterHip)
            Call AddLineBP(DartEndPt, SideCenterHip)
        End If
        ' The side panel hemline runs from the side hem to the side dart's hem point through a
        ' point 3 units to the left. Its length is kept in SideArcLength for the final total.
        dpP1.X = SideCenterHip.X - 3.0#
        dpP1.Y = FrontFinLength
        Call DrawHemlineCurve(FSideHem, dpP1, SideCenterHip)
        SideArcLength = LENGTHOFARC(FSideHem, dpP1, SideCenterHip)
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        ' The side-front piece has its princess seam under the front dart and its other edge under
        ' the side dart. CenterHip is reused here for that side-dart hem point.
        SideFrontHem.X = FLDartPoint.X
        SideFrontHem.Y = FrontFinLength
        CenterHip.X = SideFUDartPoint.X
        CenterHip.Y = FSideHem.Y
        ' The middle piece's branches depend on the FirstArcEndPoint and dAngle values left by the
        ' side panel stage, so the stages must run in this order.
        If udtSetting.FlareDepth = 0 Then
            DartEndPt.X = FLDartPoint.X
            DartEndPt.Y = FLDartPoint.Y
            FirstArcEndPoint.X = SideFLDartPoint.X
            FirstArcEndPoint.Y = SideFLDartPoint.Y
            dpP1.X = SideFLDartPoint.X
            dpP1.Y = CenterHip.Y
            dAngle = INCHtoRAD(SideFLDartPoint, dpP1, udtSetting.HemFlare / 5)
            Call AddLineBP(SideWaistRightDart, SideFLDartPoint)
            Call AddLineBP(WaistLeftDart, FLDartPoint)
            Call FilledRectangleMarking(FLDartPoint)
            Call FilledRectangleMarking(SideFLDartPoint)
            LegLength = LINELENGTH(CenterHip, SideFLDartPoint)
            Call LinePt(SideFLDartPoint, CenterHip, LegLength, -dAngle, CenterHip)
            Call AddLineBP(SideFLDartPoint, CenterHip)
            LegLength = LINELENGTH(DartEndPt, SideFrontHem)
            Call LinePt(DartEndPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
            Call AddLineBP(DartEndPt, SideFrontHem)
        ElseIf udtSetting.FlareDepth >= udtSetting.LFDartLength Then
            DartEndPt.X = SideFLDartPoint.X
            ' DartEndPt.Y takes the flare start height from the side panel stage before
            ' FirstArcEndPoint is moved to -FlareDepth below the side dart. Both dart seams run
            ' straight down to that height before they flare.
            DartEndPt.Y = FirstArcEndPoint.Y
            FirstArcEndPoint.X = SideFLDartPoint.X
            FirstArcEndPoint.Y = 0 - udtSetting.FlareDepth
            Call AddLineBP(SideWaistRightDart, SideFLDartPoint)
            Call AddLineBP(SideFLDartPoint, DartEndPt)
            LegLength = LINELENGTH(DartEndPt, CenterHip)
            Call LinePt(DartEndPt, CenterHip, LegLength, -dAngle, CenterHip)
            Call AddLineBP(DartEndPt, CenterHip)
            DartEndPt.X = FLDartPoint.X
            DartEndPt.Y = FirstArcEndPoint.Y
            LegLength = LINELENGTH(DartEndPt, SideFrontHem)
            Call LinePt(DartEndPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
            Call AddLineBP(WaistLeftDart, FLDartPoint)
            Call AddLineBP(FLDartPoint, DartEndPt)
            Call AddLineBP(DartEndPt, SideFrontHem)
            Call FilledRectangleMarking(FLDartPoint)
            Call FilledRectangleMarking(SideFLDartPoint)
        Else
            ' Shallow flare: both darts flare from their lower ends. The side dart edge swings by
            ' -dAngle and the front dart edge by +dAngle.
            DartEndPt.X = SideFLDartPoint.X
            DartEndPt.Y = SideFLDartPoint.Y
            FirstArcEndPoint.X = SideFLDartPoint.X
            FirstArcEndPoint.Y = SideFLDartPoint.Y
            Call AddLineBP(SideWaistRightDart, SideFLDartPoint)
            LegLength = LINELENGTH(DartEndPt, CenterHip)
            Call LinePt(DartEndPt, CenterHip, LegLength, -dAngle, CenterHip)
            Call AddLineBP(DartEndPt, CenterHip)
            DartEndPt.X = FLDartPoint.X
            DartEndPt.Y = FLDartPoint.Y
            Call AddLineBP(FLDartPoint, WaistLeftDart)
            Call AddLineBP(FLDartPoint, DartEndPt)
            LegLength = LINELENGTH(DartEndPt, SideFrontHem)
            Call LinePt(DartEndPt, SideFrontHem, LegLength, dAngle, SideFrontHem)
            Call AddLineBP(DartEndPt, SideFrontHem)
            Call FilledRectangleMarking(FLDartPoint)
            Call FilledRectangleMarking(SideFLDartPoint)
        End If
        ' The side-front hemline bows 3 units to the left of SideFrontHem. Its length is kept in
        ' ArcLength.
        dpP1.X = SideFrontHem.X - 3.0#
        dpP1.Y = FrontFinLength
        Call DrawHemlineCurve(CenterHip, dpP1, SideFrontHem)
        ArcLength = LENGTHOFARC(CenterHip, dpP1, SideFrontHem)
        ' The centre piece is drawn on layer 100. In the deep-flare case its front dart runs to
        ' the DartEndPt left by the middle stage before the centre seam flares by -dAngle.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        If udtSetting.FlareDepth = 0 Then
            Call AddLineBP(WaistRightDart, FLDartPoint)
            Call FilledRectangleMarking(FLDartPoint)
            FCenterHem.X = FLDartPoint.X
            FCenterHem.Y = FrontFinLength
            LegLength = LINELENGTH(FLDartPoint, FCenterHem)
            Call LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
            Call AddLineBP(FLDartPoint, FCenterHem)
        ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
            Call AddLineBP(WaistRightDart, FLDartPoint)
            Call FilledRectangleMarking(FLDartPoint)
            FCenterHem.X = FLDartPoint.X
            FCenterHem.Y = FrontFinLength
            LegLength = LINELENGTH(FLDartPoint, FCenterHem)
            Call LinePt(FLDartPoint, FCenterHem, LegLength, -dAngle, FCenterHem)
            Call AddLineBP(FLDartPoint, FCenterHem)
        Else
            Call AddLineBP(WaistRightDart, FLDartPoint)
            Call FilledRectangleMarking(FLDartPoint)
            Call AddLineBP(FLDartPoint, DartEndPt)
            FCenterHem.X = DartEndPt.X
            FCenterHem.Y = FrontFinLength
            LegLength = LINELENGTH(DartEndPt, FCenterHem)
            Call LinePt(DartEndPt, FCenterHem, LegLength, -dAngle, FCenterHem)
            Call AddLineBP(DartEndPt, FCenterHem)
        End If
        ' The centre hemline uses a point 0.25 to the left of CfHem. gdFHemline adds all three
        ' arcs and the extension, for example 4 + 5 + 6 + 0.5 = 15.5.
        dpP1.X = CfHem.X - 0.25
        dpP1.Y = CfHem.Y
        Call DrawHemlineCurve(CfHem, dpP1, FCenterHem)
        gdFHemline = LENGTHOFARC(CfHem, dpP1, FCenterHem) + SideArcLength + ArcLength + gdFHemlineExt
    End Sub
    ''' <summary>
    ''' Back counterpart of SheathPrincessPanelFlaredSkirtFront, with the side panel on layer 106,
    ''' the side-back piece on 105 and the centre on 104. All flare signs are reversed relative to
    ''' the front.
    ''' </summary>
    Friend Sub SheathPrincessPanelFlaredSkirtBack(ByRef BUDartPoint As Point2d, ByRef SideBUDartPoint As Point2d, ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, ByRef SideWaistRightDart As Point2d, ByRef SideWaistLeftDart As Point2d, ByRef BSideWaist As Point2d, ByVal BHip As Double)
        Dim FirstArcEndPoint As Point2d
        Dim DartEndPt As Point2d
        Dim SideArcLength As Double, ArcLength As Double
        Dim SideCenterHip As Point2d, CenterHip As Point2d
        SideCenterHip = New Point2d
        ' The back panel hem sits at -FinLength, without CbExtension.
        BackFinLength = 0 - udtSetting.FinLength
        BLDartPoint.X = BUDartPoint.X
        BLDartPoint.Y = -udtSetting.LBDartLength
        SideBLDartPoint.X = SideBUDartPoint.X
        SideBLDartPoint.Y = -udtSetting.LBDartLength
        'This is the flared segment, always blended continues (sloper)
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)
        'Set up the back side hemline
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        SideBackHem.X = SideBLDartPoint.X
        SideBackHem.Y = BackFinLength
        SideCenterHip.X = SideBUDartPoint.X
        SideCenterHip.Y = BSideHem.Y
        'Calculate the back hem flare
        If udtSetting.FlareDepth = 0 Then
            DartEndPt.X = SideBLDartPoint.X
            DartEndPt.Y = SideBLDartPoint.Y
            FirstArcEndPoint.X = BSideWaist.X
            FirstArcEndPoint.Y = BSideWaist.Y
            dpP1.X = BSideWaist.X
            dpP1.Y = SideBackHem.Y
            dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 5)
            Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
            Call FilledCircleMarking(SideBLDartPoint)
            LegLength = LINELENGTH(BSideHem, BSideWaist)
            Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSideWaist, BSideHem)
            LegLength = LINELENGTH(DartEndPt, SideCenterHip)
            Call LinePt(DartEndPt, SideCenterHip, LegLength, -dAngle, SideCenterHip)
            Call AddLineBP(DartEndPt, SideCenterHip)
        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            DartEndPt.X = SideBLDartPoint.X
            DartEndPt.Y = SideBLDartPoint.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, FirstArcEndPoint)
            dpP1.X = FirstArcEndPoint.X
            dpP1.Y = FirstArcEndPoint.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, FirstArcEndPoint)
            dpP1.X = FirstArcEndPoint.X
            dpP1.Y = SideCenterHip.Y
            dAngle = INCHtoRAD(FirstArcEndPoint, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(FirstArcEndPoint, dpP1)
            Call LinePt(FirstArcEndPoint, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(FirstArcEndPoint, BSideHem)
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                DartEndPt.X = SideBLDartPoint.X
                DartEndPt.Y = SideBLDartPoint.Y
                LegLength = LINELENGTH(DartEndPt, SideCenterHip)
                Call LinePt(DartEndPt, SideCenterHip, LegLength, -dAngle, SideCenterHip)
                Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
                Call AddLineBP(DartEndPt, SideCenterHip)
                Call FilledCircleMarking(SideBLDartPoint)
            Else
                DartEndPt.X = SideBLDartPoint.X
                DartEndPt.Y = SideBLDartPoint.Y
                LegLength = LINELENGTH(DartEndPt, SideCenterHip)
                Call LinePt(DartEndPt, SideCenterHip, LegLength, -dAngle, SideCenterHip)
                Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
                Call AddLineBP(DartEndPt, SideCenterHip)
                Call FilledCircleMarking(SideBLDartPoint)
            End If
        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            DartEndPt.X = SideBLDartPoint.X
            DartEndPt.Y = -udtSetting.LBDartLength
            FirstArcEndPoint.X = BSideHip.X
            FirstArcEndPoint.Y = BSideHip.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            dpP1.X = FirstArcEndPoint.X
            dpP1.Y = SideCenterHip.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(FirstArcEndPoint, dpP1)
            Call LinePt(FirstArcEndPoint, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSideHip, BSideHem)
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                DartEndPt.Y = BSideHip.Y
                LegLength = LINELENGTH(DartEndPt, SideCenterHip)
                Call LinePt(DartEndPt, SideCenterHip, LegLength, -dAngle, SideCenterHip)
                Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
                Call AddLineBP(SideBLDartPoint, DartEndPt)
                Call AddLineBP(DartEndPt, SideCenterHip)
                Call FilledCircleMarking(SideBLDartPoint)
            Else
                DartEndPt.Y = SideBLDartPoint.Y
                LegLength = LINELENGTH(DartEndPt, SideCenterHip)
                Call LinePt(DartEndPt, SideCenterHip, LegLength, -dAngle, SideCenterHip)
                Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
                Call AddLineBP(DartEndPt, SideCenterHip)
                Call FilledCircleMarking(SideBLDartPoint)
            End If
        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FirstArcEndPoint)
            Call AddLineBP(BSideHip, FirstArcEndPoint)
            dpP1.X = FirstArcEndPoint.X
            dpP1.Y = SideCenterHip.Y
            dAngle = INCHtoRAD(FirstArcEndPoint, dpP1, udtSetting.HemFlare / 5)
            LegLength = LINELENGTH(FirstArcEndPoint, dpP1)
            Call LinePt(FirstArcEndPoint, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(FirstArcEndPoint, BSideHem)
            Call AddLineBP(SideWaistRightDart, SideBLDartPoint)
            Call FilledCircleMarking(SideBLDartPoint)
            DartEndPt.X = SideBLDartPoint.X
            DartEndPt.Y = FirstArcEndPoint.Y
            Call AddLineBP(SideBLDartPoint, DartEndPt)
            LegLength = LINELENGTH(DartEndPt, SideCenterHip)
            Call LinePt(DartEndPt, SideCenterHip, LegLength, -dAngle, SideCenterHip)
            Call AddLineBP(DartEndPt, SideCenterHip)
        End If
        ' The side panel's back hemline bows 3 units to the right of the side dart hem point. Its
        ' length goes into SideArcLength.
        dpP1.X = SideCenterHip.X + 3.0#
        dpP1.Y = BackFinLength
        Call DrawHemlineCurve(BSideHem, dpP1, SideCenterHip)
        SideArcLength = LENGTHOFARC(BSideHem, dpP1, SideCenterHip)
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        SideBackHem.X = BLDartPoint.X
        SideBackHem.Y = BackFinLength
        ' CenterHip is reused as the side-dart hem point of the side-back piece, at the side hem
        ' height.
        CenterHip.X = SideBUDartPoint.X
        CenterHip.Y = BSideHem.Y
        If udtSetting.FlareDepth = 0 Then
            DartEndPt.X = BLDartPoint.X
            DartEndPt.Y = BLDartPoint.Y
            FirstArcEndPoint.X = SideBLDartPoint.X
            FirstArcEndPoint.Y = SideBLDartPoint.Y
            dpP1.X = SideBLDartPoint.X
            dpP1.Y = CenterHip.Y
            dAngle = INCHtoRAD(SideBLDartPoint, dpP1, udtSetting.HemFlare / 5)
            Call AddLineBP(WaistRightDart, BLDartPoint)
            Call AddLineBP(SideWaistLeftDart, SideBLDartPoint)
            Call FilledCircleMarking(BLDartPoint)
            Call FilledCircleMarking(SideBLDartPoint)
            LegLength = LINELENGTH(CenterHip, SideBLDartPoint)
            Call LinePt(SideBLDartPoint, CenterHip, LegLength, dAngle, CenterHip)
            Call AddLineBP(SideBLDartPoint, CenterHip)
            LegLength = LINELENGTH(DartEndPt, SideBackHem)
            Call LinePt(DartEndPt, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(DartEndPt, SideBackHem)
        ElseIf udtSetting.FlareDepth >= udtSetting.LBDartLength Then
            DartEndPt.X = SideBLDartPoint.X
            ' As on the front, DartEndPt.Y takes the flare start height from the side panel stage
            ' before FirstArcEndPoint is moved.
            DartEndPt.Y = FirstArcEndPoint.Y
            FirstArcEndPoint.X = SideBLDartPoint.X
            FirstArcEndPoint.Y = 0 - udtSetting.FlareDepth
            Call AddLineBP(SideWaistLeftDart, SideBLDartPoint)
            Call AddLineBP(SideBLDartPoint, DartEndPt)
            LegLength = LINELENGTH(DartEndPt, CenterHip)
            Call LinePt(DartEndPt, CenterHip, LegLength, dAngle, CenterHip)
            Call AddLineBP(DartEndPt, CenterHip)
            DartEndPt.X = BLDartPoint.X
            DartEndPt.Y = FirstArcEndPoint.Y
            LegLength = LINELENGTH(DartEndPt, SideBackHem)
            Call LinePt(DartEndPt, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(WaistRightDart, BLDartPoint)
            Call AddLineBP(BLDartPoint, DartEndPt)
            Call AddLineBP(DartEndPt, SideBackHem)
            Call FilledRectangleMarking(BLDartPoint)
            Call FilledRectangleMarking(SideBLDartPoint)
        Else
            DartEndPt.X = SideBLDartPoint.X
            DartEndPt.Y = SideBLDartPoint.Y
            FirstArcEndPoint.X = SideBLDartPoint.X
            FirstArcEndPoint.Y = SideBLDartPoint.Y
            Call AddLineBP(SideWaistLeftDart, SideBLDartPoint)
            LegLength = LINELENGTH(DartEndPt, CenterHip)
            Call LinePt(DartEndPt, CenterHip, LegLength, dAngle, CenterHip)
            Call AddLineBP(DartEndPt, CenterHip)
            DartEndPt.X = BLDartPoint.X
            DartEndPt.Y = BLDartPoint.Y
            Call AddLineBP(BLDartPoint, WaistRightDart)
            Call AddLineBP(BLDartPoint, DartEndPt)
            LegLength = LINELENGTH(DartEndPt, SideBackHem)
            Call LinePt(DartEndPt, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(DartEndPt, SideBackHem)
            Call FilledRectangleMarking(BLDartPoint)
            Call FilledRectangleMarking(SideBLDartPoint)
        End If
        ' The side-back hemline bows 3 units to the right of SideBackHem. Its length goes into
        ' ArcLength.
        dpP1.X = SideBackHem.X + 3.0#
        dpP1.Y = BackFinLength
        Call DrawHemlineCurve(CenterHip, dpP1, SideBackHem)
        ArcLength = LENGTHOFARC(CenterHip, dpP1, SideBackHem)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        If udtSetting.FlareDepth = 0 Then
            Call AddLineBP(WaistLeftDart, BLDartPoint)
            Call FilledCircleMarking(BLDartPoint)
            BCenterHem.X = BLDartPoint.X
            BCenterHem.Y = BackFinLength
            LegLength = LINELENGTH(BLDartPoint, BCenterHem)
            Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(BLDartPoint, BCenterHem)
        ElseIf udtSetting.FlareDepth <= udtSetting.LBDartLength Then
            Call AddLineBP(WaistLeftDart, BLDartPoint)
            Call FilledCircleMarking(BLDartPoint)
            BCenterHem.X = BLDartPoint.X
            BCenterHem.Y = BackFinLength
            LegLength = LINELENGTH(BLDartPoint, BCenterHem)
            Call LinePt(BLDartPoint, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(BLDartPoint, BCenterHem)
        Else
            Call AddLineBP(WaistLeftDart, BLDartPoint)
            Call FilledCircleMarking(BLDartPoint)
            ' Only the X is reset here; DartEndPt keeps its Y from the middle stage, so the back
            ' dart continues straight to that height before the centre seam flares by +dAngle.
            DartEndPt.X = BLDartPoint.X
            Call AddLineBP(BLDartPoint, DartEndPt)
            BCenterHem.X = DartEndPt.X
            BCenterHem.Y = BackFinLength
            LegLength = LINELENGTH(DartEndPt, BCenterHem)
            Call LinePt(DartEndPt, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(DartEndPt, BCenterHem)
        End If
        ' The centre back hem is placed on the centre back line at the back hem height. The
        ' curve's in-between point sits 0.25 inside and 0.05 lower, and gdBHemline sums the
        ' centre, side-back and side panel arcs plus gdBHemlineExt.
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = BackFinLength - 0.05
        Call DrawHemlineCurve(CbHem, dpP1, BCenterHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BCenterHem) + SideArcLength + ArcLength + gdBHemlineExt
    End Sub
    Friend Sub SheathActionPleatStraightSkirtBack(ByVal MidBSideWaist As Point2d, ByVal BSideWaist As Point2d, ByVal BHip As Double)

    End Sub
    Friend Sub SheathActionPanelFlaredSkirtBack(ByVal MidBSideWaist As Point2d, ByVal BSideWaist As Point2d, ByVal BHip As Double)

    End Sub
End Module
