''' <summary>
''' Draws the markings on garment pattern pieces in the active CAD drawing, and moves, flips,
''' scales, aligns and relayers whole pieces by layer. Most drawing helpers add one line, arc or
''' circle, fetch the newest entity with gActiveCAD.Last and colour it, so each depends on its add
''' step creating exactly one entity. Piece operations share one sequence: preview off, deselect,
''' filter the selection to one layer, select all, act, clear the filter, deselect, redraw and
''' preview on. Offsets and hem allowances come from the shared style, settings and measurement
''' records and the current garment type.
''' </summary>
Module modMarkings
    ''' <summary>
    ''' Receives the Boolean results of CAD calls across the module and is rarely tested. Several
    ''' methods declare a local of the same name, which hides this field inside them.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Module-level scratch point used by the two Finish hem-allowance routines to build each
    ''' segment. Methods with a parameter or local named dpP0 use their own copy instead.
    ''' </summary>
    Dim dpP0 As Point2d = New Point2d
    ''' <summary>
    ''' Second scratch point paired with dpP0; its value carries over between calls, so each routine
    ''' sets both coordinates before drawing.
    ''' </summary>
    Dim dpP1 As Point2d = New Point2d
    ''' <summary>
    ''' Filled by GetHemAllowance at the start of each Finish routine and sometimes replaced by the
    ''' seam allowance for particular styles. Because it is shared, an override lasts until the next
    ''' GetHemAllowance call.
    ''' </summary>
    Dim HemAllowance As Double = 0.0#

    '***************************************************************************
    '***************************************************************************
    Friend Sub FinishFrontSeamAllowances(ByVal CfNeckPt As Point2d, ByVal CfHem As Point2d, ByVal FExtension As Double)
        ' Draws the short hem seam-allowance marks at the centre front hem, chosen by front
        ' closure, neckline and style. GetHemAllowance runs first, so every branch sees a fresh
        ' HemAllowance before any override. Closure values not listed below draw nothing. Example
        ' with CfHem (0, 30), SeamAll 0.5 and HemAllowance 1.5: the CF-left branch draws (0.5,
        ' 30)-(0.5, 28.5) and then (0, 28.5)-(0.5, 28.5), an L at the hem corner.
        GetHemAllowance(HemAllowance)
        Select Case udtStyle.UClosure
            ' Left or right centre-front closures branch again on the front neckline.
            Case eClosure.CFLeft, eClosure.CFRight
                Select Case udtStyle.FNeckline
                    ' For the necklines listed, the hem corner is drawn unless the upper style is
                    ' cropped.
                    Case eNeckline.Boat, eNeckline.HighNeck, eNeckline.OffShoulder, eNeckline.TurtleNeck, eNeckline.VNeckDeep, eNeckline.DipVNeck, eNeckline.VNeck, eNeckline.Scooped, eNeckline.SquareLow, eNeckline.SquarePrincess, eNeckline.Illusion, eNeckline.SweetHeart
                        Select Case udtStyleText.UStyle
                            ' Cropped upper styles have no hem, so no allowance mark is drawn for
                            ' them.
                            Case "Crop Top", "Cropped"
                                'do nothing
                            Case Else
                                '+++++GRAB AND ADD HEMLINE SEAM ALLOWANCE ABOVE AND EXTENDED HEMLINE
                                dpP0.X = CfHem.X + udtSetting.SeamAll
                                ' The first segment runs from the hem along the seam-allowance
                                ' line, at CfHem.X plus SeamAll, for the hem allowance's length in
                                ' negative Y.
                                dpP0.Y = CfHem.Y
                                dpP1.X = CfHem.X + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                ' The second segment closes the corner: it runs at the
                                ' hem-allowance depth from the centre-front X out to the
                                ' seam-allowance line.
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                dpP1.X = CfHem.X + udtSetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                        End Select
                    ' Any other neckline draws short centre-front marks at neck and hem, but only
                    ' on garments that are not dresses.
                    Case Else
                        If giGarmentType <> eGarmentType.Dress Then
                            Select Case udtStyleText.UStyle
                                ' Curved Yokes upper styles draw no centre-front marks here.
                                Case "Curved Yokes"
                                    'do nothing
                                Case Else
                                    ' A Front Inset Panel takes the seam allowance as its hem
                                    ' depth. The override stays in the shared field until the next
                                    ' GetHemAllowance call.
                                    If udtStyleText.LStyle = "Front Inset Panel" Then HemAllowance = udtSetting.SeamAll

                                    ' The neck mark runs from the neck point for one seam
                                    ' allowance in positive Y.
                                    dpP1.X = CfNeckPt.X
                                    dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                                    DrawCF(CfNeckPt, dpP1)
                                    ' The hem mark runs from the hem point for the hem allowance
                                    ' in negative Y. DrawCF gives both marks the general marking
                                    ' colour, not the hem-seam colour.
                                    dpP1.X = CfHem.X
                                    dpP1.Y = CfHem.Y - HemAllowance
                                    DrawCF(CfHem, dpP1)
                            End Select
                        End If
                End Select
            ' Zip fronts move the whole corner out by FExtension. Example: CfHem.X 0, FExtension
            ' 1, SeamAll 0.5 puts the vertical at X 1.5 and the horizontal from X 1 to 1.5.
            Case eClosure.FrontZip, eClosure.FrontZipInvisible
                dpP0.X = CfHem.X + FExtension + udtSetting.SeamAll
                dpP0.Y = CfHem.Y
                dpP1.X = CfHem.X + FExtension + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = CfHem.X + FExtension
                dpP0.Y = CfHem.Y - HemAllowance
                dpP1.X = CfHem.X + FExtension + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
            ' These closures draw the same corner as the zip, except that the horizontal starts at
            ' CfHem.X and spans the extension plus seam allowance.
            Case eClosure.LeftDartsLeft, eClosure.LeftDartsRight, eClosure.DoubleBreasted, eClosure.WrapSkirt, eClosure.WrapSkirtPointCF
                dpP0.X = CfHem.X
                dpP0.Y = CfHem.Y - HemAllowance
                dpP1.X = CfHem.X + FExtension + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = CfHem.X + FExtension + udtSetting.SeamAll
                dpP0.Y = CfHem.Y
                dpP1.X = CfHem.X + FExtension + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)

            ' V darts split the horizontal at CfHem.X plus FExtension, so the hem-depth line is
            ' drawn as two segments meeting at that point.
            Case eClosure.VDarts
                '+++++GRAB AND ADD HEMLINE EXTENSION SEAM ALLOWANCE
                dpP0.X = CfHem.X + FExtension + udtSetting.SeamAll
                dpP0.Y = CfHem.Y
                dpP1.X = CfHem.X + FExtension + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)

                '+++++GRAB AND ADD HEMLINE EXTENSION SEAM ALLOWANCE
                dpP0.X = CfHem.X
                ' Horizontal from the centre front to the edge of the extension, at the
                ' hem-allowance depth.
                dpP0.Y = CfHem.Y - HemAllowance
                dpP1.X = CfHem.X + FExtension
                dpP1.Y = CfHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)

                '+++++GRAB AND ADD HEMLINE EXTENSION SEAM ALLOWANCE
                dpP0.X = CfHem.X + FExtension
                ' Horizontal from the extension edge out to the seam-allowance line, completing
                ' the run begun by the previous segment.
                dpP0.Y = CfHem.Y - HemAllowance
                dpP1.X = CfHem.X + FExtension + udtSetting.SeamAll
                dpP1.Y = CfHem.Y - HemAllowance
                DrawHemlineSeam(dpP0, dpP1)
        End Select
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub FinishBackHemAllowances(ByVal CbNeckPt As Point2d, ByVal CbHem As Point2d, ByVal BExtension As Double)
        ' Draws the hem and neck allowance marks at centre back. "Rectangles 1" returns before
        ' GetHemAllowance runs, so nothing is drawn and HemAllowance keeps the value left by an
        ' earlier call. Back marks lie in negative X from CbHem, mirroring the front routine.
        If udtStyleText.UStyle = "Rectangles 1" Then Return 'Gored Petticoat
        GetHemAllowance(HemAllowance)
        ' Back closure values not listed below draw nothing.
        Select Case udtStyle.BClosure
            Case eClosure.CFLeft
                ' With left back darts the corner is drawn one seam allowance out in negative X.
                ' Example: CbHem (-10, 30), SeamAll 0.5, HemAllowance 1.5 gives (-10.5,
                ' 30)-(-10.5, 28.5) and (-10.5, 28.5)-(-10, 28.5).
                If udtStyle.BDarts = eDarts.Left Then
                    '+++++GRAB AND ADD HEMLINE EXTENSION SEAM ALLOWANCE
                    dpP0.X = CbHem.X - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y
                    dpP1.X = CbHem.X - udtSetting.SeamAll
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = CbHem.X - udtSetting.SeamAll
                    dpP0.Y = CbHem.Y - HemAllowance
                    dpP1.X = CbHem.X
                    dpP1.Y = CbHem.Y - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                Else
                    Select Case udtStyle.BNeckline
                        ' The back neckline codes listed take the same outward hem corner as the
                        ' left-dart case.
                        Case 7, 8, 14, 18, 22 To 27, 29, 30, 32, 35, 36, 40, 44 To 46
                            '+++++GRAB AND ADD HEMLINE EXTENSION SEAM ALLOWANCE
                            dpP0.X = CbHem.X - udtSetting.SeamAll
                            dpP0.Y = CbHem.Y
                            dpP1.X = CbHem.X - udtSetting.SeamAll
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                            dpP0.X = CbHem.X - udtSetting.SeamAll
                            dpP0.Y = CbHem.Y - HemAllowance
                            dpP1.X = CbHem.X
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawHemlineSeam(dpP0, dpP1)
                        Case Else
                            ' A side-fold back panel also takes the outward hem corner.
                            If udtStyle.CbBackStyle = eBackPanel.SideFold Then
                                '+++++GRAB AND ADD HEMLINE EXTENSION SEAM ALLOWANCE
                                dpP0.X = CbHem.X - udtSetting.SeamAll
                                dpP0.Y = CbHem.Y
                                dpP1.X = CbHem.X - udtSetting.SeamAll
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = CbHem.X - udtSetting.SeamAll
                                dpP0.Y = CbHem.Y - HemAllowance
                                dpP1.X = CbHem.X
                                dpP1.Y = CbHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            Else
                                ' Otherwise a neck mark of one seam allowance is drawn, except on
                                ' jumpsuits and when a box pleat, kick pleat or rounded-point hem
                                ' is set.
                                If Not giGarmentType = eGarmentType.Jumpsuit Then
                                    If Not udtStyle.CbBoxPleat And Not udtStyle.BKickPleat And Not udtStyle.HemShape = eHemShape.RoundedPoint Then
                                        dpP1.X = CbNeckPt.X
                                        dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
                                        DrawHemlineSeam(CbNeckPt, dpP1)
                                    End If
                                End If
                                ' With no hemline treatment, the hem mark's length depends on the
                                ' hem shape; a centre-back box pleat draws no hem mark in either
                                ' branch.
                                If udtStyleText.HemlineTreatment = "None" Then
                                    If udtStyle.CbBoxPleat Then
                                    Else
                                        Select Case udtStyle.HemShape
                                            Case eHemShape.Straight, eHemShape.SplitAndDouble, eHemShape.Tapered
                                                ' Straight, split and tapered hems skip the mark
                                                ' when a kick pleat is set or the garment is a
                                                ' jumpsuit.
                                                If Not udtStyle.BKickPleat And Not giGarmentType = eGarmentType.Jumpsuit Then
                                                    dpP1.X = CbHem.X
                                                    dpP1.Y = CbHem.Y - HemAllowance
                                                    DrawHemlineSeam(CbHem, dpP1)
                                                End If
                                            ' Scarf hems use the seam allowance as the mark length
                                            ' rather than the hem allowance.
                                            Case eHemShape.Scarf
                                                dpP1.X = CbHem.X
                                                dpP1.Y = CbHem.Y - udtSetting.SeamAll
                                                DrawHemlineSeam(CbHem, dpP1)
                                            ' Any other hem shape gets a mark of the full hem
                                            ' allowance.
                                            Case Else
                                                dpP1.X = CbHem.X
                                                dpP1.Y = CbHem.Y - HemAllowance
                                                DrawHemlineSeam(CbHem, dpP1)
                                        End Select
                                    End If
                                Else
                                    ' With a hemline treatment set, the hem-allowance mark is
                                    ' drawn unless there is a box pleat, whatever the hem shape.
                                    If udtStyle.CbBoxPleat Then
                                    Else
                                        dpP1.X = CbHem.X
                                        dpP1.Y = CbHem.Y - HemAllowance
                                        DrawHemlineSeam(CbHem, dpP1)
                                    End If
                                End If
                            End If
                    End Select
                End If
            ' Zip and left-dart back closures draw an extension corner whose side depends on the
            ' body side.
            Case eClosure.LeftDartsLeft, eClosure.LeftDartsRight, eClosure.FrontZip, eClosure.BackZip
                '+++++GRAB AND ADD HEMLINE SEAM ALLOWANCE ABOVE EXTENDED HEMLINE
                If udtStyle.HemShape = eHemShape.RoundedPoint Then HemAllowance = udtSetting.SeamAll

                ' Pants and jumpsuits draw nothing for these closures.
                Select Case giGarmentType
                    Case eGarmentType.Pants, eGarmentType.Jumpsuit
                        'do nothing
                    Case eGarmentType.Dress
                        ' Fitting and strapless dresses get a short horizontal at the hem, one
                        ' seam allowance in negative X.
                        If udtStyleText.UStyle = "Fitting Dress" Or udtStyleText.UStyle = "Strapless Dress" Then
                            dpP1.X = CbHem.X - udtSetting.SeamAll
                            dpP1.Y = CbHem.Y
                            DrawCB(CbHem, dpP1)
                        End If
                        ' The fitting dress also outlines a strip one seam allowance wide up the
                        ' whole centre back: a vertical from hem height to neck height, then a
                        ' horizontal back to the neck point.
                        If udtStyleText.UStyle = "Fitting Dress" Then
                            dpP0.X = CbHem.X - udtSetting.SeamAll
                            dpP0.Y = CbHem.Y
                            dpP1.X = CbHem.X - udtSetting.SeamAll
                            dpP1.Y = CbNeckPt.Y
                            DrawCB(dpP0, dpP1)
                            dpP0.X = CbHem.X - udtSetting.SeamAll
                            dpP0.Y = CbNeckPt.Y
                            DrawCB(dpP0, CbNeckPt)
                        End If
                    Case Else
                        ' The Zig Zag Yoke lower style draws no hem extension.
                        Select Case udtStyleText.LStyle
                            Case "Zig Zag Yoke"
                                'do nothing
                            Case Else
                                ' The extension corner is drawn only when no hemline treatment is
                                ' set.
                                If udtStyleText.HemlineTreatment = "None" Then
                                    If udtStyle.HemShape = eHemShape.RoundedPoint Then HemAllowance = udtSetting.SeamAll
                                    ' The extension edge is measured from CbNeckPt.X, not CbHem.X.
                                    ' Example: CbNeckPt.X -10, BExtension 1, SeamAll 0.5 puts the
                                    ' vertical at -10.5 on the right body side and at -11.5 on any
                                    ' other side.
                                    Select Case giBBodySide
                                        Case eBodySide.RightBodySide
                                            dpP0.X = CbHem.X
                                            dpP0.Y = CbHem.Y - HemAllowance
                                            dpP1.X = CbNeckPt.X - BExtension + udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            ' Horizontal at the hem-allowance depth from the
                                            ' centre-back hem across to the extension edge.
                                            DrawHemlineSeam(dpP0, dpP1)
                                            dpP0.X = CbNeckPt.X - BExtension + udtSetting.SeamAll
                                            dpP0.Y = CbHem.Y
                                            ' The vertical reuses dpP0.X, so it sits exactly on
                                            ' the extension edge just computed.
                                            dpP1.X = dpP0.X
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                        Case Else
                                            dpP0.X = CbHem.X
                                            dpP0.Y = CbHem.Y - HemAllowance
                                            ' On the left (default) body side the seam allowance
                                            ' is added outward beyond the extension.
                                            dpP1.X = CbNeckPt.X - BExtension - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                            '+++++GRAB AND ADD HEMLINE EXTENSION SEAM ALLOWANCE
                                            dpP0.X = CbNeckPt.X - BExtension - udtSetting.SeamAll
                                            dpP0.Y = CbHem.Y
                                            dpP1.X = CbNeckPt.X - BExtension - udtSetting.SeamAll
                                            dpP1.Y = CbHem.Y - HemAllowance
                                            DrawHemlineSeam(dpP0, dpP1)
                                    End Select
                                End If
                        End Select
                End Select
        End Select
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub GetSeparatePiecesFrontOffset(ByRef dpOffset As Point2d)
        ' Fills dpOffset with the shift that moves front pieces apart from the other pieces. It is
        ' ByRef and only assigned in listed cases, so any combination that assigns nothing leaves
        ' the caller's value unchanged. Collection garment types delegate entirely and return
        ' before the box-pleat adjustment at the end.
        Select Case giGarmentType
            Case eGarmentType.Romper, eGarmentType.Cardigan, eGarmentType.Coveralls, eGarmentType.Lehenga
                GetCollectionsSeparatePiecesFrontOffset(dpOffset)
                Exit Sub
            Case Else
                'continue
        End Select

        Select Case giGarmentType
            Case eGarmentType.Petticoat
                Select Case udtStyleText.LStyle
                    Case "Petticoat", "Crinoline"
                        ' Example: HemFlare 2 gives an X shift of -5, moving the piece further out
                        ' as the flare grows.
                        dpOffset.X = -(3 + udtSetting.HemFlare)
                        dpOffset.Y = 0
                    Case "Hoop Skirt"
                        ' Hoop skirts use a fixed large shift that does not depend on settings.
                        dpOffset.X = -40
                        dpOffset.Y = 0
                End Select

            Case eGarmentType.Skirt
                Select Case udtStyleText.LStyle
                    Case "Asymmetrical"
                        ' Asymmetrical styles shift in positive X, the opposite direction to most
                        ' cases.
                        dpOffset.X = 3
                        dpOffset.Y = 0
                    Case "Petticoat"
                        dpOffset.X = -(3 + udtSetting.HemFlare)
                        dpOffset.Y = 0
                    Case "Hoop Skirt"
                        dpOffset.X = -40
                        dpOffset.Y = 0
                    Case "Yoked"
                        ' Yoked skirts choose the shift by yoke type.
                        Select Case udtStyle.LYoke
                            Case eYoke.FullYokeNoDarts
                                dpOffset.X = 0
                                ' A full yoke without darts moves the piece in Y only. Example:
                                ' FinLength 30 gives Y -10; pants use the full FinLength instead.
                                dpOffset.Y = -(udtSetting.FinLength / 3)
                            Case eYoke.UnderbustYoke
                                dpOffset.X = -(3 + udtSetting.HemFlare)
                                ' An underbust yoke moves in both axes: out by 3 plus the flare
                                ' and down by the finished length.
                                dpOffset.Y = udtSetting.FinLength
                            Case Else
                                ' Any other yoke falls back to the sweep rule; sweep values not
                                ' listed leave dpOffset as passed.
                                Select Case udtStyle.HemlineSweep
                                    Case eSweep.FrontHigh, eSweep.BOTH
                                        dpOffset.X = -3
                                        dpOffset.Y = 0
                                    Case eSweep.BackHigh
                                        dpOffset.X = -(3 + udtSetting.HemFlare)
                                        dpOffset.Y = 0
                                End Select
                        End Select
                    Case Else
                        ' Other skirt styles shift by hemline sweep: a fixed 3 for front-high or
                        ' both, 3 plus the flare for back-high.
                        Select Case udtStyle.HemlineSweep
                            Case eSweep.FrontHigh, eSweep.BOTH
                                dpOffset.X = -3
                                dpOffset.Y = 0
                            Case eSweep.BackHigh
                                dpOffset.X = -(3 + udtSetting.HemFlare)
                                dpOffset.Y = 0
                        End Select
                End Select
            Case eGarmentType.Pants, eGarmentType.Jumpsuit
                ' Pants and jumpsuits follow the skirt rules except that petticoat and hoop skirt
                ' styles are not special here.
                Select Case udtStyleText.LStyle
                    Case "Asymmetrical"
                        dpOffset.X = 3
                        dpOffset.Y = 0
                    Case "Yoked"
                        Select Case udtStyle.LYoke
                            Case eYoke.FullYokeNoDarts
                                dpOffset.X = 0
                                dpOffset.Y = -(udtSetting.FinLength)
                            Case eYoke.UnderbustYoke
                                dpOffset.X = -(3 + udtSetting.HemFlare)
                                dpOffset.Y = udtSetting.FinLength
                            Case Else
                                Select Case udtStyle.HemlineSweep
                                    Case eSweep.FrontHigh, eSweep.BOTH
                                        dpOffset.X = -3
                                        dpOffset.Y = 0
                                    Case eSweep.BackHigh
                                        dpOffset.X = -(3 + udtSetting.HemFlare)
                                        dpOffset.Y = 0
                                End Select
                        End Select
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            Case eSweep.FrontHigh, eSweep.BOTH
                                dpOffset.X = -3
                                dpOffset.Y = 0
                            Case eSweep.BackHigh
                                dpOffset.X = -(3 + udtSetting.HemFlare)
                                dpOffset.Y = 0
                        End Select
                End Select
            Case Else
                ' Every other garment type uses only the sweep rule.
                Select Case udtStyle.HemlineSweep
                    Case eSweep.FrontHigh, eSweep.BOTH
                        dpOffset.X = -3
                        dpOffset.Y = 0
                    Case eSweep.BackHigh
                        dpOffset.X = -(3 + udtSetting.HemFlare)
                        dpOffset.Y = 0
                End Select
        End Select

        ' A side-seam box pleat adds PleatWidth plus 1 to the X shift. Example: offset -3 with
        ' PleatWidth 2 becomes -6. This also applies when no branch assigned, so it changes the
        ' caller's X value.
        If udtStyle.SsBoxPleat Then dpOffset.X = dpOffset.X - (udtSetting.PleatWidth + 1)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub GetSeparatePiecesBackOffset(ByRef dpOffset As Point2d)
        ' Fills dpOffset with the shift for back pieces, mostly as a multiple of the hip figure
        ' from GetHip. As in the front routine, ByRef dpOffset keeps its passed value wherever no
        ' case assigns.
        Dim dHip As Double = 0.0
        Dim dPleatWidth As Double = 0.0
        Select Case giGarmentType
            ' Collection garment types delegate and return before GetHip runs.
            Case eGarmentType.Romper, eGarmentType.Cardigan, eGarmentType.Coveralls, eGarmentType.Lehenga
                GetCollectionsSeparatePiecesBackOffset(dpOffset)
                Exit Sub
            Case Else
                'continue
        End Select

        ' dHip is the base of most back offsets below.
        GetHip(dHip, dPleatWidth)

        Select Case giGarmentType
            Case eGarmentType.Skirt, eGarmentType.Petticoat
                ' Skirts and petticoats with a back-high sweep add flare to the hip shift.
                Select Case udtStyle.HemlineSweep
                    Case eSweep.BackHigh
                        Select Case udtStyleText.LStyle
                            Case "Gored", "Petticoat"
                                ' Example with dHip 10 and HemFlare 2: two gores give -18, any
                                ' other gore count gives -13.
                                If udtStyle.NumGores = 2 Then
                                    dpOffset.X = -(dHip + udtSetting.HemFlare * 4)
                                    dpOffset.Y = 0
                                Else
                                    dpOffset.X = -(dHip + udtSetting.HemFlare * 1.5)
                                    dpOffset.Y = 0
                                End If
                            Case Else
                                dpOffset.X = -(dHip + udtSetting.HemFlare)
                                dpOffset.Y = 0
                        End Select

                    Case Else
                        Select Case udtStyleText.LStyle
                            ' Fuller skirt styles scale the hip shift: box pleats 3.5 times,
                            ' slinky and petticoat 1.5 times, scarf hem 2.5 times.
                            Case "Box Pleats"
                                dpOffset.X = -(dHip * 3.5)
                                dpOffset.Y = 0
                            Case "Slinky", "Petticoat"
                                dpOffset.X = -(dHip * 1.5)
                                dpOffset.Y = 0
                            Case "Scarf Hem"
                                dpOffset.X = -(dHip * 2.5)
                                dpOffset.Y = 0
                            Case "Gathered"
                                '!!!WARNING: Autos scaling does not necessarily include a seam allowance!!!
                                dpOffset.X = -(udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 3)
                                dpOffset.Y = 0
                            Case Else
                                dpOffset.X = -dHip
                                dpOffset.Y = 0
                        End Select
                End Select
                ' A side-seam box pleat then widens the skirt offset: four pleat widths for gored
                ' styles, otherwise one pleat width plus 2.
                If udtStyle.SsBoxPleat Then
                    Select Case udtStyleText.LStyle
                        Case "Gored"
                            dpOffset.X = dpOffset.X - (udtSetting.PleatWidth * 4)
                        Case Else
                            dpOffset.X = dpOffset.X - (udtSetting.PleatWidth + 2)
                    End Select
                End If
            Case eGarmentType.Jumpsuit
                ' Jumpsuits choose by front-dart code; only code 11 ignores the hip and uses four
                ' times the flare.
                Select Case udtStyle.FDarts
                    Case 8, 9, 12
                        dpOffset.X = -dHip
                        dpOffset.Y = 0
                    Case 13
                        dpOffset.X = -(dHip + 2)
                        dpOffset.Y = 0
                    Case 11
                        ' The minus applies to HemFlare before the multiply, which gives the same
                        ' result as negating the product.
                        dpOffset.X = -udtSetting.HemFlare * 4
                        dpOffset.Y = 0
                    Case Else
                        dpOffset.X = -dHip
                        dpOffset.Y = 0
                End Select
            Case eGarmentType.Pants
                ' Pants follow the skirt's back-high rule, but only the Gored style uses the gore
                ' count.
                Select Case udtStyle.HemlineSweep
                    Case eSweep.BackHigh
                        Select Case udtStyleText.LStyle
                            Case "Gored"
                                If udtStyle.NumGores = 2 Then
                                    dpOffset.X = -(dHip + udtSetting.HemFlare * 4)
                                    dpOffset.Y = 0
                                Else
                                    dpOffset.X = -(dHip + udtSetting.HemFlare * 1.5)
                                    dpOffset.Y = 0
                                End If
                            Case Else
                                dpOffset.X = -(dHip + udtSetting.HemFlare)
                                dpOffset.Y = 0
                        End Select

                    Case Else
                        Select Case udtStyleText.LStyle
                            Case "Gored"
                                dpOffset.X = -(dHip)
                                dpOffset.Y = 0
                                ' For gored pants the box-pleat widening is applied here, as pants
                                ' have no general box-pleat step after the Select.
                                If udtStyle.SsBoxPleat Then dpOffset.X = dpOffset.X - (udtSetting.PleatWidth * 4)
                            Case "Box Pleats"
                                dpOffset.X = -(dHip * 3.5)
                                dpOffset.Y = 0
                            Case "Slinky"
                                dpOffset.X = -dHip
                                dpOffset.Y = 0
                            Case "Trouser Pleats"
                                ' Trouser pleats use a fixed 3 plus one pleat width, independent
                                ' of the hip.
                                dpOffset.X = -(3 + udtSetting.PleatWidth)
                                dpOffset.Y = 0
                            Case "Petticoat"
                                dpOffset.X = -(dHip * 1.5)
                                dpOffset.Y = 0
                            Case "Scarf Hem"
                                dpOffset.X = -(dHip * 2.5)
                                dpOffset.Y = 0
                            Case "Gathered"
                                dpOffset.X = -(udtSetting.SkirtGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 3)
                                dpOffset.Y = 0
                            Case Else
                                dpOffset.X = -(dHip)
                                dpOffset.Y = 0
                        End Select
                End Select
            Case Else
                ' Other garment types choose first by sweep; sweeps other than those listed leave
                ' dpOffset as passed before the box-pleat step.
                Select Case udtStyle.HemlineSweep
                    Case eSweep.FrontHigh, eSweep.BOTH
                        ' Front-high or both sweeps then choose by front-dart code.
                        Select Case udtStyle.FDarts
                            Case 3
                                Select Case giGarmentType
                                    ' With front-dart code 3, the united, slant-seam and cowl
                                    ' garment types take 1.5 hips; the rest take one hip.
                                    Case eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Cowl
                                        dpOffset.X = -(dHip * 1.5)
                                        dpOffset.Y = 0
                                    Case Else
                                        dpOffset.X = -(dHip)
                                        dpOffset.Y = 0
                                End Select
                            Case 11
                                ' Code 11 ignores the hip: component flag 2 gives eight times the
                                ' flare, any other flag six times.
                                If giComponentFlag = 2 Then
                                    dpOffset.X = -udtSetting.HemFlare * 8
                                    dpOffset.Y = 0
                                Else
                                    dpOffset.X = -udtSetting.HemFlare * 6
                                    dpOffset.Y = 0
                                End If
                            Case 13
                                dpOffset.X = -(dHip + 4)
                                dpOffset.Y = 0
                            Case Else
                                ' A scarf-hem hem shape adds a fixed 10 to the hip.
                                Select Case udtStyleText.HemShape
                                    Case "Scarf Hem"
                                        dpOffset.X = -(dHip + 10)
                                        dpOffset.Y = 0
                                    Case Else
                                        ' Component flag 2 chooses by upper style, with capes
                                        ' taking the widest shifts.
                                        If giComponentFlag = 2 Then
                                            Select Case udtStyleText.UStyle
                                                Case "Classic Vest"
                                                    dpOffset.X = -dHip
                                                    dpOffset.Y = 0
                                                Case "Belissima Cape"
                                                    dpOffset.X = -(dHip * 1.5)
                                                    dpOffset.Y = 0
                                                Case "Cape"
                                                    dpOffset.X = -(dHip * 2)
                                                    dpOffset.Y = 0
                                                Case Else
                                                    dpOffset.X = -(dHip + 3)
                                                    dpOffset.Y = 0
                                            End Select
                                        Else
                                            Select Case udtStyleText.UStyle
                                                Case "Slant Seam", "Cape"
                                                    dpOffset.X = -(dHip * 2)
                                                    dpOffset.Y = 0
                                                Case Else
                                                    ' All front-dart codes in this branch give the same
                                                    ' one-hip shift.
                                                    Select Case udtStyle.FDarts
                                                        Case 3, 8, 9, 12
                                                            dpOffset.X = -dHip
                                                            dpOffset.Y = 0
                                                        Case 13
                                                            dpOffset.X = -dHip
                                                            dpOffset.Y = 0
                                                        Case Else
                                                            dpOffset.X = -dHip
                                                            dpOffset.Y = 0

                                                    End Select
                                            End Select
                                        End If
                                End Select
                        End Select
                    Case eSweep.BackHigh
                        ' A back-high sweep adds flare by front-dart code: 1.5 flares for the
                        ' first group, 2 for code 13, 1 otherwise.
                        Select Case udtStyle.FDarts
                            Case 3, 8, 9, 12
                                dpOffset.X = -(dHip + udtSetting.HemFlare * 1.5)
                                dpOffset.Y = 0
                            Case 13
                                dpOffset.X = -(dHip + udtSetting.HemFlare * 2)
                                dpOffset.Y = 0
                            Case Else
                                dpOffset.X = -(dHip + udtSetting.HemFlare)
                                dpOffset.Y = 0
                        End Select
                End Select
                ' A side-seam box pleat adds four pleat widths for drape or both-sides back darts,
                ' otherwise one pleat width plus 2.
                If udtStyle.SsBoxPleat Then
                    Select Case udtStyle.BDarts
                        Case eDarts.DrapeBothSides, eDarts.DrapeRight, eDarts.DrapeLeft, eDarts.BothSides
                            dpOffset.X = dpOffset.X - (udtSetting.PleatWidth * 4)
                        Case Else
                            dpOffset.X = dpOffset.X - (udtSetting.PleatWidth + 2)
                    End Select
                End If
        End Select
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub AlignPieces(ByVal lLayerNum As Integer, ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d, ByVal dpP3 As Point2d)
        ' Selects every entity on one layer and hands the selection to AlignSelectedBP with the
        ' four given points. Limiting the filter to the layer makes SelectAll pick only that
        ' piece. On an exception only GeneralError runs, so the filter and preview mode stay as
        ' they were at the point of failure.
        Try
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.SetLayer(-1, lLayerNum)
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()
            AlignSelectedBP(dpP0, dpP1, dpP2, dpP3)
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)
        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentMethod, ex)
        End Try
    End Sub

    ''***************************************************************************
    ''***************************************************************************
    Friend Sub AddSeams(ByVal lLayerNum As Integer, ByVal lLayerColor As System.Drawing.Color, Optional ByVal Mitre As Boolean = True)
        ' Builds a seam allowance around the selected outline and puts it on the same layer in
        ' colSeams. The filter matches both layer and lLayerColor, so only entities of that colour
        ' on the layer are used. Mitre is passed straight to the CAD call.
        Dim lNewLayerNum As Integer = -1
        Dim lNewLayerColor As Drawing.Color
        Dim dArea As Double = 0.0
        Try
            lNewLayerNum = lLayerNum
            lNewLayerColor = colSeams
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.SetLayer(-1, lLayerNum)
            ' Unlike the other layer operations, this filter also uses the colour argument, so
            ' outline entities in other colours are left out.
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, lLayerColor, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()
            gActiveCAD.SetSeamAllowanceColor(lNewLayerColor)
            gActiveCAD.SetSeamAllowanceLayer(lNewLayerNum)
            ' The allowance width is always the global seam allowance setting.
            dArea = gActiveCAD.CreateSeamAllowanceWithAreaFromSelected(udtSetting.SeamAll, Mitre)
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)
        Catch ex As Exception
            ' The catch reports the error and then clears the filter, deselects and restores
            ' preview, so a failure does not leave the drawing filtered.
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentMethod, ex)
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            gActiveCAD.DeSelectAll()
            gActiveCAD.SetPreviewMode(True)
        End Try
    End Sub

    ''***************************************************************************
    ''***************************************************************************
    Friend Sub MoveSelectedPiece(ByVal lLayerNum As Integer, ByVal MovePt1 As Point2d, ByVal MovePt2 As Point2d)
        ' Moves every entity on one layer from MovePt1 to MovePt2. The move runs only when
        ' SelectAll reports success. Preview mode is not switched off at the start, but is
        ' switched on at the end.
        Try
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.SetLayer(-1, lLayerNum)
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()

            If bReturnVal Then MoveSelectedBP(MovePt1, MovePt2)
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)
        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentMethod, ex)
        End Try
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub SeparatePieces(ByVal lLayerNum As Integer, ByVal MovePt As Point2d)
        ' Moves a whole layer from BasePt, a freshly created Point2d, to MovePt. It runs only when
        ' release mode or the separate-pieces flag is set; with both off it returns before any
        ' change.
        Dim BasePt As New Point2d
        If Not gbReleaseMode And Not gbSeparatePieces Then Exit Sub
        Try
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.SetLayer(-1, lLayerNum)
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()

            ' The move is skipped when SelectAll reports failure, but the filter is still cleared
            ' afterwards.
            If bReturnVal Then MoveSelectedBP(BasePt, MovePt)
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)
            ' For layer numbers 104 and 112 the target point is also kept in gdSloperXOffset and
            ' gdSloperYOffset for other code to read.
            If lLayerNum = 104 Or lLayerNum = 112 Then
                gdSloperXOffset = MovePt.X
                gdSloperYOffset = MovePt.Y
            End If
        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentMethod, ex)
        End Try
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawMarkings(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Adds one line and colours it with the marking colour. gActiveCAD.Last returns the handle
        ' of the entity just added, and the handle is made current before SetColor.
        Dim EHandle As Long = -1
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub
    ''' <summary>
    ''' Arc counterpart of DrawMarkings: the three points go to AddArcBP and the new arc gets the
    ''' marking colour.
    ''' </summary>
    Friend Sub DrawArcMarkings(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim EHandle As Long = -1
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawNotch(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Same steps as DrawMarkings; notches and markings share one colour.
        Dim EHandle As Long = -1
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawWaistline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Same steps as DrawMarkings; waistlines are drawn in the marking colour.
        Dim EHandle As Long = -1
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawDartLegNew(ByVal DartPoint As Point2d, ByVal dpP1 As Point2d, ByVal DartType As Integer, ByVal PieceType As Integer)
        ' Every listed dart-type and piece-type pair adds the same line from the dart point. For
        ' any other pair no line is added, and the Last and SetColor steps act on whatever entity
        ' was added before.
        Dim EHandle As Long = -1
        Select Case DartType
            Case eDartType.Single
                Select Case PieceType
                    Case ePieceType.Front
                        AddLineBP(DartPoint, dpP1)
                    Case ePieceType.Back
                        AddLineBP(DartPoint, dpP1)
                End Select
            Case eDartType.Double
                Select Case PieceType
                    Case ePieceType.Front
                        AddLineBP(DartPoint, dpP1)
                    Case ePieceType.Back
                        AddLineBP(DartPoint, dpP1)
                End Select
        End Select
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    ''' <summary>
    ''' Arc form of a dart leg, in the marking colour.
    ''' </summary>
    Friend Sub DrawCurvedUpperDartLeg(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim EHandle As Long = -1
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawDartLeg(ByVal DartPoint As Point2d, ByVal dpP1 As Point2d)
        ' Plain dart leg: one marking-coloured line from the dart point.
        Dim EHandle As Long = -1
        AddLineBP(DartPoint, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawWaistPleat(ByVal DartPoint As Point2d, ByVal dpP1 As Point2d)
        ' Waist pleat mark: one marking-coloured line, drawn the same way as a dart leg.
        Dim EHandle As Long = -1
        AddLineBP(DartPoint, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawWaistDartLeg(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim EHandle As Long = -1
        ' This local hides the module field of the same name, so this method's CAD result is not
        ' shared.
        Dim bReturnVal As Boolean = False

        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawDartCenter(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Dart centre line, in the marking colour.
        Dim EHandle As Long = -1
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawPleatCenter(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Pleat centre lines get the pleat colour and line type 41, so they look different from
        ' solid markings.
        Dim EHandle As Long = -1
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colPleats)
        gActiveCAD.SetLineType(EHandle, 41)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawCF(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        Dim EHandle As Long = -1
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawVerticalCenterSeams(ByVal dpP0 As Point2d, ByVal dSeamAll As Double, ByVal bAdd As Boolean, ByVal iIncrement As Double)
        ' Draws a vertical seam mark of length dSeamAll × iIncrement from dpP0, in positive Y when
        ' bAdd is True and negative Y otherwise. Example: dSeamAll 0.5, iIncrement 2 gives a line
        ' one unit long.
        Const ADD As Boolean = True
        Const SUBTRACT As Boolean = False
        Dim EHandle As Long = -1
        Dim SeamPt As New Point2d

        Select Case bAdd
            Case ADD
                SeamPt.X = dpP0.X
                SeamPt.Y = dpP0.Y + (dSeamAll * iIncrement)
            Case Else
                SeamPt.X = dpP0.X
                SeamPt.Y = dpP0.Y - (dSeamAll * iIncrement)
        End Select
        AddLineBP(dpP0, SeamPt)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawHorzCenterSeams(ByVal dpP0 As Point2d, ByVal dSeamAll As Double, ByVal bAdd As Boolean, ByVal iIncrement As Double)
        ' Horizontal counterpart: the mark runs dSeamAll × iIncrement along positive X when bAdd
        ' is True, negative X otherwise.
        Const ADD As Boolean = True
        Const SUBTRACT As Boolean = False
        Dim EHandle As Long = -1
        Dim SeamPt As New Point2d

        Select Case bAdd
            Case ADD
                SeamPt.X = dpP0.X + (dSeamAll * iIncrement)
                SeamPt.Y = dpP0.Y
            Case Else
                SeamPt.X = dpP0.X - (dSeamAll * iIncrement)
                SeamPt.Y = dpP0.Y
        End Select
        AddLineBP(dpP0, SeamPt)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawDiagonalCenterSeams(ByVal dpP0 As Point2d, ByVal dSeamAll As Double, ByVal bAdd As Boolean, ByVal dAngle As Double, ByVal iIncrement As Double)
        ' The straight offset point only gives LinePt a direction. LinePt writes the result back
        ' into SeamPt using length dSeamAll, without iIncrement, and dAngle in radians, negated in
        ' the subtract case.
        Const ADD As Boolean = True
        Const SUBTRACT As Boolean = False
        Dim EHandle As Long = -1
        Dim SeamPt As New Point2d

        Select Case bAdd
            Case ADD
                SeamPt.X = dpP0.X
                SeamPt.Y = dpP0.Y + (dSeamAll * iIncrement)
                LinePt(dpP0, SeamPt, (dSeamAll), DEG2RAD(dAngle), SeamPt)
            Case Else
                SeamPt.X = dpP0.X
                SeamPt.Y = dpP0.Y - (dSeamAll * iIncrement)
                LinePt(dpP0, SeamPt, (dSeamAll), -(DEG2RAD(dAngle)), SeamPt)
        End Select
        AddLineBP(dpP0, SeamPt)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawBackDiagonalCenterSeams(ByVal dpP0 As Point2d, ByVal dSeamAll As Double, ByVal bAdd As Boolean, ByVal iIncrement As Double)
        ' Same as the diagonal mark but with the fixed angle gd45Angle; here the add case uses the
        ' negative angle and the subtract case the positive one.
        Const ADD As Boolean = True
        Const SUBTRACT As Boolean = False
        Dim EHandle As Long = -1
        Dim SeamPt As New Point2d

        Select Case bAdd
            Case ADD
                SeamPt.X = dpP0.X
                SeamPt.Y = dpP0.Y + (dSeamAll * iIncrement)
                LinePt(dpP0, SeamPt, (dSeamAll), -(gd45Angle), SeamPt)
            Case Else
                SeamPt.X = dpP0.X
                SeamPt.Y = dpP0.Y - (dSeamAll * iIncrement)
                LinePt(dpP0, SeamPt, (dSeamAll), (gd45Angle), SeamPt)
        End Select
        AddLineBP(dpP0, SeamPt)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawCB(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Centre back line, in the marking colour.
        Dim EHandle As Long = -1
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawHemline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Hemlines use colHemline, unlike the marking helpers.
        Dim EHandle As Long = -1
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colHemline)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawHemlineCurve(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        ' Arc form of the hemline, in colHemline.
        Dim EHandle As Long = -1
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colHemline)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawHemlineSeam(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Hem seam-allowance lines use colHemlineSeam; the Finish routines and kick-pleat routines
        ' draw through this helper.
        Dim EHandle As Long = -1
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colHemlineSeam)
    End Sub

    ''' <summary>
    ''' Arc form of the hem seam-allowance line.
    ''' </summary>
    Friend Sub DrawHemlineSeamCurve(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dpP2 As Point2d)
        Dim EHandle As Long = -1
        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colHemlineSeam)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawGrainline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Draws a straight grainline with an arrowhead at each end. Like SeparatePieces, it draws
        ' nothing unless release mode or the separate-pieces flag is set.
        Dim EHandle As Long = -1
        If Not gbReleaseMode And Not gbSeparatePieces Then Exit Sub
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colGrainline)
        DrawGrainlineArrows(dpP0, dpP1, colGrainline)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawBiasGrainline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dAngle As Double)
        ' Redraws the given grainline turned by dAngle about its midpoint, keeping its length.
        ' Example: a 10-unit line gets two 5-unit halves from the midpoint. The endpoints are
        ' ByVal, so the caller's points are unchanged. The line is not coloured here;
        ' SetBiasLineXData is applied to it, and the arrows use colBiasGrainline. There is no
        ' release-mode check.
        Dim EHandle As Long = -1
        Dim dLength As Double = 0.0
        Dim dpMid As New Point2d

        dLength = LINELENGTH(dpP0, dpP1)
        LocateMid(dpP0, dpP1, dpMid)
        ' Each endpoint is placed half the length from the midpoint, measured from the direction
        ' toward the old endpoint and turned by dAngle.
        LinePt(dpMid, dpP0, dLength / 2, (dAngle), dpP0)
        LinePt(dpMid, dpP1, dLength / 2, (dAngle), dpP1)
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        SetBiasLineXData(EHandle)

        DrawGrainlineArrows(dpP0, dpP1, colBiasGrainline)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawGrainlineArrows(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal LayerColor As Drawing.Color)
        ' Draws two 0.25-long strokes at ±gd45Angle at each end of the line. dDistance stays 0, so
        ' each arrowhead's tip sits exactly on an endpoint. Example: for (0, 0)-(0, 10) the first
        ' tip is at (0, 0) and the direction point is (0, 0.25).
        Dim EHandle As Long = -1
        Dim dpL0 As New Point2d
        Dim dpL1 As New Point2d
        Dim dpL2 As New Point2d
        Dim dpL3 As New Point2d
        Dim dDistance As Double = 0.0

        ' dpL0 is the tip and dpL1 a point 0.25 further along the line; LinePt uses the pair as
        ' the direction for the two strokes.
        Locate(dpP0, dpP1, dDistance, dpL0)
        Locate(dpP0, dpP1, dDistance + 0.25, dpL1)
        LinePt(dpL0, dpL1, 0.25, (gd45Angle), dpL2)
        LinePt(dpL0, dpL1, 0.25, -(gd45Angle), dpL3)
        AddLineBP(dpL0, dpL2)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, LayerColor)

        AddLineBP(dpL0, dpL3)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, LayerColor)

        ' The same construction from the other end, with the points swapped so the strokes point
        ' back along the line.
        Locate(dpP1, dpP0, dDistance, dpL0)
        Locate(dpP1, dpP0, dDistance + 0.25, dpL1)
        LinePt(dpL0, dpL1, 0.25, (gd45Angle), dpL2)
        LinePt(dpL0, dpL1, 0.25, -(gd45Angle), dpL3)
        AddLineBP(dpL0, dpL2)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, LayerColor)

        AddLineBP(dpL0, dpL3)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, LayerColor)

    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawCircleMarking(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Circle marking from a centre and a second point given by the caller, in the marking
        ' colour.
        Dim EHandle As Long = -1
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub CircleMarking(ByVal dpP0 As Point2d)
        ' Fixed-size circle: the second point lies 0.125 from the centre in negative Y.
        Dim EHandle As Long = -1
        Dim dpP1 As New Point2d

        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.125
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub EaseCircleMarking(ByVal dpP0 As Point2d)
        ' Smaller ease circle: the second point is 0.06 from the centre.
        Dim EHandle As Long = -1
        Dim dpP1 As New Point2d

        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 0.06
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub FilledEaseCircleMarking(ByVal CenterPt As Point2d)
        ' Ease circle of 0.06 with a cross through the centre whose arms reach the circle's edge
        ' on each axis.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.06
        AddCircleBP(CenterPt, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - 0.06
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.06
        dpP1.Y = CenterPt.Y
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.06
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.06
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub EaseRectangleMarking(ByVal CenterPt As Point2d)
        ' Square of side 0.12 centred on CenterPt, drawn as four separate lines: top, left, right,
        ' bottom.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        dpP0.X = CenterPt.X - 0.06
        dpP0.Y = CenterPt.Y + 0.06
        dpP1.X = CenterPt.X + 0.06
        dpP1.Y = CenterPt.Y + 0.06
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - 0.06
        dpP0.Y = CenterPt.Y + 0.06
        dpP1.X = CenterPt.X - 0.06
        dpP1.Y = CenterPt.Y - 0.06
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X + 0.06
        dpP0.Y = CenterPt.Y + 0.06
        dpP1.X = CenterPt.X + 0.06
        dpP1.Y = CenterPt.Y - 0.06
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - 0.06
        dpP0.Y = CenterPt.Y - 0.06
        dpP1.X = CenterPt.X + 0.06
        dpP1.Y = CenterPt.Y - 0.06
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub FilledCircleMarking(ByVal CenterPt As Point2d)
        ' Circle of 0.125 plus horizontal and vertical lines through the centre, each 0.25 long.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.125
        AddCircleBP(CenterPt, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawXMarking(ByVal CenterPt As Point2d)
        ' X of two diagonals spanning a 0.25 square centred on CenterPt.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X + 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y + 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub RectangleMarking(ByVal CenterPt As Point2d)
        ' Square of side 0.25 centred on CenterPt, drawn as four separate lines.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y - 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X + 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub PrintRectangle()
        ' Draws a 2 by 2 test square with a label for checking print scale. With a non-empty
        ' drawing, the square's centre goes one unit past the right edge of the zoom extents at Y
        ' 0; an empty drawing leaves dpP0 as created. The layer and colour are set once before
        ' drawing, and no per-entity colour is set.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d
        Dim dpP2 As New Point2d
        Dim dpZMin As New Point2d
        Dim dpZMax As New Point2d

        gActiveCAD.SetLayer(-1, eaLayers.PRINT_RECTANGLE)
        gActiveCAD.SetColor(-1, colMarking)
        ' Selecting everything and zooming to it is only a way to read the drawing's extents
        ' through GetCurrentZoomBP.
        If Not gActiveCAD.IsDrawingEmpty Then
            bReturnVal = gActiveCAD.SelectAll
            gActiveCAD.ZoomSelectedTool()
            GetCurrentZoomBP(dpZMin, dpZMax)
            dpP0.X = dpZMax.X + 1
            dpP0.Y = 0
        End If
        'horz lower
        dpP1.X = dpP0.X - 1
        ' Each edge runs from centre minus 1 to centre plus 1, so the square's side is 2.
        dpP1.Y = dpP0.Y + 1
        dpP2.X = dpP0.X + 1
        dpP2.Y = dpP0.Y + 1
        AddLineBP(dpP1, dpP2)
        'vert left
        dpP1.X = dpP0.X - 1
        dpP1.Y = dpP0.Y + 1
        dpP2.X = dpP0.X - 1
        dpP2.Y = dpP0.Y - 1
        AddLineBP(dpP1, dpP2)
        'vert right
        dpP1.X = dpP0.X + 1
        dpP1.Y = dpP0.Y + 1
        dpP2.X = dpP0.X + 1
        dpP2.Y = dpP0.Y - 1
        AddLineBP(dpP1, dpP2)
        'horz top
        dpP1.X = dpP0.X - 1
        dpP1.Y = dpP0.Y - 1
        dpP2.X = dpP0.X + 1
        dpP2.Y = dpP0.Y - 1
        AddLineBP(dpP1, dpP2)

        dpP1.X = dpP0.X - 1 / 2
        dpP1.Y = dpP0.Y
        ' gsPieceName is a shared global; the label text overwrites whatever piece name it held
        ' before this call.
        gsPieceName = "Print Test"
        AddText(dpP1, gsPieceName, 0, udtText.TextHeight)

        ' The second label sits a quarter unit below the first in Y.
        dpP1.Y = dpP0.Y - 1 / 4
        gsPieceName = "2 in, (5 cm)"
        AddText(dpP1, gsPieceName, 0, udtText.TextHeight)

        bReturnVal = gActiveCAD.DeSelectAll
        gActiveCAD.ZoomAllTool()
        ' ZoomAllTool shows the whole drawing, square included, before CreateBlocks runs.
        CreateBlocks(gActiveCAD)

    End Sub
    '***************************************************************************
    '***************************************************************************
    Friend Sub FilledRectangleMarking(ByVal CenterPt As Point2d)
        ' Square of side 0.25 with both diagonals, so six marking-coloured lines.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y - 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X + 0.125
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X + 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y + 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawDiamondMarking(ByVal CenterPt As Point2d)
        ' Diamond of four edges joining points 0.125 from the centre on each axis, plus both axes;
        ' each line goes through DrawMarkings for its colour.
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y
        DrawMarkings(dpP0, dpP1)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        DrawMarkings(dpP0, dpP1)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y
        DrawMarkings(dpP0, dpP1)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        DrawMarkings(dpP0, dpP1)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + 0.125
        DrawMarkings(dpP0, dpP1)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        DrawMarkings(dpP0, dpP1)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawTriangleMarking(ByVal CenterPt As Point2d)
        ' Triangle with apex 0.125 above the centre in Y and a base 0.25 wide at 0.125 below.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y - 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y - 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawFrontKickPleat(ByVal FinLength As Double)
        ' Draws the front kick pleat outline as three hem-seam lines: a top at FinLength +
        ' KickPleatHeight from X SeamAll to PleatWidth, a vertical at PleatWidth, and a bottom
        ' back to SeamAll. Example: FinLength 30, height 8, SeamAll 0.5, PleatWidth 2, hem 1.5,
        ' CfExtension 0 gives (0.5, 38)-(2, 38), (2, 28.5)-(2, 38), (2, 28.5)-(0.5, 28.5).
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d
        Dim dKickPleatHeight As Double = 0.0
        Dim dHemAllowance As Double = 0.0
        ' The layer and colour for the new lines follow the garment type; types not listed keep
        ' whatever layer is current.
        Select Case giGarmentType
            Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Cowl
                gActiveCAD.SetLayer(-1, eaLayers.U_FRONT)
                gActiveCAD.SetColor(-1, colUFront)
            Case eGarmentType.Pants, eGarmentType.Skirt, eGarmentType.Romper
                gActiveCAD.SetLayer(-1, eaLayers.L_FRONT)
                gActiveCAD.SetColor(-1, colLFront)
            Case eGarmentType.Cardigan, eGarmentType.Coveralls, eGarmentType.Lehenga
                gActiveCAD.SetLayer(-1, eaLayers.L_FRONT)
                gActiveCAD.SetColor(-1, colLFront)
            Case Else
        End Select

        Select Case udtStyle.HemShape
            ' Shaped hems use the seam allowance as the hem depth.
            Case eHemShape.RoundedPoint, eHemShape.Bell, eHemShape.SplitAndDouble, eHemShape.SplitAndDoubleExtended, eHemShape.Scarf, eHemShape.Scallop
                dHemAllowance = udtSetting.SeamAll
            Case Else
                ' Straight-type hems use the hem width, but a zero seam allowance means no hem
                ' depth at all.
                If udtSetting.SeamAll > 0.0 Then
                    dHemAllowance = udtSetting.HemWidth
                Else
                    dHemAllowance = 0.0
                End If
        End Select

        ' The Scarf Hem lower style overrides the hem-shape choice with the seam allowance.
        Select Case udtStyleText.LStyle
            Case "Scarf Hem"
                dHemAllowance = udtSetting.SeamAll
        End Select

        dKickPleatHeight = udtSetting.KickPleatHeight
        dpP0.X = udtSetting.SeamAll
        dpP0.Y = FinLength + dKickPleatHeight
        dpP1.X = udtSetting.PleatWidth
        dpP1.Y = FinLength + dKickPleatHeight
        DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = udtSetting.PleatWidth
        ' The pleat bottom sits below the finished length by the hem depth and the centre-front
        ' extension.
        dpP0.Y = FinLength - dHemAllowance - udtSetting.CfExtension
        dpP1.X = udtSetting.PleatWidth
        dpP1.Y = FinLength + dKickPleatHeight
        DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = udtSetting.PleatWidth
        dpP0.Y = FinLength - dHemAllowance - udtSetting.CfExtension
        dpP1.X = udtSetting.SeamAll
        dpP1.Y = FinLength - dHemAllowance - udtSetting.CfExtension
        DrawHemlineSeam(dpP0, dpP1)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawBackKickPleat(ByVal FinLength As Double)
        ' Back kick pleat: the front outline mirrored into negative X beyond gdBodyWidth, plus a
        ' fourth line at the seam-allowance edge. FinLength is ByVal, so the hem-shape adjustments
        ' below change only the local copy.
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d
        Dim dKickPleatHeight As Double = 0.0
        Dim dHemAllowance As Double = 0.0
        ' As for the front, garment types not listed keep the current layer.
        Select Case giGarmentType
            Case eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Cowl
                gActiveCAD.SetLayer(-1, eaLayers.U_BACK)
                gActiveCAD.SetColor(-1, colUBack)
            Case eGarmentType.Pants, eGarmentType.Skirt, eGarmentType.Romper
                gActiveCAD.SetLayer(-1, eaLayers.L_BACK)
                gActiveCAD.SetColor(-1, colLBack)
            Case eGarmentType.Cardigan, eGarmentType.Coveralls, eGarmentType.Lehenga
                gActiveCAD.SetLayer(-1, eaLayers.L_BACK)
                gActiveCAD.SetColor(-1, colLBack)

            Case Else
        End Select

        Select Case udtStyle.HemShape
            Case eHemShape.SplitAndDouble
                dHemAllowance = udtSetting.SeamAll
            ' An extended split hem lengthens the pleat by the front hem depth; scarf and scallop
            ' hems shorten it by the same amount.
            Case eHemShape.SplitAndDoubleExtended
                FinLength = FinLength + udtSetting.FrontHemDepth
                dHemAllowance = udtSetting.SeamAll
            Case eHemShape.Scarf, eHemShape.Scallop
                FinLength = FinLength - udtSetting.FrontHemDepth
                dHemAllowance = udtSetting.SeamAll
            Case eHemShape.RoundedPoint, eHemShape.Bell
                dHemAllowance = udtSetting.SeamAll
            Case Else
                If udtSetting.SeamAll > 0.0 Then
                    dHemAllowance = udtSetting.HemWidth
                Else
                    dHemAllowance = 0.0
                End If
        End Select

        Select Case udtStyleText.LStyle
            Case "Scarf Hem"
                dHemAllowance = udtSetting.SeamAll
        End Select

        dKickPleatHeight = udtSetting.KickPleatHeight
        ' A side-fold back starts the pleat top at the body width itself, without the seam
        ' allowance.
        Select Case udtStyle.CbBackStyle
            Case eBackPanel.SideFold
                dpP0.X = -gdBodyWidth
            Case Else
                dpP0.X = -(gdBodyWidth + udtSetting.SeamAll)
        End Select
        dpP0.Y = FinLength + dKickPleatHeight
        dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP1.Y = FinLength + dKickPleatHeight
        DrawHemlineSeam(dpP0, dpP1)


        dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP0.Y = FinLength - dHemAllowance - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP1.Y = FinLength + dKickPleatHeight
        DrawHemlineSeam(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth + udtSetting.PleatWidth)
        dpP0.Y = FinLength - dHemAllowance - udtSetting.CbExtension
        dpP1.X = -gdBodyWidth
        dpP1.Y = FinLength - dHemAllowance - udtSetting.CbExtension
        DrawHemlineSeam(dpP0, dpP1)

        ' The fourth line is a vertical on the seam-allowance edge, one hem depth long, ending at
        ' the pleat bottom.
        dpP0.X = -(gdBodyWidth + udtSetting.SeamAll)
        dpP0.Y = FinLength - udtSetting.CbExtension
        dpP1.X = -(gdBodyWidth + udtSetting.SeamAll)
        dpP1.Y = FinLength - dHemAllowance - udtSetting.CbExtension
        DrawHemlineSeam(dpP0, dpP1)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub GetSelectedLengths()
        ' Sums the lengths of the selected lines, arcs and circles and shows the total in the
        ' status bar. A selected symbol adds nothing but records its name. The total is also kept
        ' in gdObjLength for other code.
        Dim bReturnVal As Boolean = True
        Dim lObjHandle As Long = -1
        Dim dEntityLength As Double = 0.0
        Dim dEntityArea As Double = 0.0
        Dim dCircleCirc As Double = 0.0
        Dim iObjKind As Long = -1
        Dim dTotalLength As Double = 0.0
        Dim lSelectionCount As Long = 0
        Dim i As Long = 0
        Dim sLength As String = ""
        Dim lLayer As Long = -1
        Dim sSymbol As String = ""

        ' The total is reset first so a previous measurement never carries over.
        gdObjLength = 0.0   'clear last measurement from garment....Set to zero for all other pieces

        ' The loop runs exactly GetSelectionCount times, calling NextSelected after each entity.
        lSelectionCount = gActiveCAD.GetSelectionCount
        bReturnVal = gActiveCAD.FirstSelected(lObjHandle)
        For i = 0 To lSelectionCount - 1
            iObjKind = gActiveCAD.GetKind(lObjHandle)
            lLayer = gActiveCAD.GetLayer(lObjHandle)
            dEntityLength = 0.0
            dEntityArea = 0.0
            dCircleCirc = 0.0
            If iObjKind = ModEntities.kLine Then
                bReturnVal = gActiveCAD.EntityLength(lObjHandle, dEntityLength)
                dEntityArea = 0.0
                dCircleCirc = 0.0
            ElseIf iObjKind = ModEntities.kArc Then
                ' Arc lengths are collected in dEntityArea; all three variables are summed, so
                ' each entity kind adds its own length.
                bReturnVal = gActiveCAD.EntityLength(lObjHandle, dEntityArea)
                dEntityLength = 0.0
                dCircleCirc = 0.0
            ElseIf iObjKind = ModEntities.kCircle Then
                bReturnVal = gActiveCAD.EntityLength(lObjHandle, dCircleCirc)
                dEntityArea = 0.0
                dEntityLength = 0.0
            ElseIf iObjKind = ModEntities.kSymbol Then
                ' Symbols contribute no length; only their name is kept for the caption.
                sSymbol = gActiveCAD.GetSymbolName(lObjHandle)
            End If
            dTotalLength = dTotalLength + dEntityLength + dEntityArea + dCircleCirc
            bReturnVal = gActiveCAD.NextSelected(lObjHandle)
        Next i
        gdObjLength = dTotalLength
        ' Outside release mode the total is shown in inches, with a cm figure added when iUnits is
        ' 1. In release mode it is converted by dUnits and labelled with sUnitsAbr. Example: total
        ' 10 and dUnits 2.54 give 25.4 followed by the abbreviation.
        If Not gbReleaseMode Then
            sLength = Math.Round(dTotalLength, 3).ToString & " in"
            If udtGlobal.iUnits = 1 Then sLength = sLength & " " & Math.Round(dTotalLength * udtGlobal.dUnits, 3).ToString & " cm"
        Else
            sLength = Math.Round((dTotalLength * udtGlobal.dUnits), 3).ToString & " " & udtGlobal.sUnitsAbr
        End If

        ' iObjKind holds the kind of the last entity visited, so the symbol name is shown only
        ' when that entity was a symbol. With nothing selected it stays -1 and the length is
        ' shown.
        If iObjKind = ModEntities.kSymbol Then
            frmMain.sbShowMeas.Caption = sSymbol
        Else
            frmMain.sbShowMeas.Caption = sLength
        End If
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub GetFrontSymbolName()
        ' Reads the front drawing's selection and shows a symbol name in the status bar when the
        ' last selected entity is a symbol.
        Dim bReturnVal As Boolean = False
        Dim lObjHandle As Long = -1
        Dim iObjKind As Long = -1
        Dim lSelectionCount As Long = 0
        Dim i As Long = 0
        Dim sSymbol As String = ""

        lSelectionCount = gsDrawFrontCAD.GetSelectionCount
        bReturnVal = gsDrawFrontCAD.FirstSelected(lObjHandle)
        For i = 0 To lSelectionCount - 1
            iObjKind = gsDrawFrontCAD.GetKind(lObjHandle)
            If iObjKind = ModEntities.kSymbol Then
                sSymbol = gsDrawFrontCAD.GetSymbolName(lObjHandle)
            End If
            bReturnVal = gsDrawFrontCAD.NextSelected(lObjHandle)
        Next i

        ' The status item is made visible on every call, even when no symbol name is shown.
        frmMain.sbShowMeas.Visibility = DevExpress.XtraBars.BarItemVisibility.Always
        If iObjKind = ModEntities.kSymbol Then
            frmMain.sbShowMeas.Caption = sSymbol
        End If
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub GetBackSymbolName()
        ' Back-drawing counterpart of GetFrontSymbolName; it does not change the status item's
        ' visibility.
        Dim bReturnVal As Boolean = False
        Dim lObjHandle As Long = -1
        Dim iObjKind As Long = -1
        Dim lSelectionCount As Long = 0
        Dim i As Long = 0
        Dim sSymbol As String = ""

        lSelectionCount = gsDrawBackCAD.GetSelectionCount
        bReturnVal = gsDrawBackCAD.FirstSelected(lObjHandle)
        For i = 0 To lSelectionCount - 1
            iObjKind = gsDrawBackCAD.GetKind(lObjHandle)
            If iObjKind = ModEntities.kSymbol Then
                sSymbol = gsDrawBackCAD.GetSymbolName(lObjHandle)
            End If
            bReturnVal = gsDrawBackCAD.NextSelected(lObjHandle)
        Next i

        If iObjKind = ModEntities.kSymbol Then
            frmMain.sbShowMeas.Caption = sSymbol
        End If
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawBustPt(ByVal BustAdj As Double)
        ' Circle of 0.125 at the front dart point returned by GetFrontDartPoint. BustAdj is not
        ' read in this method.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d
        Dim dpP2 As New Point2d

        GetFrontDartPoint(dpP0, dpP1)
        dpP2.X = dpP0.X
        dpP2.Y = dpP0.Y - 0.125
        AddCircleBP(dpP0, dpP2)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawSloperBustPt(ByVal BustAdj As Double)
        ' Sloper bust point circle in the sloper colour. Example: Cf 14, ShldBust 10, BustAdj 0.5
        ' gives Y 14 + 2.75 - 10 + 0.5 = 7.25, at X equal to minus the bust apex.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d, dpP1 As New Point2d

        dpP0.X = -(udtShell.BustApex / 1)
        dpP0.Y = udtMeas.Cf + 2.75 - udtShell.ShldBust + BustAdj
        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - 1 / 8
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colSloper)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub FlipSelectedVertical(ByVal lLayerNum As Integer)
        ' Mirrors one layer's piece about a vertical line through the centre of its extents, so it
        ' is reversed left to right in place. The extents are read by zooming to the selection;
        ' ZoomPreviousTool restores the earlier view afterwards.
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d
        Dim dpP2 As New Point2d
        Dim dpP3 As New Point2d
        Dim bReturnVal As Boolean = False

        Try

            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.SetLayer(-1, lLayerNum)
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()

            gActiveCAD.ZoomSelectedTool()
            GetCurrentZoomBP(dpP0, dpP1)
            ' Example: extents (-10, 0) to (0, 30) give a centre of (-5, 15) and a mirror line to
            ' (-5, 16).
            dpP2.X = dpP0.X + ((dpP1.X - dpP0.X) / 2)
            dpP2.Y = dpP0.Y + ((dpP1.Y - dpP0.Y) / 2)
            dpP3.X = dpP2.X
            dpP3.Y = dpP2.Y + 1

            MirrorSelectedBP(dpP2, dpP3, False)

            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.ZoomPreviousTool()
            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)
            ' No user tool stays active after the flip.
            glCurrUserTool = eToolConstants.NoTool

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentMethod, ex)
        End Try
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub FlipSelectedHorizontal(ByVal lLayerNum As Integer)
        ' Same steps as FlipSelectedVertical, but the second mirror point is offset in X, so the
        ' mirror line is horizontal and the piece is reversed top to bottom.
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d
        Dim dpP2 As New Point2d
        Dim dpP3 As New Point2d
        Dim bReturnVal As Boolean = False

        Try
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.SetLayer(-1, lLayerNum)
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()

            gActiveCAD.ZoomSelectedTool()
            GetCurrentZoomBP(dpP0, dpP1)
            dpP2.X = dpP0.X + ((dpP1.X - dpP0.X) / 2)
            dpP2.Y = dpP0.Y + ((dpP1.Y - dpP0.Y) / 2)
            dpP3.X = dpP2.X + 1
            dpP3.Y = dpP2.Y

            MirrorSelectedBP(dpP2, dpP3, False)

            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.ZoomPreviousTool()
            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)
            glCurrUserTool = eToolConstants.NoTool

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentMethod, ex)
        End Try
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub FlipVerticalForPrint()
        ' Mirrors everything, not one layer, about a vertical line through the centre of the whole
        ' drawing. CADAll does the selecting while gActiveCAD is checked for a selection, so the
        ' mirror runs only when the active drawing has something selected.
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d
        Dim dpP2 As New Point2d
        Dim dpP3 As New Point2d
        Dim bReturnVal As Boolean = False

        Try
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = CADAll.SelectAll
            If gActiveCAD.IsAnythingSelected Then
                gActiveCAD.ZoomSelectedTool()
                GetCurrentZoomBP(dpP0, dpP1)
                dpP2.X = dpP0.X + ((dpP1.X - dpP0.X) / 2)
                dpP2.Y = dpP0.Y + ((dpP1.Y - dpP0.Y) / 2)
                dpP3.X = dpP2.X
                dpP3.Y = dpP2.Y + 1

                MirrorSelectedBP(dpP2, dpP3, False)
            End If
            bReturnVal = gActiveCAD.DeSelectAll()

            ' The view is reset to show all, not the previous zoom.
            gActiveCAD.ZoomAllTool()
            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)
            glCurrUserTool = eToolConstants.NoTool

        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentMethod, ex)
        End Try
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub ScaleSelectedPieces(ByVal lLayerNum As Integer, ByVal dpP0 As Point2d, ByVal ScalePoint As Point2d)
        ' Scales one layer's piece through ScaleSelectedBP with the two points, only when
        ' SelectAll reports success. The view is then reset to show all; there is no RedrawTool
        ' call.
        Dim bReturnVal As Boolean = False

        Try
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll()
            gActiveCAD.SetLayer(-1, lLayerNum)
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll()

            If bReturnVal Then ScaleSelectedBP(dpP0, ScalePoint)
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll()

            gActiveCAD.ZoomAllTool()
            gActiveCAD.SetPreviewMode(True)
        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentMethod, ex)
        End Try
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawDOGS(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' A line with a small circle at each end. CircleMarking already colours each circle, so
        ' the Last and SetColor calls after it repeat that colour on the same entity.
        Dim EHandle As Long = -1
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        CircleMarking(dpP0)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        CircleMarking(dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub ChangeJumpsuitLayers(ByVal lOldLayerNum As Integer, ByVal lNewLayerNum As Integer)
        ' Moves every entity from one layer to another by walking the selection until NextSelected
        ' returns False. Colours are not changed, and preview mode is left as it is.
        Dim bReturnVal As Boolean = False
        Dim lObjHandle As Long = -1

        bReturnVal = gActiveCAD.DeSelectAll()
        bReturnVal = gActiveCAD.SetSelectionFilter(-1, lOldLayerNum, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bReturnVal = gActiveCAD.SelectAll()
        bReturnVal = gActiveCAD.FirstSelected(lObjHandle)
        While bReturnVal = True
            gActiveCAD.SetLayer(lObjHandle, lNewLayerNum)
            bReturnVal = gActiveCAD.NextSelected(lObjHandle)
        End While
        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        gActiveCAD.ZoomAllTool()
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub ChangeLayers(ByVal lLayerNum As Long, ByVal lNewLayer As Long, ByVal lNewColor As Drawing.Color)
        ' Moves every entity on a layer to lNewLayer and recolours it to lNewColor. The walk runs
        ' only when SelectAll reports success; the filter is cleared either way.
        Dim bReturnVal As Boolean = False
        Dim lObjHandle As Long = -1
        Try
            gActiveCAD.SetPreviewMode(False)
            bReturnVal = gActiveCAD.DeSelectAll
            gActiveCAD.SetLayer(-1, lLayerNum)
            bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
            gActiveCAD.SetSelectionFilterActive(True)
            bReturnVal = gActiveCAD.SelectAll
            If bReturnVal Then
                bReturnVal = gActiveCAD.FirstSelected(lObjHandle)
                While bReturnVal
                    gActiveCAD.SetLayer(lObjHandle, lNewLayer)
                    gActiveCAD.SetColor(lObjHandle, lNewColor)
                    bReturnVal = gActiveCAD.NextSelected(lObjHandle)
                End While
            End If
            gActiveCAD.ClearSelectionFilter()
            gActiveCAD.SetSelectionFilterActive(False)
            bReturnVal = gActiveCAD.DeSelectAll
            gActiveCAD.RedrawTool()
            gActiveCAD.SetPreviewMode(True)
        Catch ex As Exception
            Dim sCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sCurrentMethod, ex)
        End Try
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub SetLineType(ByVal lLineType As Integer)
        ' Acts on the shared handle glEHandle0, which callers must set to the target entity before
        ' calling.
        gActiveCAD.SetCurrentEntity(glEHandle0)
        gActiveCAD.SetLineType(glEHandle0, lLineType)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub SmallCircleMarking(ByVal dpP0 As Point2d)
        ' Circle of radius 1/16, half the standard circle marking.
        Dim EHandle As Long = -1
        Dim dpP1 As New Point2d

        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - (1 / 16)
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub TinyCircleMarking(ByVal dpP0 As Point2d)
        ' Circle of radius 1/32, the smallest circle marking.
        Dim EHandle As Long = -1
        Dim dpP1 As New Point2d

        dpP1.X = dpP0.X
        dpP1.Y = dpP0.Y - (1 / 32)
        AddCircleBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub XMarking(ByVal CenterPt As Point2d)
        ' Draws the same X of two 0.25 diagonals as DrawXMarking.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y + 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X + 0.125
        dpP0.Y = CenterPt.Y - 0.125
        dpP1.X = CenterPt.X - 0.125
        dpP1.Y = CenterPt.Y + 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub SmallRectangleMarking(ByVal CenterPt As Point2d)
        ' Square of side 1/8 centred on CenterPt, drawn as four separate lines.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        dpP0.X = CenterPt.X - (1 / 16)
        dpP0.Y = CenterPt.Y + (1 / 16)
        dpP1.X = CenterPt.X + (1 / 16)
        dpP1.Y = CenterPt.Y + (1 / 16)
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - (1 / 16)
        dpP0.Y = CenterPt.Y + (1 / 16)
        dpP1.X = CenterPt.X - (1 / 16)
        dpP1.Y = CenterPt.Y - (1 / 16)
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X + (1 / 16)
        dpP0.Y = CenterPt.Y + (1 / 16)
        dpP1.X = CenterPt.X + (1 / 16)
        dpP1.Y = CenterPt.Y - (1 / 16)
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - (1 / 16)
        dpP0.Y = CenterPt.Y - (1 / 16)
        dpP1.X = CenterPt.X + (1 / 16)
        dpP1.Y = CenterPt.Y - (1 / 16)
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub LeftNotch(ByVal CenterPt As Point2d)
        ' Each notch is a 0.25 line from the given point: this one toward positive X, RightNotch
        ' toward negative X.
        Dim EHandle As Long = -1
        Dim dpP1 As New Point2d

        dpP1.X = CenterPt.X + 0.25
        dpP1.Y = CenterPt.Y
        AddLineBP(CenterPt, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    Friend Sub RightNotch(ByVal CenterPt As Point2d)
        Dim EHandle As Long = -1
        Dim dpP1 As New Point2d

        dpP1.X = CenterPt.X - 0.25
        dpP1.Y = CenterPt.Y
        AddLineBP(CenterPt, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    ''' <summary>
    ''' Top notch runs 0.25 in negative Y from the point.
    ''' </summary>
    Friend Sub TopNotch(ByVal CenterPt As Point2d)
        Dim EHandle As Long = -1
        Dim dpP1 As New Point2d

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.25
        AddLineBP(CenterPt, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    ''' <summary>
    ''' Bottom notch runs 0.25 in positive Y from the point.
    ''' </summary>
    Friend Sub BottomNotch(ByVal CenterPt As Point2d)
        Dim EHandle As Long = -1
        Dim dpP1 As New Point2d

        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + 0.25
        AddLineBP(CenterPt, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub StarMarking(ByVal CenterPt As Point2d)
        ' Four lines through the centre: two diagonals, then a horizontal and a vertical, each
        ' 0.25 long.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d
        Dim dpP2 As New Point2d
        Dim dpP3 As New Point2d

        dpP0.X = CenterPt.X - 0.125  'x marking
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        ' LinePt gives a point 0.125 from the centre, turned 45 degrees from the direction toward
        ' dpP0. Locate then finds the point 0.25 from there toward and past the centre, so the
        ' stroke is centred on CenterPt.
        LinePt(CenterPt, dpP0, 0.125, DEG2RAD(45), dpP2)
        Locate(dpP2, CenterPt, 0.25, dpP3)
        AddLineBP(dpP2, dpP3)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)


        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        ' The second diagonal repeats this with -45 degrees.
        LinePt(CenterPt, dpP0, 0.125, DEG2RAD(-45), dpP2)
        Locate(dpP2, CenterPt, 0.25, dpP3)
        AddLineBP(dpP2, dpP3)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - 0.125
        dpP0.Y = CenterPt.Y
        dpP1.X = CenterPt.X + 0.125
        dpP1.Y = CenterPt.Y
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 0.125
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 0.125
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub RotatePieces(ByVal lLayerNum As Long, ByVal dpP0 As Point2d, ByVal dAngle As Double)
        ' Rotates one layer's piece about dpP0; dAngle is in degrees and is converted before the
        ' call. There is no Try block here, so an exception goes to the caller.
        Dim bReturnVal As Boolean = False

        gActiveCAD.SetPreviewMode(False)
        bReturnVal = gActiveCAD.DeSelectAll()
        gActiveCAD.SetLayer(-1, lLayerNum)
        bReturnVal = gActiveCAD.SetSelectionFilter(-1, lLayerNum, -1, -1, -1)
        gActiveCAD.SetSelectionFilterActive(True)
        bReturnVal = gActiveCAD.SelectAll

        RotateSelectedBP(dpP0, DEG2RAD(dAngle))

        gActiveCAD.ClearSelectionFilter()
        gActiveCAD.SetSelectionFilterActive(False)
        bReturnVal = gActiveCAD.DeSelectAll

        gActiveCAD.RedrawTool()
        gActiveCAD.SetPreviewMode(True)
    End Sub

    ''' <summary>
    ''' Boning centre lines use the pleat colour and line type 41, like pleat centres.
    ''' </summary>
    Friend Sub DrawBoningCenter(dpP0 As Point2d, dpP1 As Point2d)
        Dim EHandle As Long = -1
        Dim iLineType As Integer = 41

        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colPleats)
        gActiveCAD.SetLineType(EHandle, iLineType)
    End Sub

    ''' <summary>
    ''' Arc form of the boning centre line.
    ''' </summary>
    Friend Sub DrawBoningCenterCurve(dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d)
        Dim EHandle As Long = -1
        Dim iLineType As Integer = 41

        AddArcBP(dpP0, dpP1, dpP2)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colPleats)
        gActiveCAD.SetLineType(EHandle, iLineType)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawFrontSideVent(ByVal FinLength As Double, ByVal FSideWaist As Point2d, ByVal FSideHip As Point2d, ByVal FSideHem As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)
        ' Draws a front side vent: an extension line out to the hem X minus PleatWidth, a drop to
        ' the hem, and a hemline across. It draws only when the front body side is the left side.
        ' FSideHem is ByVal, so the hem-shape shifts below change only the local copy.
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d
        Dim dpP2 As New Point2d
        Dim dpP3 As New Point2d
        Dim dVentLength As Double = 0.0
        Dim dExtension As Double = 0.0
        Dim dHem As Double = 0.0

        Select Case udtStyle.HemShape
            Case eHemShape.SplitAndDoubleExtended
                ' An extended split hem raises the hem point by the front hem depth; a scallop hem
                ' by half of it.
                FSideHem.Y = FSideHem.Y - udtSetting.FrontHemDepth
            Case eHemShape.Scallop
                FSideHem.Y = FSideHem.Y - udtSetting.FrontHemDepth / 2
        End Select

        If giFBodySide = eBodySide.LeftBodySide Then
            ' Any hem treatment, centre-front extension, tummy adjustment or non-straight hem
            ' makes the hem depth one seam allowance; otherwise it is the hem width.
            If udtStyle.HemlineTreatment > 0 Or udtSetting.CfExtension <> 0 Or udtSetting.TummyAdj > 0 Or udtStyle.HemShape <> eHemShape.Straight Then
                dHem = udtSetting.SeamAll
            Else
                dHem = udtSetting.HemWidth
            End If
            dExtension = udtSetting.PleatWidth

            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, LayerColor)

            Select Case udtStyle.WaistFit
                ' With gathers, the vent top sits at the hip X at FinLength + KickPleatHeight.
                Case eStyleFit.Gathers
                    dpP1.X = FSideHip.X
                    dpP1.Y = FinLength + udtSetting.KickPleatHeight
                Case Else
                    ' When that height is past the hip, the top is found along the arc through the
                    ' hip, a point 1/4 off it, and the waist. Example: FinLength 30,
                    ' KickPleatHeight 8, FSideHip.Y 35 gives a 3-unit distance along the arc.
                    If FinLength + udtSetting.KickPleatHeight > FSideHip.Y Then
                        dVentLength = (FinLength + udtSetting.KickPleatHeight) - FSideHip.Y
                        dpP2.X = FSideHip.X
                        dpP2.Y = FSideHip.Y + 1 / 4
                        LocatePtArc(FSideHip, dpP2, FSideWaist, dVentLength, dpP1)
                    Else
                        ' Otherwise the top sits straight above the hem point at the vent height.
                        dpP1.X = FSideHem.X
                        dpP1.Y = FinLength + udtSetting.KickPleatHeight
                    End If
            End Select

            ' The extension corner is one pleat width in negative X from the hem point, at the
            ' vent-top height.
            dpP2.X = FSideHem.X - dExtension
            dpP2.Y = dpP1.Y
            dpP3.X = dpP2.X
            dpP3.Y = FSideHem.Y

            'draw vent left
            AddLineBP(dpP1, dpP2)
            'draw hem extension
            AddLineBP(dpP2, dpP3)

            'draw x at top of vent
            dpP0.X = FSideHip.X
            ' The marking line runs from the hip X at vent height above the hem down to the hem
            ' point.
            dpP0.Y = FSideHem.Y + udtSetting.KickPleatHeight
            DrawMarkings(dpP0, FSideHem)

            ' Only a plain straight hem with no tummy adjustment or extension gets a coloured
            ' hemline; otherwise a plain line is added.
            If udtStyle.HemlineTreatment = 0 And udtStyle.HemShape = eHemShape.Straight And udtSetting.TummyAdj = 0 And udtSetting.CfExtension = 0 Then
                DrawHemline(dpP3, FSideHem)
            Else
                AddLineBP(dpP3, FSideHem)
            End If

            '+++++DRAW SEAM ALLOWANCE & TURN UP LINES
            Select Case udtStyle.HemlineTreatment
                Case 0
                    ' With no hem treatment, a seam allowance and a straight hem, an L of hem-seam
                    ' lines is drawn one seam allowance beyond the extension and one hem depth
                    ' deep.
                    If udtSetting.SeamAll > 0 And udtStyle.HemShape = eHemShape.Straight Then
                        dpP0.X = dpP3.X - udtSetting.SeamAll
                        dpP0.Y = dpP3.Y
                        dpP1.X = dpP0.X
                        dpP1.Y = dpP3.Y - dHem
                        DrawHemlineSeam(dpP0, dpP1)

                        dpP0.X = FSideHem.X
                        dpP0.Y = FSideHem.Y - dHem
                        dpP1.X = dpP3.X - udtSetting.SeamAll
                        dpP1.Y = dpP0.Y
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
            End Select
        End If
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawBackSideVent(ByVal FinLength As Double, ByVal BSideWaist As Point2d, ByVal BSideHip As Point2d, ByVal BSideHem As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Drawing.Color)
        ' Back side vent: the front construction mirrored to positive X. It draws for either body
        ' side.
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d
        Dim dpP2 As New Point2d
        Dim dpP3 As New Point2d
        Dim dVentLength As Double = 0.0
        Dim dExtension As Double = 0.0
        Dim dHem As Double = 0.0

        Select Case udtStyle.HemShape
            Case eHemShape.SplitAndDoubleExtended
                BSideHem.Y = BSideHem.Y - udtSetting.FrontHemDepth
            Case eHemShape.Scallop
                BSideHem.Y = BSideHem.Y - udtSetting.FrontHemDepth / 2
        End Select

        ' As on the front, but a tapered hem keeps the full hem width even when the other
        ' conditions call for the seam allowance.
        If udtStyle.HemlineTreatment > 0 Or udtSetting.CbExtension <> 0 Or udtSetting.TummyAdj > 0 Or udtStyle.HemShape <> eHemShape.Straight Then
            If udtStyle.HemShape = eHemShape.Tapered Then
                dHem = udtSetting.HemWidth
            Else
                dHem = udtSetting.SeamAll
            End If
        Else
            dHem = udtSetting.HemWidth
        End If
        dExtension = udtSetting.PleatWidth

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.WaistFit
            Case eStyleFit.Gathers
                dpP2.X = BSideHip.X
                dpP2.Y = FinLength + udtSetting.KickPleatHeight
            Case Else
                ' When the vent height is past the hip, the top point is put at the hip X with Y
                ' 0.
                If FinLength + udtSetting.KickPleatHeight > BSideHip.Y Then
                    dpP2.X = BSideHip.X
                    dpP2.Y = 0
                Else
                    dpP2.X = BSideHem.X
                    dpP2.Y = FinLength + udtSetting.KickPleatHeight
                End If
        End Select

        ' The extension corner is one pleat width in positive X from the hem point.
        dpP0.X = BSideHem.X + dExtension
        dpP0.Y = dpP2.Y
        dpP1.X = dpP0.X
        dpP1.Y = BSideHem.Y

        'draw vent left
        AddLineBP(dpP2, dpP0)
        'draw hem extension
        AddLineBP(dpP0, dpP1)

        'draw x at top of vent
        dpP3.X = BSideHip.X
        dpP3.Y = BSideHem.Y + udtSetting.KickPleatHeight

        DrawMarkings(dpP3, BSideHem)

        ' And binds tighter than Or, so a hemline is drawn when any of three pairs holds: no
        ' treatment with a straight hem, a split hem with no tummy adjustment, or a tapered hem
        ' with no back extension.
        If udtStyle.HemlineTreatment = 0 And udtStyle.HemShape = eHemShape.Straight Or udtStyle.HemShape = eHemShape.SplitAndDouble And udtSetting.TummyAdj = 0 Or udtStyle.HemShape = eHemShape.Tapered And udtSetting.CbExtension = 0 Then
            DrawHemline(dpP1, BSideHem)
        Else
            AddLineBP(dpP1, BSideHem)
        End If

        '+++++DRAW SEAM ALLOWANCE & TURN UP LINES
        Select Case udtStyle.HemlineTreatment
            Case 0
                ' By the same precedence, split and tapered hems draw the allowance even with a
                ' zero seam allowance; only the straight case checks SeamAll.
                If udtSetting.SeamAll > 0 And udtStyle.HemShape = eHemShape.Straight Or udtStyle.HemShape = eHemShape.SplitAndDouble Or udtStyle.HemShape = eHemShape.Tapered Then
                    dpP0.X = dpP1.X + udtSetting.SeamAll
                    dpP0.Y = dpP1.Y
                    dpP2.X = dpP0.X
                    dpP2.Y = dpP1.Y - dHem
                    DrawHemlineSeam(dpP0, dpP2)

                    dpP0.X = BSideHem.X
                    dpP0.Y = BSideHem.Y - dHem
                    dpP2.X = dpP1.X + udtSetting.SeamAll
                    dpP2.Y = dpP0.Y
                    DrawHemlineSeam(dpP0, dpP2)
                End If
        End Select
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawCenterBackDarts(ByVal CbNeckPt As Point2d)
        ' Draws centre-back dart marks for seated figures, evenly spaced up the centre back. Back
        ' neckline codes 7, 8, 9 and 14 and the listed upper styles get none. Example: CbNeckPt
        ' (0, 24) and BWidth 14 give a position of 3.5 and darts at Y 18, 12 and 6; the first has
        ' legs from (0, 18.5) and (0, 17.5) to the tip (3.5, 18).
        Dim dDartPosition As Double = 0.0
        Dim dpP0 As New Point2d, dpP1 As New Point2d, dpP2 As New Point2d, dpP3 As New Point2d

        'GET NECKLINE
        Select Case udtStyle.BNeckline
            Case 7, 8, 9, 14
                Exit Sub
            Case Else
                'continue
        End Select

        Select Case udtStyleText.UStyle
            Case "Strapless", "Victorian", "16th Late Corset", "Strapped", "Capelet"
                Exit Sub
            Case Else
                'continue
        End Select

        'GET SEATED MODEL FLAG TO DETERMINE DARTS
        If Not udtMeas.SeatedFigure Then Exit Sub

        Select Case udtStyle.BDarts
            ' Drape and both-sides back darts take the dart position from settings; all other
            ' darts use a quarter of the back width.
            Case eDarts.DrapeBothSides, eDarts.DrapeRight, eDarts.DrapeLeft, eDarts.BothSides
                dDartPosition = udtSetting.BTorsoDartPosition
            Case Else
                dDartPosition = (udtMeas.BWidth / 2) / 2
        End Select
        dpP1.X = CbNeckPt.X + dDartPosition
        ' The dart heights are fractions of the neck point's Y, so they scale with the centre-back
        ' length.
        dpP1.Y = CbNeckPt.Y * 0.75
        dpP0.X = CbNeckPt.X
        dpP0.Y = dpP1.Y
        dpP2.X = CbNeckPt.X
        dpP2.Y = dpP1.Y + 1 / 2
        dpP3.X = dpP2.X
        dpP3.Y = dpP1.Y - 1 / 2
        DrawDartLeg(dpP2, dpP1)
        DrawDartLeg(dpP3, dpP1)
        DrawDartCenter(dpP0, dpP1)

        dpP1.Y = CbNeckPt.Y * 0.5
        dpP0.X = CbNeckPt.X
        dpP0.Y = dpP1.Y
        dpP2.X = CbNeckPt.X
        dpP2.Y = dpP1.Y + 1 / 2
        dpP3.X = dpP2.X
        dpP3.Y = dpP1.Y - 1 / 2
        DrawDartLeg(dpP2, dpP1)
        DrawDartLeg(dpP3, dpP1)
        DrawDartCenter(dpP0, dpP1)

        ' The third, lowest dart is added only when there are no back torso darts.
        If udtStyle.NumBTorsoDarts = 0 Then
            dpP1.Y = CbNeckPt.Y * 0.25
            dpP0.X = CbNeckPt.X
            dpP0.Y = dpP1.Y
            dpP2.X = CbNeckPt.X
            dpP2.Y = dpP1.Y + 1 / 2
            dpP3.X = dpP2.X
            dpP3.Y = dpP1.Y - 1 / 2
            DrawDartLeg(dpP2, dpP1)
            DrawDartLeg(dpP3, dpP1)
            DrawDartCenter(dpP0, dpP1)
        End If

        ' A back zip repeats the same darts toward negative X, mirroring them across the centre
        ' back.
        If udtStyle.BClosure = eClosure.BackZip Then
            dpP1.X = CbNeckPt.X - dDartPosition
            dpP1.Y = CbNeckPt.Y * 0.75
            dpP0.X = CbNeckPt.X
            dpP0.Y = dpP1.Y
            dpP2.X = CbNeckPt.X
            dpP2.Y = dpP1.Y + 1 / 2
            dpP3.X = dpP2.X
            dpP3.Y = dpP1.Y - 1 / 2
            DrawDartLeg(dpP2, dpP1)
            DrawDartLeg(dpP3, dpP1)
            DrawDartCenter(dpP0, dpP1)

            dpP1.Y = CbNeckPt.Y * 0.5
            dpP0.X = CbNeckPt.X
            dpP0.Y = dpP1.Y
            dpP2.X = CbNeckPt.X
            dpP2.Y = dpP1.Y + 1 / 2
            dpP3.X = dpP2.X
            dpP3.Y = dpP1.Y - 1 / 2
            DrawDartLeg(dpP2, dpP1)
            DrawDartLeg(dpP3, dpP1)
            DrawDartCenter(dpP0, dpP1)

            If udtStyle.NumBTorsoDarts = 0 Then
                dpP1.Y = CbNeckPt.Y * 0.25
                dpP0.X = CbNeckPt.X
                dpP0.Y = dpP1.Y
                dpP2.X = CbNeckPt.X
                dpP2.Y = dpP1.Y + 1 / 2
                dpP3.X = dpP2.X
                dpP3.Y = dpP1.Y - 1 / 2
                DrawDartLeg(dpP2, dpP1)
                DrawDartLeg(dpP3, dpP1)
                DrawDartCenter(dpP0, dpP1)
            End If
        End If
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawSloperMarkings(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d, ByVal dTextPlace As Double)
        ' Draws a sloper marking line and writes gsPieceName beside it at X dTextPlace, 1/8 past
        ' the line's first point in Y. dpP0 is ByVal, so moving it for the text does not affect
        ' the caller.
        Dim EHandle As Long = -1
        Dim dAngle As Double = 0.0

        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
        'draw pattern name
        dpP0.X = dTextPlace
        dpP0.Y = dpP0.Y + 1 / 8
        AddText(dpP0, gsPieceName, dAngle, udtText.TextHeight)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawKneeline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Kneeline in the marking colour.
        Dim EHandle As Long = -1
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub DrawBackKneeline(ByVal dpP0 As Point2d, ByVal dpP1 As Point2d)
        ' Draws the back kneeline and, for seated figures, two arcs 1/2 either side of its
        ' midpoint. The listed lower styles and non-seated figures get only the straight line.
        ' Example: (0, 20)-(8, 20) gives arcs from (0, 20) through (4, 19.5) and (4, 20.5) to (8,
        ' 20).
        Dim EHandle As Long = -1
        Dim dpP2 As New Point2d
        Dim dpP3 As New Point2d
        Dim dpP4 As New Point2d
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)


        Select Case udtStyleText.LStyle
            Case "Side Panel", "Panel", "Convertible"
                Exit Sub
            Case Else
                'continue
        End Select

        'GET SEATED MODEL FLAG TO DRAW PLEAT
        If Not udtMeas.SeatedFigure Then Exit Sub

        LocateMid(dpP0, dpP1, dpP2)

        Select Case giGarmentType
            Case eGarmentType.Jumpsuit
                ' On jumpsuits, princess lower styles and drape back darts end each arc 1/2 off
                ' the far endpoint, so the two arcs open apart.
                If udtStyleText.LStyle = "Princess" Or udtStyle.BDarts = eDarts.DrapeBothSides Or udtStyle.BDarts = eDarts.DrapeRight Or udtStyle.BDarts = eDarts.DrapeLeft Then
                    'draw top one if princess
                    dpP3.X = dpP1.X
                    dpP3.Y = dpP1.Y - 1 / 2
                    dpP4.X = dpP2.X
                    dpP4.Y = dpP2.Y - 1 / 2
                    DrawArcMarkings(dpP0, dpP4, dpP3)

                    ' dpP3.X still holds dpP1.X from the first arc, so only Y needs changing.
                    dpP3.Y = dpP1.Y + 1 / 2
                    dpP4.X = dpP2.X
                    dpP4.Y = dpP2.Y + 1 / 2
                    DrawArcMarkings(dpP0, dpP4, dpP3)
                Else
                    dpP4.X = dpP2.X
                    dpP4.Y = dpP2.Y - 1 / 2
                    DrawArcMarkings(dpP0, dpP4, dpP1)

                    dpP4.X = dpP2.X
                    dpP4.Y = dpP2.Y + 1 / 2
                    DrawArcMarkings(dpP0, dpP4, dpP1)
                End If

            Case Else
                ' On other garments the open form is chosen by the lower darts text rather than
                ' the lower style.
                If udtStyleText.LDarts = "Princess" Then
                    'draw top one if princess
                    dpP3.X = dpP1.X
                    dpP3.Y = dpP1.Y - 1 / 2
                    dpP4.X = dpP2.X
                    dpP4.Y = dpP2.Y - 1 / 2
                    DrawArcMarkings(dpP0, dpP4, dpP3)

                    dpP3.Y = dpP1.Y + 1 / 2
                    dpP4.X = dpP2.X
                    dpP4.Y = dpP2.Y + 1 / 2
                    DrawArcMarkings(dpP0, dpP4, dpP3)
                Else
                    dpP4.X = dpP2.X
                    dpP4.Y = dpP2.Y - 1 / 2
                    DrawArcMarkings(dpP0, dpP4, dpP1)

                    dpP4.X = dpP2.X
                    dpP4.Y = dpP2.Y + 1 / 2
                    DrawArcMarkings(dpP0, dpP4, dpP1)
                End If
        End Select
    End Sub

    '***************************************************************************
    '***************************************************************************
    Friend Sub TestRectangle(ByVal CenterPt As Point2d)
        ' Draws four lines on the lower front layer and four on the lower back layer around
        ' CenterPt, within 10 units of it, then moves the back layer 25 units in negative X.
        ' SeparatePieces makes that move only in release mode or with separate pieces set.
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        gActiveCAD.SetLayer(-1, eaLayers.L_FRONT)
        gActiveCAD.SetColor(-1, colLFront)

        'top first - outer lower
        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 10
        dpP1.X = CenterPt.X + 10
        dpP1.Y = CenterPt.Y + 10
        AddLineBP(dpP0, dpP1)


        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 10
        dpP1.X = CenterPt.X - 10
        dpP1.Y = CenterPt.Y - 10
        AddLineBP(dpP0, dpP1)

        'top first - outer lower
        dpP0.X = CenterPt.X + 10    'left
        dpP0.Y = CenterPt.Y + 10
        dpP1.X = CenterPt.X + 10
        dpP1.Y = CenterPt.Y - 10
        AddLineBP(dpP0, dpP1)

        'outer center
        dpP0.X = CenterPt.X - 10 'right
        dpP0.Y = CenterPt.Y - 10
        dpP1.X = CenterPt.X + 10
        dpP1.Y = CenterPt.Y - 10
        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, eaLayers.L_BACK)
        gActiveCAD.SetColor(-1, colLBack)
        'bottom part see-thru
        'top first - outer lower
        dpP0.X = CenterPt.X + 10
        dpP0.Y = CenterPt.Y + 10
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y + 10
        AddLineBP(dpP0, dpP1)

        'top first - outer lower
        dpP0.X = CenterPt.X
        dpP0.Y = CenterPt.Y + 10
        dpP1.X = CenterPt.X - 10
        dpP1.Y = CenterPt.Y - 10
        AddLineBP(dpP0, dpP1)
        'top first - outer lower
        dpP0.X = CenterPt.X + 10
        dpP0.Y = CenterPt.Y + 10
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 10
        AddLineBP(dpP0, dpP1)
        'outer center

        dpP0.X = CenterPt.X - 10
        dpP0.Y = CenterPt.Y - 10
        dpP1.X = CenterPt.X
        dpP1.Y = CenterPt.Y - 10
        AddLineBP(dpP0, dpP1)

        dpP0.X = -25
        dpP0.Y = 0

        SeparatePieces(eaLayers.L_BACK, dpP0)
    End Sub
    '***************************************************************************
    '***************************************************************************
    Friend Sub SmallFilledRectangleMarking(ByVal CenterPt As Point2d)
        ' Square of side 1/8 with both diagonals, as FilledRectangleMarking at half size. The
        ' results of Last are not stored here.
        Dim EHandle As Long = -1
        Dim dpP0 As New Point2d
        Dim dpP1 As New Point2d

        dpP0.X = CenterPt.X - (1 / 16)
        dpP0.Y = CenterPt.Y + (1 / 16)
        dpP1.X = CenterPt.X + (1 / 16)
        dpP1.Y = CenterPt.Y + (1 / 16)
        AddLineBP(dpP0, dpP1)
        gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - (1 / 16)
        dpP0.Y = CenterPt.Y + (1 / 16)
        dpP1.X = CenterPt.X - (1 / 16)
        dpP1.Y = CenterPt.Y - (1 / 16)
        AddLineBP(dpP0, dpP1)
        gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X + (1 / 16)
        dpP0.Y = CenterPt.Y + (1 / 16)
        dpP1.X = CenterPt.X + (1 / 16)
        dpP1.Y = CenterPt.Y - (1 / 16)
        AddLineBP(dpP0, dpP1)
        gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - (1 / 16)
        dpP0.Y = CenterPt.Y - (1 / 16)
        dpP1.X = CenterPt.X + (1 / 16)
        dpP1.Y = CenterPt.Y - (1 / 16)
        AddLineBP(dpP0, dpP1)
        gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X - (1 / 16)
        dpP0.Y = CenterPt.Y - (1 / 16)
        dpP1.X = CenterPt.X + (1 / 16)
        dpP1.Y = CenterPt.Y + (1 / 16)
        AddLineBP(dpP0, dpP1)
        gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)

        dpP0.X = CenterPt.X + (1 / 16)
        dpP0.Y = CenterPt.Y - (1 / 16)
        dpP1.X = CenterPt.X - (1 / 16)
        dpP1.Y = CenterPt.Y + (1 / 16)
        AddLineBP(dpP0, dpP1)
        gActiveCAD.Last(EHandle)
        gActiveCAD.SetCurrentEntity(EHandle)
        gActiveCAD.SetColor(EHandle, colMarking)
    End Sub

    '*******************************************************************************
    '*******************************************************************************

    '*******************************************************************************
    '*******************************************************************************
    Friend Sub GetLayer(ByRef iLayerNum As Integer, ByRef LayerColor As Drawing.Color, ByVal iPattern As Integer)
        ' Picks the layer and color for a piece from iPattern, garment type, style text and
        ' component flag, then makes them current. Cases are tested in order, so a value equal to
        ' an earlier case's value is taken by that earlier case. A combination with no assignment
        ' leaves the caller's iLayerNum and LayerColor as passed, and those are made current
        ' unchanged. This program's activewear and swimwear take the dress's layers: their bodice,
        ' skirt and pant hems go on the upper front, back and centre layers.
        Select Case iPattern
            ' Fitting skirts and pants on dress-type garments are muslin pieces and go to the
            ' lower front layer.
            Case Sloper.Front
                Select Case giGarmentType
                    ' Garment-type and iGarment values share one Case list and are compared as
                    ' plain values against giGarmentType.
                    Case eGarmentType.Dress, iGarment.igActivewear, iGarment.iSwimwear
                        Select Case udtStyleText.UStyle
                            Case "Fitting Skirt", "Fitting Pants"  'Muslin
                                iLayerNum = eaLayers.L_FRONT
                                LayerColor = colLFront
                            Case Else
                                iLayerNum = eaLayers.U_FRONT
                                LayerColor = colUFront
                        End Select
                    Case eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat
                        ' For these garment types, a full lining moves the front to the front
                        ' facing layer.
                        Select Case giComponentFlag
                            Case eComponentFlag.FullLining
                                iLayerNum = eaLayers.FACING_FRONT
                                LayerColor = colFacingFront
                            Case Else
                                iLayerNum = eaLayers.U_FRONT
                                LayerColor = colUFront
                        End Select
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_FRONT
                                LayerColor = colLFront
                            Case Else
                                ' Lehenga tops choose by component flag; flags not listed assign
                                ' nothing.
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_FRONT
                                        LayerColor = colUFront
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_FRONT
                                        LayerColor = colLFront
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        ' For pants, rompers and coveralls, lining, full lining and fleece go to
                        ' the upper layer, fabric to the lower; other flags assign nothing.
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_FRONT
                                LayerColor = colUFront
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_FRONT
                                LayerColor = colLFront
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_FRONT
                        LayerColor = colLFront
                End Select
            Case Sloper.Back
                Select Case giGarmentType
                    Case eGarmentType.Dress, iGarment.igActivewear, iGarment.iSwimwear
                        Select Case udtStyleText.UStyle
                            Case "Fitting Skirt", "Fitting Pants"  'Muslin
                                iLayerNum = eaLayers.L_BACK
                                LayerColor = colLBack
                            Case Else
                                iLayerNum = eaLayers.U_BACK
                                LayerColor = colUBack
                        End Select
                    Case eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat
                        iLayerNum = eaLayers.U_BACK
                        LayerColor = colUBack
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_BACK
                                LayerColor = colLBack
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_BACK
                                        LayerColor = colUBack
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_BACK
                                        LayerColor = colLBack
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_BACK
                                LayerColor = colUBack
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_BACK
                                LayerColor = colLBack
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_BACK
                        LayerColor = colLBack
                End Select

            ' Full linings of side fronts go to the side-front facing layer, except strapless
            ' styles, which keep the upper side-front layer.
            Case Sloper.FrontSide
                Select Case giGarmentType
                    Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, iGarment.igActivewear, iGarment.iSwimwear
                        Select Case giComponentFlag
                            Case eComponentFlag.FullLining
                                Select Case udtStyleText.UStyle
                                    Case "Strapless"
                                        iLayerNum = eaLayers.U_FRONT_SIDE
                                        LayerColor = colUSFront
                                    Case Else
                                        iLayerNum = eaLayers.FACING_SIDE_FRONT
                                        LayerColor = colFacingSideFront
                                End Select
                            Case Else
                                iLayerNum = eaLayers.U_FRONT_SIDE
                                LayerColor = colUSFront
                        End Select
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_FRONT_SIDE
                                LayerColor = colLSFront
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_FRONT_SIDE
                                        LayerColor = colUSFront
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_FRONT_SIDE
                                        LayerColor = colLSFront
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_FRONT_SIDE
                                LayerColor = colUSFront
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_FRONT_SIDE
                                LayerColor = colLSFront
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_FRONT_SIDE
                        LayerColor = colLSFront
                End Select
            Case Sloper.BackSide
                Select Case giGarmentType
                    Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, iGarment.igActivewear, iGarment.iSwimwear
                        iLayerNum = eaLayers.U_BACK_SIDE
                        LayerColor = colUSBack
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_BACK_SIDE
                                LayerColor = colLSBack
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_BACK_SIDE
                                        LayerColor = colUSBack
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_BACK_SIDE
                                        LayerColor = colLSBack
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_BACK_SIDE
                                LayerColor = colUSBack
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_BACK_SIDE
                                LayerColor = colLSBack
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_BACK_SIDE
                        LayerColor = colLSBack
                End Select

            Case Sloper.FrontCenter
                Select Case giGarmentType
                    Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, iGarment.igActivewear, iGarment.iSwimwear
                        iLayerNum = eaLayers.U_FRONT_CENTER
                        LayerColor = colUCFront
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_FRONT_CENTER
                                LayerColor = colLCFront
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_FRONT_CENTER
                                        LayerColor = colUCFront
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_FRONT_CENTER
                                        LayerColor = colLCFront
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_FRONT_CENTER
                                LayerColor = colUCFront
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_FRONT_CENTER
                                LayerColor = colLCFront
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_FRONT_CENTER
                        LayerColor = colLCFront
                End Select
            Case Sloper.BackCenter
                Select Case giGarmentType
                    Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, iGarment.igActivewear, iGarment.iSwimwear
                        iLayerNum = eaLayers.U_BACK_CENTER
                        LayerColor = colUCBack
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_BACK_CENTER
                                LayerColor = colLCBack
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_BACK_CENTER
                                        LayerColor = colUCBack
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_BACK_CENTER
                                        LayerColor = colLCBack
                                End Select
                        End Select
                    Case eGarmentType.Pants, eGarmentType.Romper, eGarmentType.Coveralls
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_BACK_CENTER
                                LayerColor = colUCBack
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_BACK_CENTER
                                LayerColor = colLCBack
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_BACK_CENTER
                        LayerColor = colLCBack
                End Select
            ' Sub-side pieces check Lehenga first; the other garment types choose by component
            ' flag alone.
            Case Sloper.FrontSubSide
                Select Case giGarmentType
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_FRONT_SUBSIDE
                                LayerColor = colLSSFront
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_FRONT_SUBSIDE
                                        LayerColor = colUSSFront
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_FRONT_SUBSIDE
                                        LayerColor = colLSSFront
                                End Select
                        End Select
                    Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.Pants, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, eGarmentType.Romper, eGarmentType.Coveralls, iGarment.igActivewear, iGarment.iSwimwear
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_FRONT_SUBSIDE
                                LayerColor = colUSSFront
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_FRONT_SUBSIDE
                                LayerColor = colLSSFront
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_FRONT_SUBSIDE
                        LayerColor = colLSSFront
                End Select
            Case Sloper.BackSubSide
                Select Case giGarmentType
                    Case eGarmentType.Lehenga
                        Select Case udtStyleText.UStyle
                            Case "Lehenga Skirt"
                                iLayerNum = eaLayers.L_BACK_SUBSIDE
                                LayerColor = colLSSBack
                            Case Else
                                Select Case giComponentFlag
                                    Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                        iLayerNum = eaLayers.U_BACK_SUBSIDE
                                        LayerColor = colUSSBack
                                    Case eComponentFlag.Fabric
                                        iLayerNum = eaLayers.L_BACK_SUBSIDE
                                        LayerColor = colLSSBack
                                End Select
                        End Select
                    Case eGarmentType.Dress, eGarmentType.UnitedFrontBack, eGarmentType.Pants, eGarmentType.SlantSeam, eGarmentType.Jumpsuit, eGarmentType.Cowl, eGarmentType.Petticoat, eGarmentType.Romper, eGarmentType.Coveralls, iGarment.igActivewear, iGarment.iSwimwear
                        Select Case giComponentFlag
                            Case eComponentFlag.Lining, eComponentFlag.FullLining, eComponentFlag.Fleece
                                iLayerNum = eaLayers.U_BACK_SUBSIDE
                                LayerColor = colUSSBack
                            Case eComponentFlag.Fabric
                                iLayerNum = eaLayers.L_BACK_SUBSIDE
                                LayerColor = colLSSBack
                        End Select
                    Case eGarmentType.Skirt, eGarmentType.Cardigan
                        iLayerNum = eaLayers.L_BACK_SUBSIDE
                        LayerColor = colLSSBack
                End Select

            ' These pattern codes are plain numbers rather than named values, and each always maps
            ' to one fixed layer whatever the garment.
            Case 9  'Front Yoke
                iLayerNum = eaLayers.U_YOKE_FRONT
                LayerColor = colYFront
            Case 10 'Back Yoke
                iLayerNum = eaLayers.U_YOKE_BACK
                LayerColor = colYBack
            Case 11 'Front Side Yoke
                iLayerNum = eaLayers.U_YOKE_FSIDE
                LayerColor = colYSFront
            Case 12 'Back Side Yoke
                iLayerNum = eaLayers.U_YOKE_BSIDE
                LayerColor = colYSBack
            Case ePieceType.FacingFront
                iLayerNum = eaLayers.FACING_FRONT
                LayerColor = colFacingFront
            Case ePieceType.FacingBack
                iLayerNum = eaLayers.FACING_BACK
                LayerColor = colFacingBack
            Case 14 'FacingSideFront
                iLayerNum = eaLayers.FACING_SIDE_FRONT
                LayerColor = colFacingSideFront
            Case 16 'FacingSideBack
                iLayerNum = eaLayers.FACING_SIDE_BACK
                LayerColor = colFacingSideBack
        End Select

        ' The chosen layer and colour are made current and also returned through the ByRef
        ' arguments.
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
    End Sub

    '*******************************************************************************
    '*******************************************************************************
End Module
