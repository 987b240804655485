''' <summary>
''' The routines here share the scratch points dpP0-dpP2 and the layer fields, and write into
''' globals such as gdFHemline, gdBHemline, giComponentFlag and gsPieceName. None of these are reset
''' between calls. Hem points have negative Y (FrontFinLength = -FinLength), so subtracting from Y
''' moves a point further toward the hem.
''' </summary>
Module modDrawHemShapes
    ' Notes: Used for Plump Bums in Straight Skirts

    'Variables used in this procedure

    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim LegLength As Double
    Dim LDartPoint As Point2d
    Dim HemAllowance As Double
    ''' <summary>
    ''' FSideseamLength is written only by the two front fishtail branches. The back fishtail
    ''' branches read it to match their side seam to the front.
    ''' </summary>
    Dim FSideseamLength As Double
    Dim colLayerColor As Color
    ''' <summary>
    ''' GetFishTailFinLength and the sheath shirt tail routines write these. The princess fishtail
    ''' branches read them without setting them, so they hold whatever the last of those calls
    ''' stored.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim Int1 As Point2d
    ''' <summary>
    ''' Only the sheath princess shirt tail routines use these module points and Int1. The hem shape
    ''' routines declare their own P0-P4 locals, which hide them.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d

    ' Template Piece Code Number
    Dim iLayerNum As Integer = -1

    ''' <summary>
    ''' Draws skirt front hemline shapes
    ''' </summary>
    Friend Sub SkirtFrontHemShapes(ByVal CfHem As Point2d, ByVal FSideHem As Point2d)
        ' These locals hide the module-level P0-P4, so writes to them here do not reach the sheath
        ' routines.
        Dim P0 As Point2d
        P0 = New Point2d
        Dim P1 As Point2d
        P1 = New Point2d
        Dim P2 As Point2d
        P2 = New Point2d
        Dim P3 As Point2d
        P3 = New Point2d
        Dim P4 As Point2d
        P4 = New Point2d
        Dim dAngle As Double = 0
        Dim dLength As Double = 0
        Dim dLeftEx As Double = 0
        Dim dRightEx As Double = 0

        ' Only zipper and lap wrap closures refresh gdFHemlineExt. For any other closure, the
        ' value from an earlier call is added into gdFHemline below. dLeftEx is read only in the
        ' zipper branch further down.
        Select Case (udtStyle.UClosure)
            Case enumClosure.Zipper, enumClosure.LapWrap
                Call GetExtensions(dLeftEx, dRightEx)
                gdFHemlineExt = dLeftEx
            Case Else
                dLeftEx = -udtMeas.BustPoint
        End Select

        ' Forces the Weskit style to the contour hem. The new value stays in udtStyle after this
        ' call, so later routines also see Contour.
        If (udtStyleText.UStyle = "Weskit") Then udtStyle.HemShape = Shape.Contour

        Select Case (udtStyle.HemShape)
            Case Shape.Contour, Shape.Lines, Shape.Contrasting, Shape.Raw
                If udtStyle.HemShape = Shape.Contrasting Then
                    ' Contrasting hems start at X = -3 instead of at CfHem.X. The CF hem Y is
                    ' kept.
                    dpP0.X = -3
                    dpP0.Y = CfHem.Y
                Else
                    dpP0.X = CfHem.X
                    dpP0.Y = CfHem.Y
                End If

                Select Case (giGarmentType)
                    Case Types.Plus, Types.Girls, Types.FenmeRaProto, Types.ValravioPF64
                        'If HemTreatment then start at the CF of the side panel.
                        'if hemline extension then there is a curve from the side front hem

                        Select Case (giComponentFlag)
                            Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                                If (udtStyle.HemlineTreatment > 0) Then
                                    'line from CF hem to hem treatment
                                    Call AddLineBP(FSideHem, CfHem)
                                Else
                                    Select Case udtStyle.ULength
                                        Case Length.FullBust
                                            Call AddLineBP(FSideHem, CfHem)
                                        Case Else
                                            'line from CF hem to just above the hemline
                                            Call DrawHemline(FSideHem, CfHem)
                                            'hemline
                                            gdFHemline = LineLength(FSideHem, CfHem) + gdFHemlineExt
                                    End Select
                                End If
                                ' gdFStWaistLen is set for these flags whichever line was drawn.
                                ' gdFHemline is updated only where the hemline itself is drawn, so
                                ' hem treatments and FullBust keep the previous value.
                                gdFStWaistLen = LineLength(CfHem, FSideHem)
                            ' For HL, gdFHemline below is the straight side-to-CF distance plus
                            ' gdFHemlineExt, whether a line or the arc was drawn.
                            Case ComponentFlag.HL
                                If (udtStyleText.HemlineTreatment = "None") Then
                                    'Is there a Front HemLine Extension
                                    If (udtSetting.CfExtension <> 0) Or udtSetting.TummyAdj > 0 Then
                                        'draw an arc
                                        dpP0.X = CfHem.X - 0.25
                                        dpP0.Y = CfHem.Y
                                        ' The arc runs from CfHem through a point 0.25 left of it
                                        ' to FSideHem, which gives a slight curve at CF.
                                        Call AddArcBP(CfHem, dpP0, FSideHem)
                                    Else
                                        Select Case udtStyleText.SkirtWrapShape
                                            Case "Straight"
                                                Call DrawHemline(FSideHem, CfHem)
                                            Case "Petal"
                                                'nothing to do
                                            Case Else
                                                Call AddLineBP(FSideHem, CfHem)
                                        End Select

                                    End If
                                Else
                                    Call AddLineBP(FSideHem, CfHem)
                                End If
                                'hemline length
                                gdFHemline = LineLength(FSideHem, CfHem) + gdFHemlineExt
                        End Select
                    Case Else
                        'Check for a side front hem extension
                        If (udtSetting.CfExtension <> 0) Or udtSetting.TummyAdj > 0 Then
                            'Draw a 1/8 circle from the side seam up to the hemline extension
                            If (giFBodySide = 1) Then
                                dpP1.X = 0.25
                                dpP1.Y = CfHem.Y
                            Else
                                dpP1.X = -0.25
                                dpP1.Y = CfHem.Y
                            End If
                            ' The arc starts at dpP0, which is either the CF hem or the X = -3
                            ' point set above for Contrasting. dpP1 bends the curve 0.25 to the
                            ' right for body side 1 and 0.25 to the left for any other side.
                            Call AddArcBP(dpP0, dpP1, FSideHem)
                            gdFHemline = LengthOfArc(FSideHem, dpP1, CfHem) + gdFHemlineExt
                        Else
                            Select Case udtStyleText.HemlineTreatment
                                Case "None"
                                    If (udtStyle.HemShape = Shape.Contrasting) Then
                                        'Draw from the top side front hem to the side front waist will open up the skirt pattern
                                        Call AddLineBP(dpP0, FSideHem)
                                    Else
                                        Select Case udtStyle.UClosure
                                            Case enumClosure.Zipper
                                                dpP0.X = dLeftEx
                                                dpP0.Y = 0
                                                ' Moves the CF hem out by the extension and down by
                                                ' FrontHemDepth before the two lines are drawn. With
                                                ' CfHem (0, -24), dLeftEx 1.5 and FrontHemDepth 2,
                                                ' the first line runs from (1.5, 0) to (-1.5, -26),
                                                ' and the second runs from there to the side hem.
                                                ' The gdFHemline computed below is measured from
                                                ' this moved point.
                                                CfHem.X = -dLeftEx
                                                CfHem.Y = CfHem.Y - udtSetting.FrontHemDepth
                                                Call AddLineBP(dpP0, CfHem)
                                                dpP0.X = -dLeftEx
                                                dpP0.Y = CfHem.Y - udtSetting.FrontHemDepth
                                                Call AddLineBP(CfHem, FSideHem)

                                            Case Else

                                                Select Case udtStyleText.SkirtWrapShape
                                                    Case "Diagonal", "Rounded", "Curved", "Scalloped"
                                                        Call AddLineBP(dpP0, FSideHem)
                                                    Case "Petal"

                                                    Case Else
                                                        Call DrawHemline(dpP0, FSideHem)
                                                End Select
                                        End Select
                                    End If
                                Case Else
                                    Call AddLineBP(dpP0, FSideHem)
                            End Select
                            'hemline
                            gdFHemline = LineLength(FSideHem, CfHem) + gdFHemlineExt
                        End If
                End Select

                'Hemline Allowance
                If (udtStyle.UClosure <> enumClosure.Zipper) Then
                    ' Zipper closures, whose CF hem was moved above, never reach this allowance
                    ' block. PlumpBums garments and a zero SeamAll skip it too.
                    If (giGarmentType <> Types.PlumpBums) Then
                        If (udtSetting.SeamAll > 0) Then
                            If (udtStyleText.HemlineTreatment = "None") Then
                                'Is there Hemline EXT
                                If (udtSetting.CfExtension <> 0) Or udtSetting.TummyAdj > 0 Then
                                    'curve line: do nothing
                                Else
                                    Select Case giGarmentType
                                        Case Types.Plus, Types.Girls, Types.FenmeRaProto, Types.ValravioPF64
                                            ' For FullBust, the straight hem allowance is drawn
                                            ' only on the HL component with a Straight wrap shape.
                                            Select Case udtStyle.ULength
                                                Case Length.FullBust
                                                    'don't want to draw a hemline allowance for a Cutaway Waist Length
                                                    If (giComponentFlag = ComponentFlag.HL) Then
                                                        Select Case udtStyleText.SkirtWrapShape
                                                            Case "Straight"
                                                                DrawStraightFrontHemline(FSideHem)
                                                            Case Else
                                                        End Select
                                                    End If
                                                Case Else

                                                    Select Case udtStyleText.SkirtWrapShape
                                                        Case "Straight"
                                                            DrawStraightFrontHemline(FSideHem)
                                                        Case Else
                                                    End Select
                                            End Select
                                        Case Else
                                            'if the hem ends as a straight line from the side hem, you do not want to add a HA curve that doesn't exist
                                            If udtStyleText.HemShape <> "Rounded" Then
                                                ' Rounded hem shapes never reach this, so they get
                                                ' no straight allowance.
                                                Select Case udtStyleText.SkirtWrapShape
                                                    Case "Straight"
                                                        DrawStraightFrontHemline(FSideHem)
                                                End Select
                                            End If
                                    End Select
                                End If
                            End If 'Not Godets
                        End If
                    End If
                End If
            Case Shape.Pleat, Shape.Ruffled
                Call AddLineBP(FSideHem, CfHem)
                'hemline
                gdFHemline = LineLength(FSideHem, CfHem) + gdFHemlineExt
            Case Shape.PleatsGodets

                ' Anchor point for markings.
                dpP0.X = FSideHem.X
                ' dpP0 keeps the side hem before the drop. FSideHem is then lowered by
                ' FrontHemDepth, and every later line in this case, gdFHemline included, uses the
                ' lowered point. With a side hem Y of -24 and FrontHemDepth 2, the marking runs
                ' from -24 to -26 and the hemline starts at -26.
                dpP0.Y = FSideHem.Y

                ' Lower the top side front dart by the hemline width (change for mark purposes only).
                FSideHem.Y = FSideHem.Y - udtSetting.FrontHemDepth

                ' Draw box pleat marking if required.
                Select Case udtStyleText.UStyle

                    Case "Side Placket"
                        ' Side Placket styles get the box pleat marking along the drop instead of
                        ' a plain line.
                        DrawMarkings(dpP0, FSideHem)
                    Case Else
                        Call AddLineBP(dpP0, FSideHem)
                End Select

                ' This line will open up the godets to reveal the fish tail hemline.
                Call AddLineBP(FSideHem, CfHem)

                ' Hemline.
                gdFHemline = LineLength(FSideHem, CfHem) + gdFHemlineExt

            ' Arched sets no gdFHemline, so the hemline length from the previous call stays.
            Case Shape.Arched

                Dim ArchPoint As Point2d
                ArchPoint = New Point2d

                ' Temporarily move the side point up to define locations of markings.
                ArchPoint.X = FSideHem.X
                ' Half of FrontHemDepth is taken off Y: with FSideHem.Y -24 and FrontHemDepth 3,
                ' ArchPoint.Y is -25.5. The curve and the marking both end at ArchPoint, and
                ' FSideHem itself is left unchanged.
                ArchPoint.Y = FSideHem.Y - udtSetting.FrontHemDepth / 2

                ' Determine locations of CF and side points after pivoting around a waist dart.
                Select Case (giFBodySide)
                    Case 0
                        dpP0.X = CfHem.X - 0.25
                    Case 1
                        dpP0.X = CfHem.X + 0.25
                End Select
                ' Only body sides 0 and 1 set dpP0.X above. Any other value leaves the X stored in
                ' dpP0 by an earlier call.
                dpP0.Y = CfHem.Y

                ' Curve.
                Call AddArcBP(ArchPoint, dpP0, CfHem)

                ' Draw box pleat marking if required.
                Select Case udtStyleText.UStyle
                    Case "Side Placket"
                        DrawMarkings(FSideHem, ArchPoint)
                    Case Else
                        Call AddLineBP(FSideHem, ArchPoint)
                End Select

                ' Hemline allowance is already included in the hemline extension.

            Case Shape.FishTail

                Call GetLayer(iLayerNum, colLayerColor, 1)

                ' Determine whether right or left front is being drawn and determine new CF hem point.
                If (giFBodySide = 0) Then
                    ' Only body side 0 takes the fishtail hem points and gets the separate
                    ' fishtail piece. Side 1 draws only the arc, between the points as passed in.
                    Call GetFrontFishTailHem(CfHem, FSideHem)
                End If
                ' Draw from the CF and convert it back to the proper dimensions.
                dpP0.X = 0
                ' The arc mid point sits at X = 0, 0.25 lower in Y than the CF hem.
                dpP0.Y = CfHem.Y - 0.25
                Call AddArcBP(FSideHem, dpP0, CfHem)

                If (giFBodySide = 0) Then

                    ' Switch the component flag and layer for the fishtail piece.
                    giComponentFlag = ComponentFlag.HL
                    ' The fishtail piece is drawn as an HL component on layer 5. At the end of
                    ' this block the flag is set to Foundation and the layer to 1, not back to the
                    ' values in force on entry.
                    Call GetLayer(iLayerNum, colLayerColor, 5)

                    ' Draw curve line (across dashed line) across the bottom of the piece.
                    dpP0.X = FSideHem.X + 0.25
                    dpP0.Y = FSideHem.Y + 0.1
                    dpP0.X = 0
                    dpP0.Y = CfHem.Y - 0.25
                    ' Draws the same arc a second time, now on the fishtail layer, so it appears
                    ' on both the skirt and the fishtail piece.
                    Call AddArcBP(FSideHem, dpP0, CfHem)

                    'determine points 1/3 of the way from CF and side seam
                    dLength = LengthOfArc(FSideHem, dpP0, CfHem)
                    ' P0 and P1 split the arc into thirds measured along the curve. An arc 9 long
                    ' puts P0 3 from the CF end and P1 3 from the side end.
                    Call LocatePtArc(CfHem, dpP0, FSideHem, dLength / 3, P0)
                    Call LocatePtArc(FSideHem, dpP0, CfHem, dLength / 3, P1)

                    ' Determine the CF and sideseam right end (point) of the fish tail line using the notch point.
                    Call GetFishTailFinLength(FrontFinLength, BackFinLength)
                    ' Determine CF fish tail piece using the notch
                    P2.X = P0.X
                    ' GetFishTailFinLength just above refreshes both FrontFinLength and
                    ' BackFinLength. The princess fishtail branches later reuse these values
                    ' without calling it.
                    P2.Y = FrontFinLength
                    ' Determine sideseam fish tail piece using the notch
                    P3.X = P1.X
                    P3.Y = FrontFinLength
                    ' Determine side fish tail piece using the notch
                    P4.X = FSideHem.X
                    P4.Y = FrontFinLength
                    ' Determine angle at notch
                    dAngle = DEG2RAD(15)

                    'rotate the points around the notch
                    dLength = LineLength(P0, P2)
                    ' Each call feeds in the point produced by the call before it. P2 is turned
                    ' once about P0, P3 twice (about P0, then P1) and P4 three times (about P0,
                    ' P1, then FSideHem). Reordering these calls moves the tail points. The front
                    ' turns by -dAngle and the back by +dAngle, which mirrors the tail on the two
                    ' pieces.
                    Call LinePt(P0, P2, dLength, -dAngle, P2)
                    dLength = LineLength(P0, P3)
                    Call LinePt(P0, P3, dLength, -dAngle, P3)
                    dLength = LineLength(P0, P4)
                    Call LinePt(P0, P4, dLength, -dAngle, P4)
                    dLength = LineLength(P1, P3)
                    Call LinePt(P1, P3, dLength, -dAngle, P3)
                    dLength = LineLength(P1, P4)
                    Call LinePt(P1, P4, dLength, -dAngle, P4)
                    dLength = LineLength(FSideHem, P4)
                    Call LinePt(FSideHem, P4, dLength, -dAngle, P4)
                    ' Draw CF to fish tail piece

                    dpP0.X = CfHem.X
                    dpP0.Y = FrontFinLength
                    Call AddLineBP(CfHem, dpP0)
                    ' The length of this side seam is stored in FSideseamLength just below, for
                    ' the back fishtail.
                    Call AddLineBP(FSideHem, P4)
                    Call FilledCircleMarking(FSideHem)

                    'seam allowance marking
                    FSideseamLength = LineLength(FSideHem, P4)

                    Call AddArcBP(dpP0, P2, P4)
                    ' Seam allowance.
                    If (udtSetting.SeamAll > 0) Then
                        ' Piece number 110 is also passed to DrawText and SeparatePieces below.
                        ' All three calls need the same number to act on the same piece.
                        Call AddSeams(110, colLSSFront, True)
                    End If

                    ' Piece name and grain line information.
                    dpP0.X = FSideHem.X + 3
                    dpP0.Y = P2.Y + 3
                    gsPieceName = "Fishtail Front"
                    Call DrawText(dpP0, 110)
                    ' Cutting instructions.
                    dpP0.X = 0
                    dpP0.Y = -8
                    Call SeparatePieces(110, dpP0)

                    'change the component flag and lay info back
                    giComponentFlag = ComponentFlag.Foundation
                    Call GetLayer(iLayerNum, colLayerColor, 1)

                End If
        End Select

    End Sub

    'Back hemline filled rectangle marking is in the draw again marking under side hip
    ''' <summary>
    ''' Draws skirt back hemline shapes
    ''' </summary>
    Friend Sub SkirtBackHemShapes(ByVal CbHem As Point2d, ByVal BSideHem As Point2d)
        Dim P0 As Point2d
        P0 = New Point2d
        Dim P1 As Point2d
        P1 = New Point2d
        Dim P2 As Point2d
        P2 = New Point2d
        Dim P3 As Point2d
        P3 = New Point2d
        Dim P4 As Point2d
        P4 = New Point2d
        Dim dAngle As Double = 0
        Dim dLength As Double = 0

        Select Case (udtStyle.HemShape)
            Case Shape.Lines, Shape.Contour, Shape.Pleat, Shape.Contrasting

                ' The extension arc below starts from this point, at X = -gdBodyWidth on the CB
                ' hem level.
                dpP0.X = -gdBodyWidth
                dpP0.Y = CbHem.Y

                ' Whichever line or arc is drawn below, gdBHemline afterwards is the straight
                ' CB-to-side distance plus gdBHemlineExt.
                Select Case (giGarmentType)
                    Case Types.Plus, Types.Girls, Types.FenmeRaProto, Types.ValravioPF64
                        Select Case (giComponentFlag)
                            Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                                'Is there hem EXT.
                                If (udtStyle.HemlineTreatment > 0) Then
                                    'line from cb hem to hem treatment
                                    Call AddLineBP(CbHem, BSideHem)
                                Else
                                    Select Case (udtStyle.ULength)
                                        Case Length.FullBust
                                            Call AddLineBP(CbHem, BSideHem)
                                        Case Else
                                            'line from CB hem to just above the hemline
                                            Call DrawHemline(BSideHem, CbHem)
                                    End Select
                                End If
                                gdBStWaistLen = LineLength(CbHem, BSideHem)
                            Case ComponentFlag.HL
                                'to see whether there is a hemline extent, Add CE to length of hemline
                                If (udtStyleText.HemlineTreatment = "None") Then
                                    'Is there a Back HemLine Extension
                                    If (udtSetting.CbExtension <> 0) Then
                                        'draw an arc.
                                        dpP0.X = CbHem.X + 0.25
                                        dpP0.Y = CbHem.Y
                                        Call AddArcBP(CbHem, dpP0, BSideHem)
                                    Else
                                        'where the CB is not cut on the fold draw a hemline
                                        Select Case udtStyleText.LStyle
                                            Case "Wrap"
                                                'look of skirtwrap shape
                                                Select Case udtStyleText.SkirtWrapShape
                                                    Case "Straight"
                                                        Call DrawHemline(CbHem, BSideHem)
                                                    Case Else
                                                        Call AddLineBP(CbHem, BSideHem)
                                                End Select
                                            Case Else
                                                Call DrawHemline(CbHem, BSideHem)
                                        End Select
                                    End If
                                Else
                                    Call AddLineBP(CbHem, BSideHem)
                                End If
                        End Select
                    Case Else
                        'Check for a side back hem extension
                        If (udtSetting.CbExtension <> 0) Then
                            'Draw a 1/8 circle from the side seam up to the hemline extension.
                            If (giBBodySide = 1) Then
                                dpP1.X = CbHem.X - 0.25
                                dpP1.Y = CbHem.Y
                            Else
                                dpP1.X = CbHem.X + 0.25
                                dpP1.Y = CbHem.Y
                            End If
                            Call AddArcBP(dpP0, dpP1, BSideHem)
                        Else
                            If (udtStyleText.HemlineTreatment = "None") Then
                                If (udtStyle.HemShape = Shape.Pleat) Then
                                    Call AddLineBP(CbHem, BSideHem)
                                Else
                                    Call DrawHemline(CbHem, BSideHem)
                                End If
                            Else
                                Call AddLineBP(CbHem, BSideHem)
                            End If
                        End If
                End Select
                'hemline
                gdBHemline = LineLength(CbHem, BSideHem) + gdBHemlineExt

                ' Hemline Allowance
                If (giGarmentType <> Types.PlumpBums) Then
                    If (udtSetting.SeamAll > 0) Then
                        If (udtStyleText.HemlineTreatment = "None") Then
                            'line from CB hem to just above the hemline
                            If (udtSetting.CbExtension = 0) Then     'check for Hemline EXT
                                ' Only Plus keeps the FullBust exception here. Girls,
                                ' FenmeRaProto and ValravioPF64 fall to Case Else and always get
                                ' the straight allowance, whereas on the front they share the Plus
                                ' rules. No closure is checked here.
                                Select Case giGarmentType
                                    Case Types.Plus
                                        Select Case (udtStyle.ULength)
                                            Case Length.FullBust
                                                If (giComponentFlag = ComponentFlag.HL) Then
                                                    Select Case udtStyleText.SkirtWrapShape
                                                        Case "Straight"
                                                            DrawStraightBackHemline(BSideHem)
                                                    End Select
                                                End If
                                            Case Else
                                                DrawStraightBackHemline(BSideHem)
                                        End Select
                                    Case Else
                                        DrawStraightBackHemline(BSideHem)
                                End Select
                            End If
                        End If 'Not Godets
                    End If
                End If

            Case Shape.Straight
                ' Straight backs draw a single line and do not update gdBHemline.
                Call AddLineBP(CbHem, BSideHem)

            Case Shape.PleatsGodets

                'Anchor point for markings.
                dpP0.X = BSideHem.X
                ' The back drop below also uses FrontHemDepth, the same value as the front.
                dpP0.Y = BSideHem.Y

                ' Lower the top side back dart by the hemline width (change for mark purposes only).
                BSideHem.Y = BSideHem.Y - udtSetting.FrontHemDepth

                ' Draw box pleat marking if required.
                Select Case udtStyleText.UStyle
                    Case "Side Placket"
                        DrawMarkings(dpP0, BSideHem)
                    Case Else
                        Call AddLineBP(dpP0, BSideHem)
                End Select

                ' this line will open up the godets to reveal the fish tail hemline.
                Call AddLineBP(BSideHem, CbHem)

                ' Hemline.
                gdBHemline = LineLength(BSideHem, CbHem) + gdBHemlineExt

            Case Shape.Raw, Shape.Ruffled
                Call AddLineBP(BSideHem, CbHem)
                gdBHemline = LineLength(BSideHem, CbHem) + gdBHemlineExt


            ' Here the marking is drawn before the curve. Body side 0 bends the curve 0.25 right
            ' and every other side 0.25 left, the mirror of the front.
            Case Shape.Arched

                Dim ArchPoint As Point2d
                ArchPoint = New Point2d
                ' Temporarily move the side point up to define locations of markings.
                ArchPoint.X = BSideHem.X
                ArchPoint.Y = BSideHem.Y - udtSetting.FrontHemDepth / 2

                'Hem Allowance is already included in the hemline extension.
                Select Case udtStyleText.UStyle

                    Case "Side Placket"
                        DrawMarkings(BSideHem, ArchPoint)
                    Case Else
                        Call AddLineBP(BSideHem, ArchPoint)
                End Select

                ' Curve.
                Select Case giBBodySide
                    Case 0
                        dpP0.X = CbHem.X + 0.25
                        dpP0.Y = CbHem.Y
                    Case Else
                        dpP0.X = CbHem.X - 0.25
                        dpP0.Y = CbHem.Y
                End Select
                Call AddArcBP(ArchPoint, dpP0, CbHem)

            Case Shape.FishTail

                ' Draw hemline marking.
                Call GetLayer(iLayerNum, colLayerColor, 2)
                ' The back calls GetBackFishTailHem for every body side, while the front calls its
                ' counterpart only for side 0.
                Call GetBackFishTailHem(CbHem, BSideHem)

                'Draw a line by the dashed line
                If (giBBodySide = 0) Then
                    dpP1.X = BSideHem.X - 0.25
                    dpP1.Y = BSideHem.Y - 0.25
                    Call AddArcBP(BSideHem, dpP1, CbHem)
                Else
                    dpP1.X = BSideHem.X + 0.25
                    dpP1.Y = BSideHem.Y - 0.25
                    Call AddArcBP(BSideHem, dpP1, CbHem)
                End If


                ' Switch the component flag for the fishtail piece.
                If (giBBodySide = 0) Then

                    giComponentFlag = ComponentFlag.HL
                    Call GetLayer(iLayerNum, colLayerColor, 6)

                    ' Draw curve line (across dashed line) across the bottom of the piece.
                    dpP0.X = BSideHem.X - 0.25
                    dpP0.Y = BSideHem.Y - 0.25
                    Call AddArcBP(BSideHem, dpP0, CbHem)

                    'Determine the points 1/3 of the way from CB and side seam.
                    dLength = LengthOfArc(BSideHem, dpP0, CbHem)
                    Call LocatePtArc(CbHem, dpP0, BSideHem, dLength / 3, P0)
                    Call LocatePtArc(BSideHem, dpP0, CbHem, dLength / 3, P1)

                    ' Determine the CB and sideseam right end (point) of the fish tail line using the notch point.
                    Call GetFishTailFinLength(FrontFinLength, BackFinLength)
                    ' Determine CB fish tail piece using the notch
                    P2.X = P0.X
                    ' GetFishTailFinLength above also overwrites FrontFinLength.
                    P2.Y = BackFinLength
                    ' Determine sideseam fish tail piece using the notch
                    P3.X = P1.X
                    P3.Y = BackFinLength
                    ' Determine side fish tail piece using the notch
                    P4.X = BSideHem.X
                    P4.Y = BackFinLength
                    ' Determine angle at notch
                    dAngle = DEG2RAD(15)

                    'rotate the points around the notch
                    dLength = LineLength(P0, P2)
                    Call LinePt(P0, P2, dLength, dAngle, P2)
                    dLength = LineLength(P0, P3)
                    Call LinePt(P0, P3, dLength, dAngle, P3)
                    dLength = LineLength(P0, P4)
                    Call LinePt(P0, P4, dLength, dAngle, P4)
                    dLength = LineLength(P1, P3)
                    Call LinePt(P1, P3, dLength, dAngle, P3)
                    dLength = LineLength(P1, P4)
                    Call LinePt(P1, P4, dLength, dAngle, P4)
                    dLength = LineLength(BSideHem, P4)
                    Call LinePt(BSideHem, P4, dLength, dAngle, P4)

                    ' Draw CB hemline to the the fish tail piece
                    dpP0.X = CbHem.X
                    dpP0.Y = BackFinLength
                    Call AddLineBP(CbHem, dpP0)

                    ' Sets the back fishtail side seam to FSideseamLength, the length of the front
                    ' fishtail side seam, so the two seams sew together. The front fishtail must
                    ' be drawn first in the same run. Otherwise this uses the length left by an
                    ' earlier front, or 0 if no front fishtail has been drawn yet.
                    Call Locate(BSideHem, P4, FSideseamLength, P4)
                    Call AddLineBP(BSideHem, P4)

                    ' Draw the arc for the fish tail piece
                    Call AddArcBP(dpP0, P2, P4)

                    If (udtSetting.SeamAll > 0) Then
                        Call AddSeams(114, colLSSBack, True)  'trim allowance
                    End If

                    ' Piece name and grain line information.
                    dpP0.X = -(gdBodyWidth - 3)
                    ' The label sits 3 in from -gdBodyWidth and 3 lower in Y than P0.
                    dpP0.Y = P0.Y - 3
                    gsPieceName = "Fishtail Back"
                    Call DrawText(dpP0, 114)
                    ' Cutting instructions.
                    dpP0.X = -20
                    dpP0.Y = -8
                    Call SeparatePieces(114, dpP0)

                    giComponentFlag = ComponentFlag.Foundation
                    Call GetLayer(iLayerNum, colLayerColor, 2)

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Draws skirt front princess hemline shapes
    ''' </summary>
    Friend Sub SkirtFrontPrincessHemShapes(ByRef CfHem As Point2d, ByRef FCenterHem As Point2d, ByRef WaistRightDart As Point2d, _
        ByRef WaistLeftDart As Point2d, ByRef FLDartPoint As Point2d, ByRef FSideHip As Point2d, ByRef FSideHem As Point2d)

        ' All points are ByRef. When FCenterHem is lowered for neckline 29 or moved for a zipper,
        ' or CfHem.X is set to -3 for a contrasting hem, the caller sees the change after return.
        Dim P0 As Point2d
        P0 = New Point2d
        Dim P1 As Point2d
        P1 = New Point2d
        Dim P2 As Point2d
        P2 = New Point2d
        Dim P3 As Point2d
        P3 = New Point2d
        Dim P4 As Point2d
        P4 = New Point2d
        Dim dAngle As Double = 0
        Dim dLength As Double = 0
        Dim dLeftEx As Double = 0
        Dim dRightEx As Double = 0

        ' GetExtensions runs for every closure, but dLeftEx is read only in the zipper branch.
        Call GetExtensions(dLeftEx, dRightEx)
        ' Most shapes draw the piece twice: first on layer 7 with the left dart leg, then on layer
        ' 1 with the right leg. Each pair of calls has to stay on its own layer.
        Call GetLayer(iLayerNum, colLayerColor, 7)

        Select Case (udtStyle.HemShape)

            Case Shape.Contour, Shape.Lines, Shape.Contrasting

                ' The grain line and hem allowance markings
                ' The CF and side seam notches
                ' Side seam waist edge to dart point.

                Select Case (giComponentFlag)

                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        'draw in the left waist dart legs
                        Call AddLineBP(WaistLeftDart, FLDartPoint)
                        Call FilledRectangleMarking(FLDartPoint)

                End Select

                ' For this style, draw a box pleat marking.Needs to be drawn after the lines between the darts
                ' were drawn OR the markings are drawn again with the AddSeams.
                If (udtStyle.SsBoxPleat) Then

                    ' Box pleat marking.
                    Call DrawPrincessSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)

                Else    'Not Box pleat

                    ' Off the shoulder neckline: lower the center hem.
                    Select Case (udtStyle.FNeckline)
                        Case 29
                            ' The center hem is lowered here, before the center line is drawn.
                            ' Every later use in this case therefore takes the lowered point,
                            ' including the layer 1 pass, the allowance and the kick pleat. With
                            ' SsBoxPleat set, no lowering happens.
                            FCenterHem.Y = FCenterHem.Y - udtSetting.FrontHemDepth
                        Case Else
                    End Select
                    ' Center front hem to waist dart point.
                    Call AddLineBP(FCenterHem, FLDartPoint)

                End If  'Box Pleat

                'Hemline Extension
                If (udtSetting.CfExtension <> 0) Or udtSetting.TummyAdj > 0 Then
                    'Draw an arc.
                    dpP1.X = FCenterHem.X - 0.25
                    ' The arc mid point takes its X from FCenterHem less 0.25 and its Y from
                    ' CfHem.
                    dpP1.Y = CfHem.Y
                    ' The arc length stored next in gdFHemline is replaced by the straight length
                    ' computed at the end of this case.
                    Call AddArcBP(FCenterHem, dpP1, FSideHem)
                    'hemline
                    gdFHemline = LengthOfArc(FSideHem, dpP1, FCenterHem) + gdFHemlineExt
                Else
                    If (udtStyle.HemlineTreatment > 0) Then
                        Call AddLineBP(FSideHem, FCenterHem)
                    Else
                        If (udtStyle.FNeckline = 29) Then
                            ' Side front hem to center front hem.
                            ' if it is a HL collapse line so longer lines needed for off the shoulder
                            Call AddLineBP(FSideHem, FCenterHem)
                        Else
                            ' Draw FrontCenter Hemline if PP or  (wrap skirt or not a train)
                            Select Case udtStyle.ULength
                                Case Length.FullBust
                                    'Draw from Cf to side if Cutaway Waist Length and for the train.
                                    If udtStyle.TrainStyle <> 1 Or giComponentFlag <> ComponentFlag.HL Then
                                        ' With TrainStyle 1, HL components skip this line. Every
                                        ' other component flag always gets it.
                                        Call AddLineBP(FSideHem, FCenterHem)
                                    End If
                                ' For all lengths except FullBust, TrainStyle 1 leaves out the
                                ' center hemline on every component.
                                Case Else
                                    'one train point is added with the side point so don't have to add it to the centerhem line
                                    If udtStyle.TrainStyle <> 1 Then
                                        ' Side front hem to center front hem.
                                        Call DrawHemline(FSideHem, FCenterHem)
                                    End If
                            End Select
                        End If
                    End If
                End If
                'show the location of the waist line from the pivot at the side
                If giGarmentType = Types.PlumpBums Then
                    dpP0.X = FLDartPoint.X
                    dpP0.Y = FSideHip.Y
                    gsPieceName = "Hip Line"
                    Call DrawSloperMarkings(dpP0, FSideHip, dpP0.X - 2)
                End If

                Call GetLayer(iLayerNum, colLayerColor, 1)

                'Waist Dart
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(WaistRightDart, FLDartPoint)
                        Call FilledRectangleMarking(FLDartPoint)
                End Select

                ' For this style, draw a box pleat marking if required
                If (udtStyle.SsBoxPleat) Then
                    ' Box pleat marking.
                    Call DrawSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
                Else
                    ' Medium closure line center front to hip dart point.
                    Call AddLineBP(FCenterHem, FLDartPoint)

                End If

                If udtStyle.HemShape = Shape.Contrasting Then
                    ' The contrasting line is drawn only when FCenterHem lies more than 3 from X =
                    ' 0, and CfHem.X becomes -3 for the caller. With FCenterHem.X at -5, the line
                    ' runs from (-3, CfHem.Y) to FCenterHem; at -2, nothing is drawn.
                    If Math.Abs(FCenterHem.X) > 3 Then
                        CfHem.X = -3
                        Call AddLineBP(CfHem, FCenterHem)
                    End If
                Else
                    If udtStyle.HemlineTreatment > 0 Then
                        Call AddLineBP(CfHem, FCenterHem)
                    Else
                        Select Case udtStyle.UClosure
                            Case enumClosure.Zipper
                                dpP0.X = dLeftEx
                                dpP0.Y = 0
                                ' Moves FCenterHem to X = -BustPoint, FrontHemDepth below the CF
                                ' hem. The caller, the later allowance and the kick pleat all see
                                ' the moved point.
                                FCenterHem.X = -udtMeas.BustPoint
                                FCenterHem.Y = CfHem.Y - udtSetting.FrontHemDepth
                                Call AddLineBP(dpP0, FCenterHem)

                            Case Else
                                Select Case (giGarmentType)
                                    Case Types.Welvario, Types.WelvarioProto
                                        Select Case udtStyle.SkirtWrapShape
                                            Case enumSkirtWrapShape.Multiple, enumSkirtWrapShape.Point
                                                'Draw from Cf hem to Cf wrap edge (make it look like the wrap).
                                                Call AddLineBP(CfHem, FCenterHem)
                                            Case Else
                                                'hemline.
                                                Call DrawHemline(CfHem, FCenterHem)
                                        End Select
                                    Case Types.Plus
                                        Select Case udtStyle.SkirtWrapShape
                                            Case enumSkirtWrapShape.Multiple, enumSkirtWrapShape.Point
                                                'Draw from Cf hem to Cf wrap edge (make it look like the wrap).
                                                Call AddLineBP(CfHem, FCenterHem)
                                            Case Else
                                                ' For Plus, Foundation-type flags get the flat CF
                                                ' line and HL gets the hemline only without a train.
                                                ' Other flags draw nothing here.
                                                Select Case (giComponentFlag)
                                                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                                                        Call AddLineBP(CfHem, FCenterHem)
                                                    Case ComponentFlag.HL
                                                        'hemline.
                                                        If udtStyle.TrainStyle <> 1 Then DrawHemline(CfHem, FCenterHem)
                                                End Select
                                        End Select
                                    Case Else
                                        If udtStyle.TrainStyle <> 1 Then DrawHemline(CfHem, FCenterHem)
                                End Select
                        End Select
                    End If
                End If

                'show the waist line location of the dart
                If giGarmentType = Types.PlumpBums Then
                    dpP0.X = FLDartPoint.X
                    dpP0.Y = FSideHip.Y
                    dpP1.X = 0
                    dpP1.Y = FSideHip.Y
                    gsPieceName = "Hip Line"
                    Call DrawSloperMarkings(dpP0, dpP1, dpP1.X - 2)
                End If

                ' Hemline Allowance
                If (udtSetting.SeamAll > 0) Then
                    If (udtStyleText.HemlineTreatment = "None") Then
                        If giGarmentType <> Types.PlumpBums Then
                            ' Plus draws the allowance only on HL. Other types draw it on every
                            ' component unless TrainStyle is 1.
                            Select Case giGarmentType
                                Case Types.Plus
                                    'don't want to draw a hemline allowance for a Cutaway Waist Length
                                    If (giComponentFlag = ComponentFlag.HL) Then
                                        If udtStyle.TrainStyle <> 1 Then
                                            DrawStraightPrincessFrontHemline(CfHem, FSideHem, FCenterHem)
                                        End If
                                    End If
                                Case Else
                                    If udtStyle.TrainStyle <> 1 Then
                                        DrawStraightPrincessFrontHemline(CfHem, FSideHem, FCenterHem)
                                    End If
                            End Select
                        End If
                    End If
                End If

                'hemline
                gdFHemline = LineLength(FSideHem, CfHem) + gdFHemlineExt

                'Kick Pleat Marking
                If udtStyle.FKickPleat Then
                    ' gdFHemline just above is set on every path through this case and replaces
                    ' the arc length. Contour kick pleats are placed at CfHem.Y, while Raw and
                    ' panel shapes pass 0.
                    Call DrawFrontKickPleat(CfHem.Y)
                End If

            Case Shape.Pleat, Shape.Ruffled

                ' Determine locations of marking points based on number of ins from CF neckline.
                Call GetLayer(iLayerNum, colLayerColor, 7)

                ' Determine locations of marking points based on number of ins from CF hem.
                dpP0.X = FCenterHem.X
                ' The 50 only gives the vertical through FCenterHem a second point. P0 is where
                ' that vertical meets the line from FSideHem to CfHem, and the center lines end at
                ' P0 instead of at FCenterHem.
                dpP0.Y = FCenterHem.Y - 50
                ' Find intersection.
                Call FindInt(FCenterHem, dpP0, FSideHem, CfHem, P0)
                ' Draw waist dart.
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(WaistLeftDart, FLDartPoint)
                        Call FilledRectangleMarking(FLDartPoint)
                End Select
                Call AddLineBP(P0, FLDartPoint)
                ' Side front hem to center front hem.
                Call AddLineBP(FSideHem, P0)
                Call GetLayer(iLayerNum, colLayerColor, 1)
                ' Draw waist dart.
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(WaistRightDart, FLDartPoint)
                        Call FilledRectangleMarking(FLDartPoint)
                End Select
                Call AddLineBP(P0, FLDartPoint)
                ' DrawCF
                Call AddLineBP(P0, CfHem)
                ' Hemline.
                gdFHemline = LineLength(FSideHem, CfHem) + gdFHemlineExt

            Case Shape.PleatsGodets

                ' Marking for skirt front.
                dpP0.X = FCenterHem.X
                dpP0.Y = FCenterHem.Y - 50
                dpP1.X = FSideHem.X
                ' The side hem is dropped by FrontHemDepth. P0 is where the vertical through
                ' FCenterHem meets the line from the dropped side point to the CF hem.
                dpP1.Y = FSideHem.Y - udtSetting.FrontHemDepth
                ' Find intersection.
                Call FindInt(FCenterHem, dpP0, dpP1, CfHem, P0)
                ' Draw waist dart.
                Call GetLayer(iLayerNum, colLayerColor, 7)
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(WaistLeftDart, FLDartPoint)
                        Call FilledRectangleMarking(FLDartPoint)
                End Select
                Call AddLineBP(P0, FLDartPoint)
                Call AddLineBP(dpP1, FSideHem)
                Call AddLineBP(dpP1, P0)
                Call GetLayer(iLayerNum, colLayerColor, 1)
                ' Draw waist right dart. Needs to be done before the center hem if box pleat.
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(WaistRightDart, FLDartPoint)
                        Call FilledRectangleMarking(FLDartPoint)
                End Select

                ' Medium closure line center front to hip dart point.If not box pleat
                If (udtStyle.SsBoxPleat) Then
                    ' Box pleat marking.
                    Call DrawSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
                Else
                    Call AddLineBP(FCenterHem, FLDartPoint)
                End If

                Call AddLineBP(FCenterHem, P0)
                Call AddLineBP(P0, CfHem)
                ' Hemline.
                gdFHemline = LineLength(FSideHem, CfHem) + gdFHemlineExt

            ' Raw draws straight hems only and leaves gdFHemline unchanged.
            Case Shape.Raw

                Call GetLayer(iLayerNum, colLayerColor, 7)
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(WaistLeftDart, FLDartPoint)
                        Call FilledRectangleMarking(FLDartPoint)
                End Select

                'For this style draw a box pleat marking if required
                If (udtStyle.SsBoxPleat) Then

                    ' Box pleat marking.
                    Call DrawPrincessSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)

                Else                    ' Medium closure line center front to hip dart point.
                    Call AddLineBP(FCenterHem, FLDartPoint)

                End If
                Call AddLineBP(FSideHem, FCenterHem)
                ' Draw waist right dart.
                Call GetLayer(iLayerNum, colLayerColor, 1)
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(WaistRightDart, FLDartPoint)
                        Call FilledRectangleMarking(FLDartPoint)
                End Select

                ' For this style draw a box pleat marking if required
                If (udtStyle.SsBoxPleat) Then

                    ' Box pleat marking.
                    Call DrawSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)

                Else
                    ' Medium closure line center front to hip dart point.
                    Call AddLineBP(FCenterHem, FLDartPoint)
                End If

                Call AddLineBP(CfHem, FCenterHem)
                'Kick Pleat Marking
                If udtStyle.FKickPleat Then
                    Call DrawFrontKickPleat(0)
                End If

            ' This branch keeps the current component flag and draws the fishtail piece for every
            ' body side.
            Case Shape.FishTail

                ' Draw hemline marking.
                Call GetLayer(iLayerNum, colLayerColor, 1)
                ' This always replaces CfHem and FSideHem with the fishtail hem points, and the
                ' caller receives them because they are ByRef.
                Call GetFrontFishTailHem(CfHem, FSideHem)

                ' Side front hem to first hemline marking.
                dpP0.X = FSideHem.X + 0.25
                ' The arc mid point is 0.25 right of the side hem and 0.1 higher in Y, so the
                ' curve bends near the side seam.
                dpP0.Y = FSideHem.Y + 0.1
                Call AddArcBP(FSideHem, dpP0, CfHem)

                ' Draw the line at the top of the layer.
                Call GetLayer(iLayerNum, colLayerColor, 5)
                Call AddArcBP(FSideHem, dpP0, CfHem)

                ' Divide the curve length by 3 to get the length of each 1/3 section and locate each point.
                dLength = LengthOfArc(FSideHem, dpP0, CfHem)
                Call LocatePtArc(CfHem, dpP0, FSideHem, dLength / 3, P0)
                Call LocatePtArc(FSideHem, dpP0, CfHem, dLength / 3, P1)

                'bring the location of the knee size out a bit to match the plate points
                P2.X = P0.X
                P2.Y = FrontFinLength
                P3.X = P1.X
                P3.Y = FrontFinLength
                P4.X = FSideHem.X
                P4.Y = FrontFinLength
                ' The turn angle comes from InchToRad on P0, P2 and 5, so it depends on the P0-P2
                ' distance rather than being the fixed 15 degrees used by the non-princess
                ' fishtail.
                dAngle = InchToRad(P0, P2, 5)

                ' Rotate points to the fishtail or knee size.
                dLength = LineLength(P0, P2)
                Call LinePt(P0, P2, dLength, -dAngle, P2)
                dLength = LineLength(P0, P3)
                Call LinePt(P0, P3, dLength, -dAngle, P3)
                dLength = LineLength(P0, P4)
                Call LinePt(P0, P4, dLength, -dAngle, P4)
                dLength = LineLength(P1, P3)
                Call LinePt(P1, P3, dLength, -dAngle, P3)
                dLength = LineLength(P1, P4)
                Call LinePt(P1, P4, dLength, -dAngle, P4)
                dLength = LineLength(FSideHem, P4)
                Call LinePt(FSideHem, P4, dLength, -dAngle, P4)

                ' Draw cutting line from side front hem to bottom of fishtail.
                dpP0.X = CfHem.X
                dpP0.Y = FrontFinLength
                Call DrawCF(CfHem, dpP0)
                ' Draw side seam marking and cutting line.
                Call AddLineBP(FSideHem, P4)
                ' Length of side seam marking.
                FSideseamLength = LineLength(FSideHem, P4)
                ' Fish tail curve.
                Call AddArcBP(dpP0, P2, P4)

                ' Seam Allowance.
                If (udtSetting.SeamAll > 0) Then
                    Call AddSeams(110, colLSSFront, True)
                End If

                ' Piece name and grain line information.
                dpP0.X = FSideHem.X + 3
                dpP0.Y = P0.Y - 3
                gsPieceName = "Fishtail Front"
                Call DrawText(dpP0, 110)
                ' Cutting instructions.
                dpP0.X = 0
                dpP0.Y = -8
                Call SeparatePieces(110, dpP0)
                'back to normal so don't affect anyother skirts
                Call GetLayer(iLayerNum, colLayerColor, 1)

        End Select

    End Sub

    ' Notes: SkirtBackPrincess = SkirtBackPrincess (no need to pass selected_length for princess skirts)

    ''' <summary>
    ''' Draws skirt back princess hemline shapes
    ''' </summary>
    Friend Sub SkirtBackPrincessHemShapes(ByRef CbHem As Point2d, ByRef BCenterHem As Point2d, ByRef WaistLeftDart As Point2d, _
        ByRef WaistRightDart As Point2d, ByRef BLDartPoint As Point2d, ByRef BSideHip As Point2d, ByRef BSideHem As Point2d)
        ' Local variables.
        Dim P0 As Point2d
        P0 = New Point2d
        Dim P1 As Point2d
        P1 = New Point2d
        Dim P2 As Point2d
        P2 = New Point2d
        Dim P3 As Point2d
        P3 = New Point2d
        Dim P4 As Point2d
        P4 = New Point2d
        Dim dAngle As Double = 0
        Dim dLength As Double = 0

        ' Store layer info for markings.
        Call GetLayer(iLayerNum, colLayerColor, 8)

        ' Layer 8 is the first pass, with WaistRightDart. Layer 2 is the second, with
        ' WaistLeftDart.
        Select Case (udtStyle.HemShape)

            Case Shape.Contour, Shape.Lines, Shape.Contrasting

                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(BLDartPoint, WaistRightDart)
                        Call FilledRectangleMarking(BLDartPoint)
                End Select

                ' For this style, draw a box pleat marking.
                If (udtStyle.SsBoxPleat) Then
                    ' Box pleat marking.
                    Call DrawPrincessSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
                Else
                    ' Medium closure line center back hem to top back waist.
                    Call AddLineBP(BCenterHem, BLDartPoint)
                End If

                'show the waist line on the body
                If giGarmentType = Types.PlumpBums Then
                    dpP0.X = BLDartPoint.X
                    dpP0.Y = BSideHip.Y
                    gsPieceName = "Hip Line"
                    Call DrawSloperMarkings(dpP0, BSideHip, dpP0.X + 2)
                End If

                'Back side go from the side to center
                If udtSetting.CbExtension <> 0 Then
                    'Draw from BCenterHem ccw (down and right)
                    dpP1.X = BCenterHem.X + 0.25
                    dpP1.Y = BCenterHem.Y
                    Call AddArcBP(BCenterHem, dpP1, BSideHem)
                    ' This back length also adds gdHemLength. Like the front, it is replaced at
                    ' the end of the case by the straight length.
                    gdBHemline = LengthOfArc(BCenterHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt
                Else
                    ' Reverse the seam to side back hem to center back hem. Draw from Bottom of piece up to the side.
                    If (udtStyle.HemlineTreatment > 0) Then
                        Call AddLineBP(BSideHem, BCenterHem)
                    Else
                        Select Case udtStyle.ULength
                            Case Length.FullBust
                                'Draw from Cb to side if Cutaway Waist Length and for the train.
                                If udtStyle.TrainStyle <> 1 Or giComponentFlag <> ComponentFlag.HL Then
                                    Call AddLineBP(BSideHem, BCenterHem)
                                End If
                            Case Else
                                If udtStyle.TrainStyle <> 1 Then DrawHemline(BSideHem, BCenterHem)

                        End Select
                    End If
                End If

                Call GetLayer(iLayerNum, colLayerColor, 2)
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(BLDartPoint, WaistLeftDart)
                        Call FilledRectangleMarking(BLDartPoint)
                End Select

                'side back waist to side back dart point.
                If (udtStyle.SsBoxPleat) Then
                    ' Box pleat marking.
                    Call DrawSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
                Else
                    Call AddLineBP(BCenterHem, BLDartPoint)
                End If

                'show the waist line on the body
                If giGarmentType = Types.PlumpBums Then
                    dpP0.X = BLDartPoint.X
                    dpP0.Y = BSideHip.Y
                    dpP1.X = CbHem.X
                    dpP1.Y = BSideHip.Y
                    gsPieceName = "Hip Line"
                    Call DrawSloperMarkings(dpP0, dpP1, dpP0.X - 2)
                End If

                'Back side go from the center to the hem
                If udtStyle.HemlineTreatment > 0 Then
                    'this line will open up the godets to reveal the fish tail hemline.
                    Call AddLineBP(CbHem, BCenterHem)
                Else
                    Select Case udtStyle.ULength
                        Case Length.FullBust
                            'Draw from Cb to side if Cutaway Waist Length and for the train.
                            If udtStyle.TrainStyle <> 1 Or giComponentFlag <> ComponentFlag.HL Then
                                Call AddLineBP(CbHem, BCenterHem)
                            End If
                        Case Else
                            If udtStyle.TrainStyle <> 1 Then DrawHemline(CbHem, BCenterHem)
                    End Select
                End If

                'Hem Allowance
                If (udtSetting.SeamAll > 0) Then
                    'Is there Hemline EXT
                    If (udtStyleText.HemlineTreatment = "None") Then
                        If giGarmentType <> Types.PlumpBums Then
                            Select Case giGarmentType
                                Case Types.Plus
                                    'don't want to draw a hemline allowance for a Cutaway Waist Length
                                    If (giComponentFlag = ComponentFlag.HL) Then
                                        If udtStyle.TrainStyle <> 1 Then
                                            DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                                        End If
                                    End If
                                Case Else
                                    If udtStyle.TrainStyle <> 1 Then
                                        DrawStraightPrincessBackHemline(CbHem, BSideHem, BCenterHem)
                                    End If
                            End Select
                        End If
                    End If
                End If

                'hemline
                gdBHemline = LineLength(BSideHem, CbHem) + gdBHemlineExt

            Case Shape.Pleat

                Call GetLayer(iLayerNum, colLayerColor, 8)
                ' Seam line.
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(BLDartPoint, WaistRightDart)
                        Call FilledRectangleMarking(BLDartPoint)
                End Select

                'For this style draw a box pleat marking if required
                If (udtStyle.SsBoxPleat) Then
                    'Draw box pleat marking.
                    Call DrawPrincessSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
                Else
                    Call AddLineBP(BCenterHem, BLDartPoint)
                End If

                ' Back side hem to back center hem.
                If udtSetting.CbExtension <> 0 Then
                    ' Draw an arc.
                    dpP1.X = BCenterHem.X + 0.25    'shows a little curve if its a low hem line
                    dpP1.Y = BCenterHem.Y
                    Call AddArcBP(BCenterHem, dpP1, BSideHem)
                    ' Also replaced by the straight length computed at the end of this case.
                    gdBHemline = LengthOfArc(BCenterHem, dpP1, BSideHem) + gdHemLength + gdBHemlineExt
                Else
                    Call AddLineBP(BSideHem, BCenterHem)
                End If

                Call GetLayer(iLayerNum, colLayerColor, 2)
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(BLDartPoint, WaistLeftDart)
                        Call FilledRectangleMarking(BLDartPoint)
                End Select

                ' center back waist to BACK center hem.
                If (udtStyle.SsBoxPleat) Then
                    ' Box pleat marking.
                    Call DrawSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
                Else
                    Call AddLineBP(BCenterHem, BLDartPoint)
                End If

                Call AddLineBP(CbHem, BCenterHem)   'This line will open up the godets to reveal the fish tail hemline.

                'hemline
                gdBHemline = LineLength(BSideHem, CbHem) + gdBHemlineExt

            Case Shape.Raw, Shape.Ruffled

                Call GetLayer(iLayerNum, colLayerColor, 8)

                ' Determine locations of marking points based on number of ins from CB hem.
                dpP0.X = BCenterHem.X
                dpP0.Y = BCenterHem.Y - 50
                ' Find intersection.
                Call FindInt(BCenterHem, dpP0, BSideHem, CbHem, P0)
                ' Draw waist dart.
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(BLDartPoint, WaistRightDart)
                        Call FilledRectangleMarking(BLDartPoint)
                End Select
                Call AddLineBP(P0, BLDartPoint)
                ' Side back hem to center back hem.
                Call AddLineBP(BSideHem, P0)
                Call GetLayer(iLayerNum, colLayerColor, 2)
                ' Draw waist dart.
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(BLDartPoint, WaistLeftDart)
                        Call FilledRectangleMarking(BLDartPoint)
                End Select
                Call AddLineBP(P0, BLDartPoint)
                Call AddLineBP(P0, CbHem)
                ' Hemline.
                gdBHemline = LineLength(BSideHem, CbHem) + gdBHemlineExt

            Case Shape.PleatsGodets

                Call GetLayer(iLayerNum, colLayerColor, 8)

                ' Marking for skirt back.
                dpP0.X = BCenterHem.X
                dpP0.Y = BCenterHem.Y - 50
                dpP1.X = BSideHem.X
                ' The back drop uses FrontHemDepth too.
                dpP1.Y = BSideHem.Y - udtSetting.FrontHemDepth
                ' Find intersection.
                Call FindInt(BCenterHem, dpP0, dpP1, CbHem, P0)
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(BLDartPoint, WaistRightDart)
                        Call FilledRectangleMarking(BLDartPoint)
                End Select
                Call AddLineBP(P0, BLDartPoint)
                Call AddLineBP(dpP1, BSideHem)
                Call AddLineBP(dpP1, P0)
                Call GetLayer(iLayerNum, colLayerColor, 2)
                Select Case (giComponentFlag)
                    Case ComponentFlag.Foundation, ComponentFlag.FSeat, ComponentFlag.FSeatCutOnFold
                        'don't want to draw a waist dart line for the Cutaway Waist Length
                        Call AddLineBP(BLDartPoint, WaistLeftDart)
                        Call FilledRectangleMarking(BLDartPoint)
                End Select
                Call AddLineBP(P0, BLDartPoint)
                ' gdBHemline below is measured from the dropped side point dpP1, not from
                ' BSideHem.
                Call AddLineBP(P0, CbHem)
                ' Hemline.
                gdBHemline = LineLength(dpP1, CbHem) + gdBHemlineExt

            Case Shape.FishTail

                ' Draw hemline marking.
                Call GetLayer(iLayerNum, colLayerColor, 2)
                ' This always replaces CbHem and BSideHem with the fishtail hem points for the
                ' caller.
                Call GetBackFishTailHem(CbHem, BSideHem)

                ' Side back hem to first hemline marking.
                dpP0.X = BSideHem.X - 0.25
                dpP0.Y = BSideHem.Y - 0.25
                Call AddArcBP(BSideHem, dpP0, CbHem)

                ' Draw the line at the top of the layer.
                Call GetLayer(iLayerNum, colLayerColor, 6)
                Call AddArcBP(BSideHem, dpP0, CbHem)

                ' Divide the curve length by 3 to get the length of each 1/3 section and locate each point.
                dLength = LengthOfArc(BSideHem, dpP0, CbHem)
                Call LocatePtArc(CbHem, dpP0, BSideHem, dLength / 3, P0)
                Call LocatePtArc(BSideHem, dpP0, CbHem, dLength / 3, P1)

                P2.X = P0.X
                P2.Y = BackFinLength
                P3.X = P1.X
                P3.Y = BackFinLength
                P4.X = BSideHem.X
                P4.Y = BackFinLength
                ' The angle depends on the P0-P2 distance. It is applied with a positive sign
                ' here, the mirror of the front.
                dAngle = InchToRad(P0, P2, 5)

                ' Rotate points to the fishtail or knee size.
                dLength = LineLength(P0, P2)
                Call LinePt(P0, P2, dLength, dAngle, P2)
                dLength = LineLength(P0, P3)
                Call LinePt(P0, P3, dLength, dAngle, P3)
                dLength = LineLength(P0, P4)
                Call LinePt(P0, P4, dLength, dAngle, P4)
                dLength = LineLength(P1, P3)
                Call LinePt(P1, P3, dLength, dAngle, P3)
                dLength = LineLength(P1, P4)
                Call LinePt(P1, P4, dLength, dAngle, P4)
                dLength = LineLength(BSideHem, P4)
                Call LinePt(BSideHem, P4, dLength, dAngle, P4)

                ' Draw CB hemline to the fish tail piece.
                dpP0.X = CbHem.X
                dpP0.Y = BackFinLength
                Call AddLineBP(CbHem, dpP0)

                ' Match the side seam length of the front fishtail.
                Call Locate(BSideHem, P4, FSideseamLength, P4)
                ' P4 was just moved so that this seam is FSideseamLength long, the length stored
                ' by whichever front fishtail branch ran last. The front routine therefore has to
                ' run before this one.
                Call AddLineBP(BSideHem, P4)

                ' Fish tail curve.
                Call AddArcBP(dpP0, P2, P4)

                ' Seam Allowance.
                If (udtSetting.SeamAll > 0) Then
                    Call AddSeams(114, colLSSBack, True)
                End If

                ' Piece name and grain line information.
                dpP0.X = -(gdBodyWidth - 3)
                dpP0.Y = P0.Y - 3
                gsPieceName = "Fishtail Back"
                Call DrawText(dpP0, 114)
                ' Cutting instructions.
                dpP0.X = -25
                dpP0.Y = 0
                Call SeparatePieces(114, dpP0)
                'back to normal so don't affect anyother skirts
                Call GetLayer(iLayerNum, colLayerColor, 2)

        End Select

    End Sub

    ''' <summary>
    ''' Draw fish tail hem.
    ''' </summary>
    Friend Sub GetFrontFishTailHem(ByRef CfHem As Point2d, ByRef FSideHem As Point2d)
        ' Sets both hem points from the hip and the knee settings. For Plus lengths other than
        ' FullLength, Trench, BelowKnee and FullBust, nothing is assigned and the points keep
        ' their incoming values.
        Dim hip As Double
        Dim seat As Double
        Call GetHip(hip, seat)
        Select Case (giGarmentType)
            Case Types.Welvario, Types.WelvarioProto

                CfHem.X = 0
                CfHem.Y = udtSetting.FinLength - udtSetting.KneeDepth / 2
                FSideHem.X = -(hip - 2)
                FSideHem.Y = udtSetting.FinLength - (udtSetting.KneeDepth + 2)

            Case Types.Plus

                Select Case (udtStyle.ULength)
                    Case Length.FullLength, Length.Trench

                        CfHem.X = 0
                        CfHem.Y = udtSetting.FinLength - udtSetting.KneeDepth / 2
                        FSideHem.X = -(hip - 2)
                        FSideHem.Y = udtSetting.FinLength - (udtSetting.KneeDepth + 2)

                    Case Length.BelowKnee, Length.FullBust

                        CfHem.X = 0
                        CfHem.Y = -(udtSetting.KneeDepth - udtSetting.KneeDepth / 2)
                        FSideHem.X = -(hip - 2)
                        FSideHem.Y = -(udtSetting.KneeDepth - 2)

                End Select

            Case Else

                ' With KneeDepth 6 and hip 10, CfHem becomes (0, -3) and FSideHem becomes (-8,
                ' -4). The side point sits 2 in from the hip and 1 lower than CF.
                CfHem.X = 0
                CfHem.Y = -(udtSetting.KneeDepth - udtSetting.KneeDepth / 2)
                FSideHem.X = -(hip - 2)
                FSideHem.Y = -(udtSetting.KneeDepth - 2)

        End Select

    End Sub

    ''' <summary>
    ''' Callers pass a dart point and a center or panel hem here, despite the parameter names. Body
    ''' side 0 builds the pleat toward negative X and side 1 toward positive X. Any other side draws
    ''' nothing.
    ''' </summary>
    Friend Sub DrawSkirtFrontSideBoxPleat(ByVal FSideHip As Point2d, ByVal FSideHem As Point2d)

        Select Case giFBodySide

            Case 0

                ' Box pleat marking.
                Call DrawMarkings(FSideHip, FSideHem)
                Call FilledRectangleMarking(FSideHip)

                ' Marking and cutting lines.
                dpP0.X = FSideHip.X - udtSetting.PleatWidth
                dpP0.Y = FSideHip.Y
                dpP1.X = FSideHem.X - udtSetting.PleatWidth
                dpP1.Y = FSideHem.Y
                Call AddLineBP(dpP0, dpP1)
                dpP0.X = FSideHip.X - udtSetting.PleatWidth
                dpP0.Y = FSideHip.Y
                Call AddLineBP(dpP0, FSideHip)

                dpP0.X = FSideHem.X - udtSetting.PleatWidth
                dpP0.Y = FSideHem.Y

                ' The hemline with its marking, and the allowance below, are drawn only for the
                ' None and Godets treatments. Other treatments get a plain line.
                If (udtStyleText.HemlineTreatment = "None" Or udtStyleText.HemlineTreatment = "Godets") Then

                    Call DrawHemline(dpP0, FSideHem)
                Else
                    Call AddLineBP(dpP0, FSideHem)
                End If

                If (udtStyleText.HemlineTreatment = "None" Or udtStyleText.HemlineTreatment = "Godets") Then
                    If (udtSetting.SeamAll > 0) Then
                        ' Hemline allowance.
                        dpP0.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                        ' The allowance is a drop of HemWidth at the pleat edge plus SeamAll, then
                        ' a line back across. With FSideHem (-10, -24), PleatWidth 2, SeamAll 0.5
                        ' and HemWidth 1.5, side 0 gives a drop at X -12.5 from Y -24 to -25.5,
                        ' then a line at -25.5 from X -10 to -12.5.
                        dpP0.Y = FSideHem.Y
                        dpP1.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                        dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                        Call DrawHemlineSeam(dpP0, dpP1)
                        ' Trim allowance.
                        dpP0.X = FSideHem.X
                        dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                        dpP1.X = FSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                        dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                        Call DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If

            Case 1

                ' Box pleat marking.

                Call DrawMarkings(FSideHip, FSideHem)
                Call FilledRectangleMarking(FSideHip)

                ' Marking and cutting lines.
                dpP0.X = FSideHip.X + udtSetting.PleatWidth
                dpP0.Y = FSideHip.Y
                dpP1.X = FSideHem.X + udtSetting.PleatWidth
                dpP1.Y = FSideHem.Y
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = FSideHip.X + udtSetting.PleatWidth
                dpP0.Y = FSideHip.Y
                Call AddLineBP(dpP0, FSideHip)

                dpP0.X = FSideHem.X + udtSetting.PleatWidth
                dpP0.Y = FSideHem.Y

                If (udtStyleText.HemlineTreatment = "None" Or udtStyleText.HemlineTreatment = "Godets") Then

                    Call DrawHemline(dpP0, FSideHem)
                Else
                    Call AddLineBP(dpP0, FSideHem)
                End If

                If (udtStyleText.HemlineTreatment = "None" Or udtStyleText.HemlineTreatment = "Godets") Then
                    If (udtSetting.SeamAll > 0) Then
                        ' Hemline allowance.
                        dpP0.X = FSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                        dpP0.Y = FSideHem.Y
                        dpP1.X = FSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                        dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                        Call DrawHemlineSeam(dpP0, dpP1)
                        ' Trim allowance.
                        dpP0.X = FSideHem.X
                        dpP0.Y = FSideHem.Y - udtSetting.HemWidth
                        dpP1.X = FSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                        dpP1.Y = FSideHem.Y - udtSetting.HemWidth
                        Call DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If

        End Select

    End Sub

    Friend Sub DrawSkirtBackSideBoxPleat(ByVal BSideHip As Point2d, ByVal BSideHem As Point2d)

        ' Body side 0 builds the pleat toward positive X and side 1 toward negative X, the mirror
        ' of the front. Any other side draws nothing.
        Select Case giBBodySide

            Case 0

                ' Box pleat marking and cutting lines.
                Call DrawMarkings(BSideHip, BSideHem)
                Call FilledRectangleMarking(BSideHip)

                dpP0.X = BSideHip.X + udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                dpP1.X = BSideHem.X + udtSetting.PleatWidth
                dpP1.Y = BSideHem.Y
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = BSideHip.X + udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                Call AddLineBP(dpP0, BSideHip)


                dpP0.X = BSideHem.X + udtSetting.PleatWidth
                dpP0.Y = BSideHem.Y

                If (udtStyleText.HemlineTreatment = "None" Or udtStyleText.HemlineTreatment = "Godets") Then

                    Call DrawHemline(dpP0, BSideHem)
                Else

                    Call AddLineBP(dpP0, BSideHem)
                End If

                If (udtStyleText.HemlineTreatment = "None" Or udtStyleText.HemlineTreatment = "Godets") Then
                    If (udtSetting.SeamAll > 0) Then
                        ' Hemline allowance.
                        dpP0.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                        dpP0.Y = BSideHem.Y
                        dpP1.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                        dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                        Call DrawHemlineSeam(dpP0, dpP1)
                        ' Hemline allowance.
                        dpP0.X = BSideHem.X
                        dpP0.Y = BSideHem.Y - udtSetting.HemWidth
                        dpP1.X = BSideHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
                        dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                        Call DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If

            Case 1

                ' Box pleat marking and cutting lines.
                Call DrawMarkings(BSideHip, BSideHem)

                Call FilledRectangleMarking(BSideHip)

                dpP0.X = BSideHip.X - udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                dpP1.X = BSideHem.X - udtSetting.PleatWidth
                dpP1.Y = BSideHem.Y
                Call AddLineBP(dpP0, dpP1)

                dpP0.X = BSideHip.X - udtSetting.PleatWidth
                dpP0.Y = BSideHip.Y
                Call AddLineBP(dpP0, BSideHip)

                dpP0.X = BSideHem.X - udtSetting.PleatWidth
                dpP0.Y = BSideHem.Y

                If (udtStyleText.HemlineTreatment = "None" Or udtStyleText.HemlineTreatment = "Godets") Then

                    Call DrawHemline(dpP0, BSideHem)
                Else

                    Call AddLineBP(dpP0, BSideHem)
                End If

                If (udtStyleText.HemlineTreatment = "None" Or udtStyleText.HemlineTreatment = "Godets") Then
                    If (udtSetting.SeamAll > 0) Then
                        ' Hemline allowance.
                        dpP0.X = BSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                        dpP0.Y = BSideHem.Y
                        dpP1.X = BSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                        dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                        Call DrawHemlineSeam(dpP0, dpP1)
                        ' Hemline allowance.
                        dpP0.X = BSideHem.X
                        dpP0.Y = BSideHem.Y - udtSetting.HemWidth
                        dpP1.X = BSideHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
                        dpP1.Y = BSideHem.Y - udtSetting.HemWidth
                        Call DrawHemlineSeam(dpP0, dpP1)
                    End If
                End If

        End Select

    End Sub

    ''' <summary>
    ''' Always offsets by +PleatWidth and always draws the hemline, whatever the body side or hem
    ''' treatment.
    ''' </summary>
    Friend Sub DrawPrincessSkirtFrontSideBoxPleat(ByVal FLDartPoint As Point2d, ByVal FCenterHem As Point2d)

        Call DrawMarkings(FLDartPoint, FCenterHem)

        dpP0.X = FLDartPoint.X + udtSetting.PleatWidth
        dpP0.Y = FLDartPoint.Y
        dpP1.X = FCenterHem.X + udtSetting.PleatWidth
        dpP1.Y = FCenterHem.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = FLDartPoint.X + udtSetting.PleatWidth
        dpP0.Y = FLDartPoint.Y
        Call AddLineBP(dpP0, FLDartPoint)

        ' Pleat hemline.
        dpP0.X = FCenterHem.X + udtSetting.PleatWidth
        dpP0.Y = FCenterHem.Y
        Call DrawHemline(dpP0, FCenterHem)
        If (udtSetting.SeamAll > 0) Then
            ' Hemline allowance.
            dpP0.X = FCenterHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP0.Y = FCenterHem.Y
            dpP1.X = FCenterHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)
            'Trim Allowance
            dpP0.X = FCenterHem.X
            dpP0.Y = FCenterHem.Y - udtSetting.HemWidth
            dpP1.X = FCenterHem.X + udtSetting.PleatWidth + udtSetting.SeamAll
            dpP1.Y = FCenterHem.Y - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)
        End If

    End Sub

    ''' <summary>
    ''' Always offsets by -PleatWidth and always draws the hemline, whatever the body side or hem
    ''' treatment.
    ''' </summary>
    Friend Sub DrawPrincessSkirtBackSideBoxPleat(ByVal BLDartPoint As Point2d, ByVal BCenterHem As Point2d)

        Call DrawMarkings(BLDartPoint, BCenterHem)

        dpP0.X = BLDartPoint.X - udtSetting.PleatWidth
        dpP0.Y = BLDartPoint.Y
        dpP1.X = BCenterHem.X - udtSetting.PleatWidth
        dpP1.Y = BCenterHem.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = BLDartPoint.X - udtSetting.PleatWidth
        dpP0.Y = BLDartPoint.Y
        Call AddLineBP(dpP0, BLDartPoint)

        ' Pleat hemline.
        dpP0.X = BCenterHem.X - udtSetting.PleatWidth
        dpP0.Y = BCenterHem.Y
        Call DrawHemline(dpP0, BCenterHem)
        If (udtSetting.SeamAll > 0) Then
            ' Hemline allowance.
            dpP0.X = BCenterHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP0.Y = BCenterHem.Y
            dpP1.X = BCenterHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.Y = BCenterHem.Y - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)
            ' Trim allowance.
            dpP0.X = BCenterHem.X
            dpP0.Y = BCenterHem.Y - udtSetting.HemWidth
            dpP1.X = BCenterHem.X - udtSetting.PleatWidth - udtSetting.SeamAll
            dpP1.Y = BCenterHem.Y - udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)
        End If

    End Sub

    ''' <summary>
    ''' FHip is ByRef. For tight and fit waists it is overwritten with |FSideWaist.X|, and the
    ''' caller sees the new value.
    ''' </summary>
    Friend Sub SheathShirtTailHemShapeFront(ByRef FSideWaist As Point2d, FHip As Double)

        ' Local variables.
        Dim dShift As Double = 0

        ' Stored in the module, so later fishtail code reads this value.
        FrontFinLength = -udtSetting.FinLength

        ' Each style will have a different point for the hemline (not just the side seam).

        ' The fish tail hemline will come 1/2 inch in from the sideseam on all styles except when the waist if fitted.
        If udtStyle.WaistFit <> Waist.TightAndFit Then
            dShift = 0.5
        End If
        ' If the waist is fitted, the sideseam hip is taken from the front side waist point.
        If udtStyle.WaistFit = Waist.TightAndFit Then
            FHip = Math.Abs(FSideWaist.X)
        End If

        ' Shape the bottom of the fish tail.
        dpP0.X = 0
        ' With FinLength 24, CfExtension 0, FHip 9 and dShift 0.5, the bottom runs flat from (0,
        ' -24) to (-3, -24). It then curves to (-6.03, -22.5), and then through (-6.75, -22) to
        ' (-9.5, -21), where the side seam from FSideWaist ends.
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = -(FHip / 3)
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = -(FHip / 3)
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = -(FHip / 3 + 0.25)
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        dpP2.X = -(FHip * 0.67)
        dpP2.Y = FrontFinLength + 1.5
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -(FHip * 0.67)
        dpP0.Y = FrontFinLength + 1.5
        dpP1.X = -(FHip * 0.75)
        dpP1.Y = FrontFinLength + 2
        dpP2.X = -(FHip + dShift)
        dpP2.Y = FrontFinLength + 3
        Call AddArcBP(dpP0, dpP1, dpP2)
        ' Draw sideseam line of fish tail.
        dpP1.X = -(FHip + dShift)
        dpP1.Y = FrontFinLength + 3
        Call AddLineBP(FSideWaist, dpP1)

    End Sub

    Friend Sub SheathShirtTailHemShapeBack(ByRef BSideWaist As Point2d, ByRef BHip As Double)

        Dim dShift As Double = 0
        ' The flat bottom sits at BackFinLength less CbExtension again. With FinLength 24 and
        ' CbExtension 1, BackFinLength is -25 and the bottom is at Y -26.
        BackFinLength = -(udtSetting.FinLength + udtSetting.CbExtension)
        ' The fish tail hemline will come 1/2 inch in from the sideseam unless the waist is fitted.
        If (udtStyle.WaistFit <> Waist.TightAndFit) Then
            dShift = 0.5
        End If

        ' Draw the bottom of the fishtail.
        dpP0.X = -gdBodyWidth
        ' Back X values are measured from -gdBodyWidth toward the side. With gdBodyWidth 20 and
        ' BHip 9, the flat part runs from X -20 to -17.
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth - BHip / 3)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - BHip / 3)
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth - BHip / 3 - 0.25)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        dpP2.X = -(gdBodyWidth - BHip * 0.67)
        dpP2.Y = BackFinLength + 1.5
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -(gdBodyWidth - BHip * 0.67)
        dpP0.Y = BackFinLength + 1.5
        dpP1.X = -(gdBodyWidth - BHip * 0.75)
        dpP1.Y = BackFinLength + 2
        dpP2.X = -(gdBodyWidth - (BHip + dShift))
        dpP2.Y = BackFinLength + 3
        Call AddArcBP(dpP0, dpP1, dpP2)
        ' Draw the sideseam of the fishtail.
        dpP1.X = -(gdBodyWidth - (BHip + dShift))
        dpP1.Y = BackFinLength + 3
        Call AddLineBP(BSideWaist, dpP1)

    End Sub

    ''' <summary>
    ''' FrontFinLength here includes CfExtension, which SheathShirtTailHemShapeFront leaves out.
    ''' FHip is ByVal, so the tight-fit override stays local.
    ''' </summary>
    Friend Sub SheathPrincessShirtTailHemShapeFront(ByVal DartPoint As Point2d, ByVal WaistRightDart As Point2d, _
        ByVal WaistLeftDart As Point2d, ByVal FSideWaist As Point2d, ByVal FHip As Double)

        ' Local variables.
        Dim dShift As Double = 0
        'menswear sets the finlength of the shirt as part of the setting

        FrontFinLength = -(udtSetting.FinLength + udtSetting.CfExtension)
        ' The fish tail hemline will come 1/2 inch in from the seam on all waist styles except tight and fit.
        ' If the waist is fitted, the sideseam hip is taken from the front side waist point.
        If (udtStyle.WaistFit = Waist.TightAndFit) Then
            FHip = Math.Abs(FSideWaist.X)
        Else
            dShift = 0.5
        End If

        ' HemAllowance is the seam allowance, so the allowance drop below the hem equals SeamAll.
        HemAllowance = udtSetting.SeamAll
        LDartPoint.X = DartPoint.X
        LDartPoint.Y = -udtSetting.LFDartLength
        ' Draw the part of the waistline before the dart.
        Call GetLayer(iLayerNum, colLayerColor, 1)
        ' When the hem is at or above the dart point, the dart leg is cut where it meets the hem
        ' line. Otherwise the full leg, its marking and a line from hem level up to the dart point
        ' are drawn. With FinLength 6, CfExtension 0 and LFDartLength 8, -6 >= -8 holds, so the
        ' leg stops at Y -6.
        If FrontFinLength >= -udtSetting.LFDartLength Then
            'Find intersection.
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = -FHip
            P1.Y = FrontFinLength
            ' P0, P1 and Int1 are module fields here, and they are overwritten again later in this
            ' routine.
            Call FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
            ' Draw waist dart.
            Call AddLineBP(WaistRightDart, Int1)
        Else
            Call AddLineBP(WaistRightDart, LDartPoint)
            Call FilledRectangleMarking(LDartPoint)
            'blocks off the shoulder line
            dpP0.X = LDartPoint.X
            dpP0.Y = FrontFinLength
            Call AddLineBP(dpP0, LDartPoint)
        End If

        ' Draw the fish tail bottom.
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = LDartPoint.X
        dpP1.Y = FrontFinLength
        ' The hem runs only from CF to the dart X. The part toward the side seam is the curve
        ' drawn at the end.
        Call DrawHemline(dpP0, dpP1)

        ' Disregard the hemline allowance if it was set to 0 by the user.
        If (udtSetting.SeamAll > 0) Then
            ' Draw the hem allowance.
            dpP0.X = LDartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength
            dpP1.X = LDartPoint.X - udtSetting.SeamAll
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = LDartPoint.X - udtSetting.SeamAll
            dpP0.Y = FrontFinLength - HemAllowance
            dpP1.X = 0
            dpP1.Y = FrontFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
        End If

        ' If the dart is at a lower level than the fish hemline, end the sideseam with the dart point.
        Call GetLayer(iLayerNum, colLayerColor, 7)
        '***** The dart box pleat marking.
        If FrontFinLength >= -udtSetting.LFDartLength Then
            'Find intersection.
            P0.X = 0
            P0.Y = FrontFinLength
            P1.X = -FHip
            P1.Y = FrontFinLength
            Call FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
            ' Draw waist dart.
            Call AddLineBP(WaistLeftDart, Int1)
        Else
            Call AddLineBP(WaistLeftDart, LDartPoint)
            Call FilledRectangleMarking(LDartPoint)

            'blocks off the shoulder line
            dpP0.X = LDartPoint.X
            dpP0.Y = FrontFinLength
            Call AddLineBP(dpP0, LDartPoint)

        End If
        ' Draw the curve segment of the hemline (side seam to center front.
        ' Use the locations of the center front & waist line, the FSideWaist and the sideseam hip to determine
        ' The Point2d for the shape of the hemline.

        ' Locate P0 (1/3 of the way down and toward the legth of the sideseam from the CFWaist).

        dpP0.X = FSideWaist.X
        dpP0.Y = 0
        dpP1.X = -(FHip + dShift)
        dpP1.Y = FrontFinLength
        'Make Leg easier to read without specific names
        LegLength = LineLength(dpP0, dpP1)
        ' P0 is a third of the side seam up from the hem end, for example 6 up on a seam 18 long.
        ' Only the part above P0 is drawn as a straight line.
        Call Locate(dpP1, dpP0, LegLength / 3, P0)

        ' Draw a line from the CF waist to point 0.
        Call AddLineBP(dpP0, P0)

        ' Make a Point2d (P5) half way toward the hip from P0 to create the top side of the fish tail.Used for points 3
        'and 4
        LegLength = LineLength(dpP1, P0)
        ' LegLength is now the hem-end-to-P0 distance, a third of the seam, so P5 is a sixth of
        ' the seam up from the hem end: 3 in the example above.
        Call Locate(dpP1, dpP0, LegLength / 2, P5)

        ' Locate points 1 and 2 (P0.5" in from the sideseam on the band.
        Call Locate(P0, dpP0, 0.5, P1)
        Call LinePt(P0, P1, 0.5, -gdRAngle, P2)

        ' Locate P3 (same level and lenth as P5). and P4 1/3 of the way to the side from the CFHem (same level as P3)

        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = -(FHip + dShift)
        dpP1.Y = FrontFinLength
        LegLength = LineLength(dpP0, dpP1)
        ' P3 and P4 split the hem line from CF to the side into thirds. P3.X is then moved to the
        ' dart X.
        Call Locate(dpP0, dpP1, LegLength / 3, P3)
        Call Locate(dpP0, dpP1, LegLength / 3 * 2, P4)

        P3.X = LDartPoint.X
        dpP2.X = P4.X
        dpP2.Y = P5.Y
        dpP1.X = P3.X - 0.25
        dpP1.Y = FrontFinLength

        ' The two arcs meet at dpP2, which takes P4's X and P5's Y. The first runs from dpP2 to
        ' the hem at the dart, the second from P0 on the side seam to dpP2.
        Call AddArcBP(dpP2, dpP1, P3)

        ' and from 4 to 5
        dpP1.X = P0.X + 0.25
        dpP1.Y = P0.Y

        Call AddArcBP(P0, dpP1, dpP2)

    End Sub

    Friend Sub SheathPrincessShirtTailHemShapeBack(ByVal BUDartPoint As Point2d, ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d, _
            ByVal BSideWaist As Point2d, ByVal BHip As Double)

        ' Local variables.
        Dim dShift As Double = 0

        ' BackFinLength here leaves out CbExtension.
        BackFinLength = -udtSetting.FinLength
        ' The fishtail hemline will come 1/2 inch in from the seam on all waist styles, except tight and fit.
        If (udtStyle.WaistFit <> Waist.TightAndFit) Then
            dShift = 0.5
        End If
        HemAllowance = udtSetting.SeamAll
        LDartPoint.X = BUDartPoint.X
        LDartPoint.Y = -udtSetting.LBDartLength
        ' Draw the part of the waistline before the dart.
        Call GetLayer(iLayerNum, colLayerColor, 2)
        ' The comparison is strict. When the hem is exactly at the back dart point, the full dart
        ' leg and marking are drawn.
        If BackFinLength > -udtSetting.LBDartLength Then
            'Find intersection.
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            Call FindInt(WaistLeftDart, LDartPoint, P0, P1, Int1)
            ' Draw waist dart.
            Call AddLineBP(WaistLeftDart, Int1)
        Else
            Call AddLineBP(WaistLeftDart, LDartPoint)
            Call FilledRectangleMarking(LDartPoint)
            dpP0.X = LDartPoint.X
            dpP0.Y = BackFinLength
            Call AddLineBP(dpP0, LDartPoint)
        End If

        ' Draw the fish hemline.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = LDartPoint.X
        dpP1.Y = BackFinLength
        Call DrawHemline(dpP0, dpP1)

        ' Disregard the hemline allowance if it was set to 0 by the user.
        If (udtSetting.SeamAll > 0) Then
            ' Draw the hem allowance.
            dpP0.X = LDartPoint.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength
            dpP1.X = LDartPoint.X + udtSetting.SeamAll
            dpP1.Y = BackFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
            dpP0.X = LDartPoint.X + udtSetting.SeamAll
            dpP0.Y = BackFinLength - HemAllowance
            dpP1.X = -gdBodyWidth
            dpP1.Y = BackFinLength - HemAllowance
            Call DrawHemlineSeam(dpP0, dpP1)
        End If

        ' Draw the part of the waistline before the dart (right side).
        Call GetLayer(iLayerNum, colLayerColor, 8)
        If BackFinLength > -udtSetting.LBDartLength Then
            'Find intersection.
            P0.X = -gdBodyWidth
            P0.Y = BackFinLength
            P1.X = -BHip
            P1.Y = BackFinLength
            Call FindInt(WaistRightDart, LDartPoint, P0, P1, Int1)
            ' Draw waist dart.
            Call AddLineBP(WaistRightDart, Int1)
        Else
            Call AddLineBP(WaistRightDart, LDartPoint)
            Call FilledRectangleMarking(LDartPoint)

            dpP0.X = LDartPoint.X
            dpP0.Y = BackFinLength
            Call AddLineBP(dpP0, LDartPoint)
        End If

        ' Draw the curve segment of the hemline (side seam to center front.
        ' Use the locations of the center back & Waistline, the FSideWaist and the sideseam hip to determine
        ' The Point2d for the shape of the bottom part of the hemline.

        ' Locate P0 (1/3 of the way down and toward the legth of the sideseam from the CFWaist).

        BSideWaist.X = BSideWaist.X
        ' X is measured from -gdBodyWidth toward the side.
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        LegLength = LineLength(BSideWaist, dpP1)
        Call Locate(dpP1, BSideWaist, LegLength / 3, P0)

        ' Draw a line from the CF waist to point 0.
        Call AddLineBP(BSideWaist, P0)

        ' Make a Point2d (P5) half way toward the hip from P0 to create the top side of the fish tail.Used for points 3
        'and 4
        LegLength = LineLength(dpP1, P0)
        Call Locate(dpP1, BSideWaist, LegLength / 2, P5)

        ' Locate points 1 and 2 (P0.5" in from the sideseam on the band.
        Call Locate(P0, BSideWaist, 0.5, P1)
        Call LinePt(P0, P1, 0.5, gdRAngle, P2)

        ' Locate P3 (same level and lenth as P5). and P4 1/3 of the way to the side from the CFHem (same level as P3)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = BackFinLength
        LegLength = LineLength(dpP0, dpP1)
        Call Locate(dpP0, dpP1, LegLength / 3, P3)
        Call Locate(dpP0, dpP1, LegLength / 3 * 2, P4)

        dpP2.X = P4.X
        dpP2.Y = P5.Y
        dpP1.X = LDartPoint.X + 0.25
        dpP1.Y = BackFinLength
        dpP0.X = LDartPoint.X
        dpP0.Y = BackFinLength

        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP1.X = P0.X - 0.25
        dpP1.Y = P0.Y

        Call AddArcBP(P0, dpP1, dpP2)

    End Sub

    ''' <summary>
    ''' This is the mirror of the left front, on positive X. FHip is used as passed, with no
    ''' tight-fit override. With FHip 9 and dShift 0.5, the side seam ends at (9.5, FrontFinLength +
    ''' 3).
    ''' </summary>
    Friend Sub SheathShirtTailRightHemShapeFront(ByVal FSideWaist As Point2d, ByVal FHip As Double)
        ' Local variables.
        Dim dShift As Double = 0

        FrontFinLength = -udtSetting.FinLength
        ' Each style will have a different point for the hemline (not just the side seam).
        ' The fish tail hemline will come 1/2 inch in from the seam (sideseam). On all styles except
        ' when the waist if fitted
        If (udtStyle.WaistFit <> Waist.TightAndFit) Then
            dShift = 0.5
        End If

        ' Shape the bottom of the fish tail.
        dpP0.X = 0
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = FHip / 3
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = FHip / 3
        dpP0.Y = FrontFinLength - udtSetting.CfExtension
        dpP1.X = FHip / 3 + 0.25
        dpP1.Y = FrontFinLength - udtSetting.CfExtension
        dpP2.X = FHip * 0.67
        dpP2.Y = FrontFinLength + 1.5
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = FHip * 0.67
        dpP0.Y = FrontFinLength + 1.5
        dpP1.X = FHip * 0.75
        dpP1.Y = FrontFinLength + 2
        dpP2.X = FHip + dShift
        dpP2.Y = FrontFinLength + 3
        Call AddArcBP(dpP0, dpP1, dpP2)

        ' Draw sideseam line of fish tail.
        dpP1.X = FHip + dShift
        dpP1.Y = FrontFinLength + 3
        Call AddLineBP(FSideWaist, dpP1)

    End Sub

    ''' <summary>
    ''' Points here move further negative from -gdBodyWidth, the mirror of
    ''' SheathShirtTailHemShapeBack.
    ''' </summary>
    Friend Sub SheathShirtTailRightHemShapeBack(ByVal BSideWaist As Point2d, ByVal BHip As Double)

        Dim dShift As Double = 0

        BackFinLength = -(udtSetting.FinLength + udtSetting.CbExtension)
        ' The fish tail hemline will come 1/2 inch in from the sideseam unless the waist is fitted.
        If (udtStyle.WaistFit <> Waist.TightAndFit) Then
            dShift = 0.5
        End If

        ' Draw the bottom of the fishtail.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth + BHip / 3)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth + BHip / 3)
        dpP0.Y = BackFinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth + BHip / 3 + 0.25)
        dpP1.Y = BackFinLength - udtSetting.CbExtension
        dpP2.X = -(gdBodyWidth + BHip * 0.67)
        dpP2.Y = BackFinLength + 1.5
        Call AddArcBP(dpP0, dpP1, dpP2)
        dpP0.X = -(gdBodyWidth + BHip * 0.67)
        dpP0.Y = BackFinLength + 1.5
        dpP1.X = -(gdBodyWidth + BHip * 0.75)
        dpP1.Y = BackFinLength + 2
        dpP2.X = -(gdBodyWidth + (BHip + dShift))
        dpP2.Y = BackFinLength + 3
        Call AddArcBP(dpP0, dpP1, dpP2)

        ' Draw the sideseam of the fishtail.
        dpP1.X = -(gdBodyWidth + (BHip + dShift))
        dpP1.Y = BackFinLength + 3
        Call AddLineBP(BSideWaist, dpP1)

    End Sub

    Friend Sub SkirtFrontPrincessPanelHemShapes(ByVal CfHem As Point2d, ByVal FCenterHem As Point2d, ByVal FPanelHem As Point2d, _
        ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d, ByVal SideWaistRightDart As Point2d, ByVal SideWaistLeftDart As Point2d, _
        ByVal FLDartPoint As Point2d, ByVal SideFLDartPoint As Point2d, ByVal FSideHip As Point2d, ByVal FSideHem As Point2d)

        Dim dLeftEx As Double = 0
        Dim dRightEx As Double = 0

        Call GetExtensions(dLeftEx, dRightEx)
        Call GetLayer(iLayerNum, colLayerColor, 5)

        ' Only Foundation and FSeatCutOnFold draw darts in the panel routines. FSeat draws none.
        Select Case giComponentFlag

            Case ComponentFlag.Foundation, ComponentFlag.FSeatCutOnFold
                'don't want to draw a waist dart line for the Cutaway Waist Length
                Call AddLineBP(SideWaistLeftDart, SideFLDartPoint)
                Call FilledRectangleMarking(SideFLDartPoint)
        End Select

        ' For this style, draw a box pleat marking.
        If udtStyle.SsBoxPleat Then
            ' Box pleat marking.
            Call DrawPrincessSkirtFrontSideBoxPleat(SideFLDartPoint, FPanelHem)
        Else    '******** Side front piece.
            Call AddLineBP(FPanelHem, SideFLDartPoint)
        End If

        'Angled or Curved Lines for the Hemline
        If udtStyle.HemlineTreatment > 0 Then
            ' Side front hem to hemline.  This line will open up the godets to ' reveal the fish tail hemline.
            Call AddLineBP(FSideHem, FPanelHem)
        Else       ' Hemline.
            Call DrawHemline(FSideHem, FPanelHem)  'Draws the line and the Marking
        End If

        ' The side panel hem length is taken here and later added into gdFHemline.
        Dim pandilength As Double = LineLength(FSideHem, FPanelHem)

        Call GetLayer(iLayerNum, colLayerColor, 7)

        ' Off the shoulder neckline.
        If (udtStyle.FNeckline = 29) Then
            'lowers the hemline for accuracy
            FCenterHem.X = dLeftEx
            FCenterHem.Y = FCenterHem.Y - udtSetting.FrontHemDepth
        End If


        ' Draw waist dart.
        Select Case giComponentFlag

            Case ComponentFlag.Foundation, ComponentFlag.FSeatCutOnFold
                'don't want to draw a waist dart line for the Cutaway Waist Length
                'Waist line to Dart Point Side
                Call AddLineBP(SideWaistRightDart, SideFLDartPoint)
                'Waist line to Dart Point
                Call AddLineBP(WaistLeftDart, FLDartPoint)
                Call FilledRectangleMarking(FLDartPoint) 'draws the dart mark
                Call FilledRectangleMarking(SideFLDartPoint)
        End Select

        If udtStyle.SsBoxPleat Then
            ' Box pleat marking.
            Call DrawPrincessSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
        Else      ' Medium closure line center front to hip dart point.
            Call AddLineBP(FCenterHem, FLDartPoint)

        End If

        If udtStyle.SsBoxPleat Then
            ' Box Pleat marking
            Call DrawSkirtFrontSideBoxPleat(SideFLDartPoint, FPanelHem)
        Else      ' Medium closure line center front to hip dart point.
            Call AddLineBP(FPanelHem, SideFLDartPoint)

        End If

        If udtStyle.HemlineTreatment > 0 Then
            'Dashed Line from Top Front Panel to the Center Piece Lowered
            Call AddLineBP(FPanelHem, FCenterHem)
        Else
            ' Hemline on Top Center Front
            Call DrawHemline(FPanelHem, FCenterHem) 'draws the part that opens to make the garment longer and the marking
        End If

        ' gdFHemline is built up in two steps, panel plus side panel here, then center-to-CF and
        ' the extension below. For example, 6 + 4 + 3 + 0.5 gives 13.5.
        gdFHemline = LineLength(FPanelHem, FCenterHem) + pandilength

        Call GetLayer(iLayerNum, colLayerColor, 1)

        ' Draw waist dart.
        Select Case giComponentFlag

            Case ComponentFlag.Foundation, ComponentFlag.FSeatCutOnFold
                'don't want to draw a waist dart line for the Cutaway Waist Length
                Call AddLineBP(WaistRightDart, FLDartPoint)
                Call FilledRectangleMarking(FLDartPoint)
        End Select

        ' For this style, draw a box pleat marking if required
        If (udtStyle.SsBoxPleat) Then

            ' Box pleat marking.
            Call DrawSkirtFrontSideBoxPleat(FLDartPoint, FCenterHem)
        Else    'medium closure line center front to hip dart point.

            Call AddLineBP(FCenterHem, FLDartPoint)
        End If
        Select Case (udtStyle.UClosure)
            Case enumClosure.Zipper

                dpP0.X = dLeftEx
                dpP0.Y = 0
                ' For a zipper, the center hem connects up to (dLeftEx, 0), and a vertical runs
                ' from CF hem height to FCenterHem, instead of a hem to CF.
                Call AddLineBP(FCenterHem, dpP0)

                dpP0.X = FCenterHem.X
                dpP0.Y = CfHem.Y
                Call AddLineBP(dpP0, FCenterHem)

            Case Else

                If udtStyle.HemlineTreatment > 0 Then
                    Call AddLineBP(CfHem, FCenterHem)
                Else
                    Call DrawHemline(CfHem, FCenterHem)
                End If
        End Select

        gdFHemline = gdFHemline + LineLength(FCenterHem, CfHem) + gdFHemlineExt
        If udtSetting.SeamAll > 0 Then
            If udtStyleText.HemlineTreatment = "None" Then
                Call DrawStraightPrincessPanelFrontHemline(CfHem, FCenterHem, FPanelHem, FSideHem)
            End If
        End If

        If udtStyle.FKickPleat Then
            Call DrawFrontKickPleat(0)
        End If
    End Sub

    ''' <summary>
    ''' Lines to the dart points are drawn only when the hem point has a smaller Y than
    ''' SideBLDartPoint, that is, when it lies below it. The center hem lines also compare against
    ''' SideBLDartPoint.Y.
    ''' </summary>
    Friend Sub SkirtBackPrincessPanelHemShapes(ByVal CbHem As Point2d, ByVal BCenterHem As Point2d, ByVal BPanelHem As Point2d, _
        ByVal WaistLeftDart As Point2d, ByVal WaistRightDart As Point2d, ByVal SideWaistRightDart As Point2d, ByVal SideWaistLeftDart As Point2d, _
        ByVal BLDartPoint As Point2d, ByVal SideBLDartPoint As Point2d, ByVal BSideHip As Point2d, ByVal BSideHem As Point2d)

        Call GetLayer(iLayerNum, colLayerColor, 6)

        ' Draw waist dart.
        Select Case giComponentFlag

            ' Only Foundation and FSeatCutOnFold draw darts here. FSeat draws none.
            Case ComponentFlag.Foundation, ComponentFlag.FSeatCutOnFold
                'don't want to draw a waist dart line for the Cutaway Waist Length
                'Waist line to Dart Point Side
                Call AddLineBP(SideBLDartPoint, SideWaistRightDart)
                Call FilledRectangleMarking(SideBLDartPoint)
        End Select

        ' For this style, draw a box pleat marking.
        If udtStyle.SsBoxPleat Then
            ' Box pleat marking.
            Call DrawPrincessSkirtBackSideBoxPleat(SideBLDartPoint, BPanelHem)
        Else
            ' Medium closure line back dart to hip to side seam.
            If (BPanelHem.Y < SideBLDartPoint.Y) Then
                Call AddLineBP(BPanelHem, SideBLDartPoint)
            End If
        End If

        ' Hemline.
        If udtStyle.HemlineTreatment > 0 Then
            ' Side back hem to center back hem (open up the skirt for the hemline
            Call AddLineBP(BSideHem, BPanelHem)
        Else
            Call DrawHemline(BSideHem, BPanelHem)
        End If

        Dim pandilength As Double = LineLength(BSideHem, BPanelHem)

        Call GetLayer(iLayerNum, colLayerColor, 8)

        ' Draw waist dart.
        Select Case giComponentFlag

            Case ComponentFlag.Foundation, ComponentFlag.FSeatCutOnFold
                'don't want to draw a waist dart line for the Cutaway Waist Length
                'Waist line to Dart Point Side
                Call AddLineBP(SideBLDartPoint, SideWaistLeftDart)
                Call AddLineBP(BLDartPoint, WaistRightDart)
                Call FilledRectangleMarking(BLDartPoint) 'Draws the X
                Call FilledRectangleMarking(SideBLDartPoint)
        End Select

        ' For this style, draw a box pleat marking if required.
        If udtStyle.SsBoxPleat Then
            ' Box pleat marking.
            Call DrawPrincessSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
        Else
            ' Medium closure line center back hem to top back waist.
            If (BCenterHem.Y < SideBLDartPoint.Y) Then
                Call AddLineBP(BCenterHem, BLDartPoint)
            End If
        End If

        ' For this style, draw a box pleat marking if required
        If udtStyle.SsBoxPleat Then
            ' Box pleat marking.
            Call DrawSkirtBackSideBoxPleat(SideBLDartPoint, BPanelHem)
        Else
            If (BPanelHem.Y < SideBLDartPoint.Y) Then
                Call AddLineBP(BPanelHem, SideBLDartPoint)
            End If
        End If

        ' Side back hem to center back hem (open up the skirt for the hemline
        If udtStyle.HemlineTreatment > 0 Then
            Call AddLineBP(BPanelHem, BCenterHem)
        Else
            Call DrawHemline(BPanelHem, BCenterHem)
        End If

        ' The first part of gdBHemline: panel-to-center plus the side panel length.
        gdBHemline = LineLength(BPanelHem, BCenterHem) + pandilength

        ' Back side hem to center back hem (open up the skirt for the hemline
        Call GetLayer(iLayerNum, colLayerColor, 2)

        ' Draw waist dart.
        Select Case giComponentFlag

            Case ComponentFlag.Foundation, ComponentFlag.FSeatCutOnFold
                'don't want to draw a waist dart line for the Cutaway Waist Length
                'Waist line to Dart Point actual
                Call AddLineBP(BLDartPoint, WaistLeftDart)
                Call FilledRectangleMarking(BLDartPoint) 'Draws the X
        End Select

        ' For this style draw a box pleat marking if required.
        If udtStyle.SsBoxPleat Then
            ' Box pleat marking.
            Call DrawSkirtBackSideBoxPleat(BLDartPoint, BCenterHem)
        Else
            ' Medium closure line center back hem to top back waist.
            If (BCenterHem.Y < SideBLDartPoint.Y) Then
                Call AddLineBP(BCenterHem, BLDartPoint)
            End If
        End If

        ' Back Closure/Trim Panel Merge with Main Back Piece
        If udtStyle.HemlineTreatment > 0 Then
            ' Center back hem to neckline.This line will open up the godets to reveal the fish tail hemline.
            Call AddLineBP(CbHem, BCenterHem)
        Else
            Call DrawHemline(CbHem, BCenterHem)
        End If

        ' Adds the center-to-CB length and gdBHemlineExt to the panel total above.
        gdBHemline = gdBHemline + LineLength(BCenterHem, CbHem) + gdBHemlineExt

        'draw straight from Panel to Center for the allowance
        If udtSetting.SeamAll > 0 Then
            If udtStyleText.HemlineTreatment = "None" Then
                Call DrawStraightPrincessPanelBackHemline(CbHem, BCenterHem, BPanelHem, BSideHem)
            End If
        End If

    End Sub

End Module
