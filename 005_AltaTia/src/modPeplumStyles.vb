''' <summary>
''' Draws peplum, belt, midriff and empire-waist skirt pattern pieces onto the active CAD drawing,
''' using the measurements in udtMeas, the settings in udtSetting and the style choices in udtStyle
''' and udtStyleText. Most routines follow the same order: pick a piece layer and colour, work out
''' corner points, draw the outline with AddLineBP and AddArcBP, add seams and a label, then pass an
''' offset to SeparatePieces for that layer. Points share one frame, with the centre front at x = 0,
''' the centre back at x = -gdBodyWidth and the waist at y = 0 or RaiseWaist. Working values live in
''' module-level fields, so several routines read results left by earlier calls, such as BExtension
''' from GetExtensions or FHip from the empire routines. The closure codes in udtStyle.UClosure and
''' BClosure decide whether a centre edge is a plain line, a marked centre line tagged through
''' SetMirrorLineXData, or a line with a button extension.
''' </summary>
Module modPeplumStyles
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last each time a centre line that was just drawn is
    ''' fetched for SetMirrorLineXData; every such call replaces the value.
    ''' </summary>
    Dim bReturnVal As Boolean = False

    ''' <summary>
    ''' Module-level working values shared by every routine below. GetSkirtDimensions,
    ''' GetExtensions, GetHip and the side-waist helpers fill several of them, and other routines
    ''' then read whatever the last writer left there, or zero if nothing has written yet.
    ''' </summary>
    Dim FCwd As Double
    Dim BCwd As Double
    Dim FDart As Double
    Dim BDart As Double
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    Dim BLDartPoint As Point2d
    Dim MidCfWaist As Point2d
    Dim FWaistLen As Double
    Dim BWaistLen As Double

    Dim BNeckPt As Point2d
    Dim YokeDepth As Double

    Dim SideHem As Point2d
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d
    Dim CbHem As Point2d
    Dim CfHem As Point2d
    Dim XOffset As Double
    Dim yOffset As Double

    Dim FSideHip As Point2d
    Dim BSideHip As Point2d
    Dim FSideHip1 As Point2d
    Dim BSideHip1 As Point2d
    Dim BUDartPoint As Point2d
    Dim DartPt As Point2d
    Dim BWaistDart As Double
    Dim FArmDepth As Point2d
    Dim BArmDepth As Point2d
    Dim BXDiff As Double
    Dim BYDiff As Double
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d
    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim LArmMid As Point2d
    Dim UarmMid As Point2d
    Dim SideDartAngle As Double
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim WaistDartPt As Point2d
    Dim WaistDartAngle As Double
    Dim WaistDartCenter As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim SideAtArm As Point2d
    Dim BChest As Double
    Dim BSideWaist As Point2d
    ''' <summary>
    ''' Scratch endpoints reused by nearly every drawing step; each block sets the coordinates it
    ''' needs, and any coordinate it does not set keeps its earlier value.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim dpP3 As Point2d
    Dim ArmShelf As Double
    Dim FShHt As Double
    Dim FChest As Double
    Dim Cwd As Double
    Dim BWDart2 As Double
    Dim FSw As Double
    Dim Depth As Double
    Dim YokeCfLength As Double
    Dim Chest As Double
    Dim FWaist As Double
    Dim DartLength As Double
    Dim FSideWaist As Point2d
    Dim FUDartPoint As Point2d
    Dim LegLength As Double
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
    Dim FWDart As Double
    Dim FWDart2 As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim dAngle As Double
    Dim MidChest As Point2d
    Dim SideBottomLength As Double
    Dim SideTopLength As Double
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim HemAllowance As Double
    Dim Bsw As Double
    Dim Neck As Double
    Dim BShHt As Double
    Dim BShLth As Double
    Dim ShldNeck As Point2d
    Dim BShldArm As Point2d
    Dim MidShlth As Point2d
    Dim FExtension As Double
    Dim BExtension As Double
    Dim BWDart As Double


    ''' <summary>
    ''' Draws the front of a straight peplum as one closed outline: the centre-front edge through
    ''' PeplumFrontExtension, then the waist line, a side seam shaped by comparing the fin length
    ''' with the hip depth, and the hem. The FSideWaist and FHip parameters hide the module fields
    ''' of the same names, so the side seam uses the caller's values.
    ''' </summary>
    Friend Sub StraightPeplumFront(ByVal FSideWaist As Point2d, ByVal FHip As Double)

        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_F)
        gActiveCAD.SetColor(-1, colYFront)

        ' Fills FExtension and BExtension; StraightPeplumBack reads the BExtension stored here
        ' because it does not call GetExtensions itself.
        GetExtensions(FExtension, BExtension)
        ' Lengths run downward from the waist, so the fin length is stored negative; a 9 unit
        ' peplum puts the hem at y = -9.
        FrontFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll

        Dim RaiseWaist As Double
        RaiseWaist = udtSetting.RaiseWaist

        ' A belted front lowers only the side waist point, by the belt width; the centre-front
        ' waist stays at RaiseWaist, so the waist line slopes.
        If udtStyle.BeltedFront Then FSideWaist.Y = FSideWaist.Y - udtSetting.BeltWidth

        ' Runs before the split adjustment below, so the centre edge it draws reaches the full fin
        ' length.
        PeplumFrontExtension(FrontFinLength, FExtension, HemAllowance)

        ' The split style moves the side and the hem 2 units up. With FinLength 6, the centre
        ' slant from PeplumFrontExtension ends at (-2, -6), FrontFinLength becomes -4, and the hem
        ' below runs from (-2, -6) up to the side at y = -4.
        If udtStyleText.PeplumStyle = "Split" Then
            FrontFinLength += 2
        End If

        ' FSideHip marks the side at hip depth. FSideHip1 sits at the side hem x but 0.25 above
        ' the hem, and it serves as the middle point of the side curve.
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth
        FSideHip1.X = FSideHip.X
        FSideHip1.Y = FrontFinLength + 0.25

        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength

        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_F)
        gActiveCAD.SetColor(-1, colYFront)

        ' CfWaistPt is a module field reset here, so the waist line always starts at x = 0, even
        ' when an extension lies to the right.
        CfWaistPt.X = 0.0
        CfWaistPt.Y = RaiseWaist
        AddLineBP(CfWaistPt, FSideWaist)

        ' WaistFit 3 gives a straight side from waist to hem. Otherwise the fin length is compared
        ' with the hip depth. With HipDepth 8, a FinLength of 6 takes the first branch (hem at
        ' least 1 above the hip), 7.5 takes the second, and 10 takes the last, which curves to the
        ' hip and then runs straight to the hem.
        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(FSideWaist, FSideHem)
            Case Else
                If udtSetting.FinLength <= udtSetting.HipDepth - 1 Then
                    ' X values grow more negative toward the side, so this test holds when the
                    ' waist point lies farther out than the hip. A gap under 0.1 counts as equal
                    ' and also gets a straight line, so only a clear inward step at the waist gets
                    ' the arc.
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHip)
                    ElseIf Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                        AddLineBP(FSideWaist, FSideHip)
                    Else
                        AddArcBP(FSideWaist, FSideHip1, FSideHem)
                    End If
                ElseIf udtSetting.FinLength <= udtSetting.HipDepth Then
                    AddArcBP(FSideWaist, FSideHip1, FSideHem)
                Else
                    ' Curves from the side waist into the hip through a point 0.25 above it, then
                    ' runs straight down the side to the hem.
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y + 0.25
                    AddArcBP(FSideWaist, dpP0, FSideHip)
                    AddLineBP(FSideHip, FSideHem)
                End If
        End Select

        ' The split hem starts 2 below the shifted FrontFinLength, which is the original fin
        ' length, so it meets the end of the slanted centre edge.
        Select Case udtStyleText.PeplumStyle
            Case "Split"
                dpP0.X = -2
                dpP0.Y = FrontFinLength - 2
                AddLineBP(dpP0, FSideHem)
            Case Else
                dpP0.X = 0
                dpP0.Y = FrontFinLength
                AddLineBP(dpP0, FSideHem)
        End Select

        ' Seams are added only after the outline is complete and only when a seam allowance is
        ' set; a zero SeamAll leaves the net outline.
        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_PEPLUM_F, colYFront, True)

        ' Label position, in the piece's own coordinates before separation.
        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Peplum Front"
        DrawText(dpP0, PIECE_PEPLUM_F)

        ' A cummerbund midriff gets a larger downward offset for SeparatePieces (-8 rather than
        ' -4).
        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = 0
                dpP0.Y = -8
            Case Else
                dpP0.X = 0
                dpP0.Y = -4
        End Select

        SeparatePieces(PIECE_PEPLUM_F, dpP0)

    End Sub

    ''' <summary>
    ''' Back counterpart of StraightPeplumFront. The centre back is at x = -gdBodyWidth and the side
    ''' is measured back from it, so the side hip sits at -(gdBodyWidth - BHip). It uses the
    ''' BExtension left by an earlier GetExtensions call.
    ''' </summary>
    Friend Sub StraightPeplumBack(ByVal BSideWaist As Point2d, ByVal BHip As Double)

        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_B)
        gActiveCAD.SetColor(-1, colYBack)

        ' Held as a Double, so the back hem depth keeps any fraction, as on the front.
        Dim BackFinLength As Double
        Dim RaiseWaist As Double

        BackFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll
        RaiseWaist = udtSetting.RaiseWaist

        ' Unlike on the front, the split shift happens before PeplumBackExtension, so the
        ' centre-back edge and the back hem both use the shortened length; with FinLength 6 both
        ' sit at y = -4.
        If udtStyleText.PeplumStyle = "Split" Then
            BackFinLength += 2
        End If

        If udtStyle.BeltedBack Then BSideWaist.Y = BSideWaist.Y - udtSetting.BeltWidth

        PeplumBackExtension(BackFinLength, BExtension, HemAllowance)

        ' With gdBodyWidth 20 and BHip 9, the side falls at x = -11, which is 9 units from the
        ' centre back.
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = -udtSetting.HipDepth
        BSideHip1.X = BSideHip.X
        BSideHip1.Y = BackFinLength + 0.25

        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = BackFinLength
        dpP0.X = -gdBodyWidth
        dpP0.Y = RaiseWaist
        AddLineBP(dpP0, BSideWaist)

        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(BSideWaist, BSideHem)
            Case Else
                ' Uses the same length bands as the front, but a single test picks the line.
                ' BSideWaist.X > BSideHip1.X means the waist point lies farther from the centre
                ' back than the hip, and there is no 0.1 tolerance.
                If udtSetting.FinLength <= udtSetting.HipDepth - 1 Then
                    If BSideWaist.X > BSideHip1.X Then
                        AddLineBP(BSideWaist, BSideHip)
                    Else
                        AddArcBP(BSideWaist, BSideHip1, BSideHem)
                    End If
                ElseIf udtSetting.FinLength <= udtSetting.HipDepth Then
                    AddArcBP(BSideWaist, BSideHip1, BSideHem)
                Else
                    dpP0.X = BSideHip.X
                    dpP0.Y = BSideHip.Y + 0.25
                    AddArcBP(BSideWaist, dpP0, BSideHip)
                    AddLineBP(BSideHip, BSideHem)
                End If
        End Select

        ' Hem from the centre back to the side hem, at the back length after any split shift.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, BSideHem)
        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_PEPLUM_B, colYBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -2
        gsPieceName = "Peplum Back"
        DrawText(dpP0, PIECE_PEPLUM_B)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                ' gdBackXOffset sets the sideways part of the offset given to SeparatePieces; only
                ' the vertical part depends on the midriff style.
                dpP0.X = gdBackXOffset
                dpP0.Y = -8
            Case Else
                dpP0.X = gdBackXOffset
                dpP0.Y = -4
        End Select

        SeparatePieces(PIECE_PEPLUM_B, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a gathered peplum as two plain rectangles, front then back. Each is P1 wide and
    ''' reaches from RaiseWaist down to the fin length. Inside this routine, the local Double P1
    ''' hides the module point P1.
    ''' </summary>
    Friend Sub GatheredPeplum()

        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_F)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)
        ' A quarter of the eased waist times the gather ratio: waist 28, ease 1 and RuffleGathers
        ' 1.5 give 29 / 4 * 1.5 = 10.875.
        Dim P1 As Double = udtSetting.RuffleGathers * (udtMeas.WaistCir + udtSetting.WaistEase) / 4
        FrontFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll
        ' Closures 1, 2, 7 and 13 get a centre-front mark at x = 0, a button extension rectangle
        ' out to FExtension, and a hemline across it; other closures get a plain centre line.
        Select Case udtStyle.UClosure
            Case 1, 2, 7, 13
                dpP0.X = 0.0
                dpP0.Y = FrontFinLength
                dpP1.X = 0.0
                dpP1.Y = udtSetting.RaiseWaist
                DrawCF(dpP0, dpP1)
                dpP0.X = FExtension
                dpP0.Y = udtSetting.RaiseWaist
                dpP1.X = FExtension
                dpP1.Y = FrontFinLength
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0.0
                dpP0.Y = udtSetting.RaiseWaist
                dpP1.X = FExtension
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0.0
                dpP0.Y = FrontFinLength
                dpP1.X = FExtension
                dpP1.Y = FrontFinLength
                DrawHemline(dpP0, dpP1)
                ' When a seam allowance is set, the hem seam is drawn under the extension only,
                ' from FExtension plus SeamAll back to the centre front, with a short closing line
                ' at the outer edge.
                If udtSetting.SeamAll > 0 Then
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength - HemAllowance
                    dpP1.X = 0.0
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FrontFinLength
                    dpP1.X = FExtension + udtSetting.SeamAll
                    dpP1.Y = FrontFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
            Case Else
                dpP0.X = 0.0
                dpP0.Y = FrontFinLength
                dpP1.X = 0.0
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)
        End Select
        ' The waist, side and hem lines are the same for every closure; the side sits at x = -P1.
        dpP0.X = 0.0
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -P1
        dpP1.Y = udtSetting.RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = -P1
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -P1
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = -P1
        dpP0.Y = FrontFinLength
        dpP1.X = 0.0
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_PEPLUM_F, colYFront, False)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = 0.0
                dpP0.Y = -8
            Case Else
                dpP0.X = 0.0
                dpP0.Y = -4
        End Select

        SeparatePieces(PIECE_PEPLUM_F, dpP0)

        ' The back piece reuses P1 and FrontFinLength, so it is the same size as the front, but it
        ' has no closure extension.
        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_B)
        gActiveCAD.SetColor(-1, colYBack)

        dpP0.X = -P1
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -P1
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.0
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -P1
        dpP1.Y = udtSetting.RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.0
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = 0.0
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = -P1
        dpP0.Y = FrontFinLength
        dpP1.X = 0.0
        dpP1.Y = FrontFinLength
        AddLineBP(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_PEPLUM_B, colYBack, False)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                ' The back's sideways offset scales with its width: -1.5 * P1.
                dpP0.X = -(P1 * 1.5)
                dpP0.Y = -8
            Case Else
                dpP0.X = -(P1 * 1.5)
                dpP0.Y = -4
        End Select

        SeparatePieces(PIECE_PEPLUM_B, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the front and back of a circular peplum as one half-ring. The inner arc is a
    ''' semicircle whose length is half of PepCirc. The outer arc uses that radius plus the fin
    ''' length and RaiseWaist, and the straight ends form the centre-front and centre-back edges.
    ''' </summary>
    Friend Sub CircularPeplum()

        ' Integer, so the ring centre (FEPeplum, FEPeplum) always has whole coordinates.
        Dim FEPeplum As Integer

        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_F)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)
        FEPeplum = udtSetting.FinLength
        ' PepCirc is twice the front plus back waist lengths, and r1 is the radius of a circle
        ' with that circumference. Front 8 and back 7 give PepCirc 30 and r1 = 30 / (2 * pi),
        ' about 4.77, so the semicircle is pi * 4.77, about 15, long.
        Dim PepCirc As Double = (gdFWaistLength + gdBWaistLength) * 2
        Dim r1 As Double = PepCirc / (2 * Math.PI)
        ' Both global waist lengths are overwritten with a quarter of PepCirc (7.5 in the example
        ' above); any code that reads them after this call sees the new values.
        gdFWaistLength = PepCirc / 4
        gdBWaistLength = PepCirc / 4
        ' Three points on the lower half of the circle (left end, bottom, right end) that AddArcBP
        ' turns into the inner waist edge.
        dpP0.X = FEPeplum - r1
        dpP0.Y = FEPeplum
        dpP1.X = FEPeplum
        dpP1.Y = FEPeplum - r1
        dpP2.X = FEPeplum + r1
        dpP2.Y = FEPeplum
        AddArcBP(dpP0, dpP1, dpP2)

        ' Closures 1, 2, 7 and 13 mark the right-hand end as centre front and add an extension
        ' strip FExtension tall above it; other closures get a plain line from the inner to the
        ' outer radius.
        Select Case udtStyle.UClosure
            Case 1, 2, 7, 13

                dpP0.X = FEPeplum + r1
                dpP0.Y = FEPeplum
                ' The outer radius is r1 + FinLength + RaiseWaist, so each end line spans the fin
                ' length plus the raised waist.
                dpP1.X = FEPeplum + r1 + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = FEPeplum
                DrawCF(dpP0, dpP1)

                dpP0.X = FEPeplum + r1
                dpP0.Y = FEPeplum + FExtension
                dpP1.X = FEPeplum + r1 + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = FEPeplum + FExtension
                AddLineBP(dpP0, dpP1)

                dpP0.X = FEPeplum + r1
                dpP0.Y = FEPeplum + FExtension
                dpP1.X = FEPeplum + r1
                dpP1.Y = FEPeplum
                AddLineBP(dpP0, dpP1)

                dpP0.X = FEPeplum + r1 + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP0.Y = FEPeplum + FExtension
                dpP1.X = FEPeplum + r1 + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = FEPeplum
                AddLineBP(dpP0, dpP1)

            Case Else
                dpP0.X = FEPeplum + r1
                dpP0.Y = FEPeplum
                dpP1.X = FEPeplum + r1 + udtSetting.FinLength + udtSetting.RaiseWaist
                dpP1.Y = FEPeplum
                AddLineBP(dpP0, dpP1)

        End Select

        ' BClosure 3 or 4 gives the left-hand end the same marked line and extension strip, using
        ' BExtension; other closures get a plain end line.
        Select Case udtStyle.BClosure
            Case 3, 4

                dpP0.X = FEPeplum - r1
                dpP0.Y = FEPeplum
                dpP1.X = FEPeplum - r1 - udtSetting.FinLength - udtSetting.RaiseWaist
                dpP1.Y = FEPeplum
                DrawCF(dpP0, dpP1)

                dpP0.X = FEPeplum - r1
                dpP0.Y = FEPeplum + BExtension
                dpP1.X = FEPeplum - (r1 + udtSetting.FinLength + udtSetting.RaiseWaist)
                dpP1.Y = FEPeplum + BExtension
                AddLineBP(dpP0, dpP1)

                dpP0.X = FEPeplum - r1
                dpP0.Y = FEPeplum + BExtension
                dpP1.X = FEPeplum - r1
                dpP1.Y = FEPeplum
                AddLineBP(dpP0, dpP1)

                dpP0.X = FEPeplum - (r1 + udtSetting.FinLength + udtSetting.RaiseWaist)
                dpP0.Y = FEPeplum + BExtension
                dpP1.X = FEPeplum - (r1 + udtSetting.FinLength + udtSetting.RaiseWaist)
                dpP1.Y = FEPeplum
                AddLineBP(dpP0, dpP1)

            Case Else
                dpP0.X = FEPeplum - r1
                dpP0.Y = FEPeplum
                dpP1.X = FEPeplum - r1 - udtSetting.FinLength - udtSetting.RaiseWaist
                dpP1.Y = FEPeplum
                AddLineBP(dpP0, dpP1)

        End Select

        ' Outer hem arc through the matching three points at the outer radius.
        dpP0.X = FEPeplum - r1 - udtSetting.FinLength - udtSetting.RaiseWaist
        dpP0.Y = FEPeplum
        dpP1.X = FEPeplum
        dpP1.Y = FEPeplum - r1 - udtSetting.FinLength - udtSetting.RaiseWaist
        dpP2.X = FEPeplum + r1 + udtSetting.FinLength + udtSetting.RaiseWaist
        dpP2.Y = FEPeplum
        AddArcBP(dpP0, dpP1, dpP2)

        ' The single label for both halves sits 5 right of and 5 below the ring centre.
        dpP0.X = FEPeplum + 5
        dpP0.Y = FEPeplum - 5
        gsPieceName = "Peplum Front and Back"
        DrawText(dpP0, PIECE_PEPLUM_F)
        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_PEPLUM_F, colYFront, True)
        ' FHip here is the module field, so this offset depends on the value an earlier routine
        ' stored there, or zero if none has.
        dpP0.X = -(FHip * 2)
        dpP0.Y = -(udtSetting.FinLength * 2)

        SeparatePieces(PIECE_PEPLUM_F, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a petal-shaped peplum front. The side seam follows the same length bands as the
    ''' straight front. The centre front and hem are one curve, from the waist at FExtension,
    ''' through a point just below the waist, down to the side hem. It makes no separate hem line
    ''' and no PeplumFrontExtension call, and the split style does not change the length here.
    ''' </summary>
    Friend Sub PetalPeplumFront(ByVal FSideWaist As Point2d, ByVal FHip As Double)

        'Read and draw bodice and skirt pieces
        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_F)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)

        ' Closures 11 and 12 start the curve at x = 0 instead of at the extension edge.
        If udtStyle.UClosure = 12 Or udtStyle.UClosure = 11 Then
            FExtension = 0
        End If

        FrontFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll

        If udtStyle.BeltedFront Then FSideWaist.Y = FSideWaist.Y - udtSetting.BeltWidth

        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth

        FSideHip1.X = FSideHip.X
        FSideHip1.Y = FrontFinLength + 0.25

        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength

        dpP0.X = FExtension
        dpP0.Y = udtSetting.RaiseWaist
        AddLineBP(dpP0, FSideWaist)

        Select Case udtStyle.WaistFit
            Case 3
                AddLineBP(FSideWaist, FSideHem)
            Case Else
                If udtSetting.FinLength <= udtSetting.HipDepth - 1 Then
                    If FSideWaist.X < FSideHem.X Then
                        AddLineBP(FSideWaist, FSideHip)
                    Else
                        If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                            AddLineBP(FSideWaist, FSideHip)
                        Else
                            AddArcBP(FSideWaist, FSideHip1, FSideHem)
                        End If
                    End If
                ElseIf udtSetting.FinLength <= udtSetting.HipDepth Then
                    AddArcBP(FSideWaist, FSideHip1, FSideHem)
                Else
                    dpP0.X = FSideHip.X
                    dpP0.Y = FSideHip.Y + 0.25
                    AddArcBP(FSideWaist, dpP0, FSideHip)
                    AddLineBP(FSideHip, FSideHem)
                End If
        End Select

        dpP0.X = FExtension
        dpP0.Y = udtSetting.RaiseWaist

        ' The middle point of the petal curve sits at y = -0.25, just under the waist. When the
        ' peplum is no longer than the hip depth, that point moves 0.1 toward the side (to a more
        ' negative x).
        If udtSetting.FinLength <= udtSetting.HipDepth Then
            dpP1.X = FExtension - 0.1
            dpP1.Y = -0.25
        Else
            dpP1.X = FExtension
            dpP1.Y = -0.25
        End If
        AddArcBP(dpP0, dpP1, FSideHem)
        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_PEPLUM_F, colYFront, True)

        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Peplum Front"
        DrawText(dpP0, PIECE_PEPLUM_F)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = 0
                dpP0.Y = -8
            Case Else
                dpP0.X = 0
                dpP0.Y = -4
        End Select

        SeparatePieces(PIECE_PEPLUM_F, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a graduated peplum front whose hem drops toward the side. The side points are first
    ''' placed 2 beyond the hip and 2.5 below the hem. Each is then recomputed from a dart apex on
    ''' the centre front at hip depth, using the dart angle, before the waist, side seam and curved
    ''' hem are drawn.
    ''' </summary>
    Friend Sub GraduatedPeplumFront(ByVal FSideWaist As Point2d, ByVal FHip As Double)

        Dim WaistDartCenter As Point2d

        'Read and draw bodice and skirt pieces
        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_F)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)

        ' The length never goes shorter than one unit below the hip; with HipDepth 8, a FinLength
        ' of 6 gives FrontFinLength = -9. Longer peplums take their lengths from
        ' GetSkirtFinLength, which receives all four length fields.
        If udtSetting.FinLength < udtSetting.HipDepth + 1 Then
            FrontFinLength = -(udtSetting.HipDepth + 1)
        Else
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        End If

        If udtStyle.BeltedFront Then FSideWaist.Y = FSideWaist.Y - udtSetting.BeltWidth

        HemAllowance = udtSetting.SeamAll

        ' The waist dart is centred on x = 0, with its legs FWDart / 2 either side at RaiseWaist
        ' and its apex on the centre line at hip depth.
        FUDartPoint.X = 0
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        WaistLeftDart.Y = udtSetting.RaiseWaist
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = udtSetting.RaiseWaist

        WaistDartCenter.X = FUDartPoint.X
        WaistDartCenter.Y = -udtSetting.HipDepth
        FSideHip.X = -(FHip + 2)
        FSideHip.Y = -udtSetting.HipDepth
        FSideHip1.X = -(FHip + 2)
        FSideHip1.Y = -(udtSetting.HipDepth - 0.25)
        FSideHem.X = -(FHip + 2)
        FSideHem.Y = FrontFinLength - 2.5

        ' The angle at WaistDartCenter between the two dart legs, found before any point is moved.
        dAngle = CalcAngle(WaistDartCenter, WaistRightDart, WaistLeftDart)

        ' LinePt recomputes each side point from that point's own distance to WaistDartCenter and
        ' the negated angle, and the result is written back into the same point. LegLength must be
        ' refreshed before each call because every point has its own distance.
        LegLength = LINELENGTH(WaistDartCenter, FSideWaist)
        LinePt(WaistDartCenter, FSideWaist, LegLength, -dAngle, FSideWaist)

        LegLength = LINELENGTH(WaistDartCenter, FSideHip)
        LinePt(WaistDartCenter, FSideHip, LegLength, -dAngle, FSideHip)

        LegLength = LINELENGTH(WaistDartCenter, FSideHip1)
        LinePt(WaistDartCenter, FSideHip1, LegLength, -dAngle, FSideHip1)

        LegLength = LINELENGTH(WaistDartCenter, FSideHem)
        LinePt(WaistDartCenter, FSideHem, LegLength, -dAngle, FSideHem)

        ' Drawn once the side points are final, with FrontFinLength already set above.
        PeplumFrontExtension(FrontFinLength, FExtension, HemAllowance)

        ' The waist runs from the centre front through a point 0.25 toward the side.
        dpP0.X = 0
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -0.25
        dpP1.Y = udtSetting.RaiseWaist

        ' With front darts 1 or 2, LocatePtArc receives FWaistLen, and its result replaces
        ' FSideWaist. FWaistLen is the module field that BeltFront sets, and it is zero if
        ' BeltFront has not run.
        Select Case udtStyle.FDarts
            Case 1, 2
                LocatePtArc(dpP0, dpP1, FSideWaist, FWaistLen, FSideWaist)
        End Select

        ' The exact equality test picks a straight waist only when the side waist is at exactly
        ' the centre-front height; any difference, however small, gives an arc.
        If dpP0.Y = FSideWaist.Y Then
            AddLineBP(dpP0, FSideWaist)
        Else
            AddArcBP(dpP0, dpP1, FSideWaist)
        End If

        ' Same side-seam test as the straight front, but here the curve ends at the hip, and a
        ' straight line always carries on to the hem.
        If FSideWaist.X < FSideHem.X Then
            AddLineBP(FSideWaist, FSideHip)
        Else
            If Math.Abs(FSideHem.X - FSideWaist.X) < 0.1 Then
                AddLineBP(FSideWaist, FSideHip)
            Else
                AddArcBP(FSideWaist, FSideHip1, FSideHip)
            End If
        End If
        AddLineBP(FSideHip, FSideHem)

        ' Hem curve from the centre front at FrontFinLength to the lowered side hem. With
        ' FrontFinLength -9, the side end started at y = -11.5 before it was moved.
        dpP0.X = 0
        dpP0.Y = FrontFinLength
        dpP1.X = -0.25
        dpP1.Y = FrontFinLength
        AddArcBP(dpP0, dpP1, FSideHem)

        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_PEPLUM_F, colYFront, True)

        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Peplum Front"
        DrawText(dpP0, PIECE_PEPLUM_F)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                dpP0.X = 0
                dpP0.Y = -8
            Case Else
                dpP0.X = 0
                dpP0.Y = -4
        End Select

        SeparatePieces(PIECE_PEPLUM_F, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the graduated peplum back. A back waist dart is set from BHip and BWaist, and the side
    ''' points are recomputed about its apex using the positive angle. The piece also gains a 6 unit
    ''' strip beyond the centre back, and the far edge of that strip is tagged as the centre-back
    ''' mirror line. Every depth here uses FrontFinLength as its base.
    ''' </summary>
    Friend Sub GraduatedPeplumBack(ByVal BSideWaist As Point2d, ByVal BHip As Double)

        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_B)
        gActiveCAD.SetColor(-1, colYBack)

        ' Same length rule as GraduatedPeplumFront; the result goes into FrontFinLength, not
        ' BackFinLength.
        If udtSetting.FinLength < udtSetting.HipDepth + 1 Then
            FrontFinLength = -(udtSetting.HipDepth + 1)
        Else
            GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        End If

        HemAllowance = udtSetting.SeamAll

        If udtStyle.BeltedBack Then BSideWaist.Y = BSideWaist.Y - udtSetting.BeltWidth

        ' The dart width is the hip minus (waist plus 0.75): BHip 10 and BWaist 7 give 2.25.
        ' BWaist and Cwd are module fields, read as they were last set.
        BWDart = BHip - (0.75 + BWaist)
        BWDart2 = 0.0

        ' The dart starts Cwd from the centre back and is BWDart wide; its apex sits midway
        ' across, at hip depth.
        WaistLeftDart.X = -(gdBodyWidth - Cwd)
        WaistLeftDart.Y = udtSetting.RaiseWaist
        WaistRightDart.X = -(gdBodyWidth - Cwd - BWDart)
        WaistRightDart.Y = udtSetting.RaiseWaist
        WaistDartCenter.X = -(gdBodyWidth - Cwd - (BWDart / 2))
        WaistDartCenter.Y = -udtSetting.HipDepth

        ' As on the front, the side hip is pushed 2 further out, and the side hem starts 2.5 below
        ' the base length.
        BSideHip.X = -(gdBodyWidth - (BHip + 2))
        BSideHip.Y = -udtSetting.HipDepth
        BSideHip1.X = BSideHip.X
        BSideHip1.Y = BSideHip.Y + 0.25

        BSideHem.X = -(gdBodyWidth - (BHip + 2))
        BSideHem.Y = FrontFinLength - 2.5

        ' The angle is applied positive here and negated on the front, because the back is drawn
        ' with its side to the right of the centre back.
        dAngle = CalcAngle(WaistDartCenter, WaistRightDart, WaistLeftDart)

        LegLength = LINELENGTH(WaistDartCenter, BSideWaist)
        LinePt(WaistDartCenter, BSideWaist, LegLength, dAngle, BSideWaist)

        LegLength = LINELENGTH(WaistDartCenter, BSideHip1)
        LinePt(WaistDartCenter, BSideHip1, LegLength, dAngle, BSideHip1)

        LegLength = LINELENGTH(WaistDartCenter, BSideHip)
        LinePt(WaistDartCenter, BSideHip, LegLength, dAngle, BSideHip)

        LegLength = LINELENGTH(WaistDartCenter, BSideHem)
        LinePt(WaistDartCenter, BSideHem, LegLength, dAngle, BSideHem)

        dpP0.X = -gdBodyWidth
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -gdBodyWidth
        dpP1.Y = FrontFinLength - 5
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth + 2)
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -(gdBodyWidth + 2)
        dpP1.Y = FrontFinLength - 5
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth + 4)
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -(gdBodyWidth + 4)
        dpP1.Y = FrontFinLength - 5
        DrawMarkings(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth + 6)
        dpP0.Y = udtSetting.RaiseWaist + udtSetting.SeamAll
        dpP1.X = -(gdBodyWidth + 6)
        dpP1.Y = FrontFinLength - 5 - udtSetting.SeamAll
        DrawCB(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        ' Closes the 6 unit strip at the hem, 5 below FrontFinLength, and at the waist. With
        ' FrontFinLength -9, the centre-back hem is at -14, while the side starts at -11.5 and the
        ' centre front is at -9; this gives the graduated drop.
        dpP0.X = -(gdBodyWidth + 6)
        dpP0.Y = FrontFinLength - 5
        dpP1.X = -gdBodyWidth
        dpP1.Y = FrontFinLength - 5
        AddLineBP(dpP0, dpP1)
        dpP0.X = -gdBodyWidth
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -(gdBodyWidth + 6)
        dpP1.Y = udtSetting.RaiseWaist
        AddLineBP(dpP0, dpP1)

        dpP0.X = -gdBodyWidth
        dpP0.Y = udtSetting.RaiseWaist
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = udtSetting.RaiseWaist
        ' Uses udtStyle.FDarts and BWaistLen, the module field that BeltBack sets; the back waist
        ' is always drawn as an arc.
        Select Case udtStyle.FDarts
            Case 1, 2
                LocatePtArc(dpP0, dpP1, BSideWaist, BWaistLen, BSideWaist)
        End Select
        AddArcBP(dpP0, dpP1, BSideWaist)

        ' A straight line when the waist point lies beyond the hip (measured away from the centre
        ' back); otherwise a curve through the point 0.25 above the hip.
        If (BSideWaist.X > BSideHip1.X) Then
            AddLineBP(BSideWaist, BSideHip)
        Else
            AddArcBP(BSideWaist, BSideHip1, BSideHip)
        End If

        AddLineBP(BSideHip, BSideHem)

        dpP0.X = -gdBodyWidth
        dpP0.Y = FrontFinLength - 5
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = FrontFinLength - 5
        AddArcBP(dpP0, dpP1, BSideHem)

        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_PEPLUM_B, colYBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -2
        gsPieceName = "Peplum Back"
        DrawText(dpP0, PIECE_PEPLUM_B)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                ' The sideways offset is -FHip, read from the module field.
                dpP0.X = -FHip
                dpP0.Y = -8
            Case Else
                dpP0.X = -FHip
                dpP0.Y = -4
        End Select

        SeparatePieces(PIECE_PEPLUM_B, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a scarf peplum front: a waist line from the centre front to the side waist, a slanted
    ''' edge from the side waist to a marked point FinLength away, then a vertical side down to the
    ''' hem and a straight hem back to the centre front.
    ''' </summary>
    Friend Sub ScarfPeplumFront(ByVal FSideWaist As Point2d)

        Dim WaistDartCenter As Point2d

        'Read and draw bodice and skirt pieces
        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_F)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)

        ' Neckline 13 is drawn without the front extension.
        If udtStyle.FNeckline = 13 Then
            FExtension = 0
        End If

        FrontFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll

        Dim RaiseWaist As Double
        RaiseWaist = udtSetting.RaiseWaist

        If udtStyle.BeltedFront Then FSideWaist.Y = FSideWaist.Y - udtSetting.BeltWidth

        PeplumFrontExtension(FrontFinLength, FExtension, HemAllowance)

        ' Only the x of the side waist is replaced, by the front waist length; its y keeps the
        ' caller's value, lowered by the belt if one is set.
        FSideWaist.X = -gdFWaistLength
        ' The target starts half the hip circumference out and two-thirds of the way down; with
        ' HipCir 38 and FinLength 9 it is (-19, -6.03). Locate then puts into WaistDartCenter the
        ' point at distance FinLength from FSideWaist toward that target.
        WaistDartCenter.X = -(udtMeas.HipCir / 2)
        WaistDartCenter.Y = FrontFinLength * 0.67
        Locate(FSideWaist, WaistDartCenter, udtSetting.FinLength, WaistDartCenter)

        ' The side then drops straight down from the marked point, at the same x, to the hem.
        FSideHem.X = WaistDartCenter.X
        FSideHem.Y = FrontFinLength

        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_F)
        gActiveCAD.SetColor(-1, colYFront)

        CfWaistPt.X = 0.0
        CfWaistPt.Y = RaiseWaist
        AddLineBP(CfWaistPt, FSideWaist)
        AddLineBP(FSideWaist, WaistDartCenter)
        AddLineBP(WaistDartCenter, FSideHem)
        ' FilledRectangleMarking marks the turning point where the slanted edge meets the side.
        FilledRectangleMarking(WaistDartCenter)

        dpP0.X = 0
        dpP0.Y = FrontFinLength

        AddLineBP(dpP0, FSideHem)
        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_PEPLUM_F, colYFront, True)

        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Peplum Front"
        DrawText(dpP0, PIECE_PEPLUM_F)

        ' The sideways offset FHip * 1.25 comes from the module field FHip.
        dpP0.X = FHip * 1.25
        dpP0.Y = -4
        SeparatePieces(PIECE_PEPLUM_F, dpP0)

    End Sub

    ''' <summary>
    ''' Back counterpart of ScarfPeplumFront, mirrored about the centre back at x = -gdBodyWidth.
    ''' The centre-back waist starts at BSideWaist.Y, so a belted back lowers the whole back waist
    ''' line, not only the side.
    ''' </summary>
    Friend Sub ScarfPeplumBack(ByVal BSideWaist As Point2d, ByVal BHip As Double)

        Dim WaistDartCenter As Point2d

        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_B)
        gActiveCAD.SetColor(-1, colYBack)

        ' Held as a Double, so the back depth keeps any fraction, as on the front.
        Dim BackFinLength As Double
        BackFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll

        If udtStyle.BeltedBack Then BSideWaist.Y = BSideWaist.Y - udtSetting.BeltWidth

        PeplumBackExtension(BackFinLength, BExtension, HemAllowance)

        ' The side waist is gdBWaistLength out from the centre back, and the slanted edge aims at
        ' a point half the hip circumference out from the centre back and two-thirds of the way
        ' down.
        BSideWaist.X = -(gdBodyWidth - gdBWaistLength)
        WaistDartCenter.X = -(gdBodyWidth - (udtMeas.HipCir / 2))
        WaistDartCenter.Y = BackFinLength * 0.67
        Locate(BSideWaist, WaistDartCenter, udtSetting.FinLength, WaistDartCenter)

        BSideHem.X = WaistDartCenter.X
        BSideHem.Y = BackFinLength

        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)
        AddLineBP(BSideWaist, WaistDartCenter)
        FilledRectangleMarking(WaistDartCenter)
        AddLineBP(WaistDartCenter, BSideHem)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, BSideHem)
        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_PEPLUM_B, colYBack, True)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -2
        gsPieceName = "Peplum Back"
        DrawText(dpP0, PIECE_PEPLUM_B)

        dpP0.X = gdBackXOffset
        dpP0.Y = -4
        SeparatePieces(PIECE_PEPLUM_B, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a knife-pleated skirt panel as one rectangle, drawn upward from y = 0 to BPPLength,
    ''' with the centre front on the right at x = LBodyWidth. Half-pleat legs sit PleatWidth / 2
    ''' inside each end. Full pleats, each a centre line plus two legs, sit at even steps across the
    ''' panel.
    ''' </summary>
    Friend Sub PeplumKnifePleatedSkirt()

        Dim BPPPleats As Integer
        Dim PleatWidth As Double
        Dim LBodyWidth As Double
        Dim BPPLength As Double
        Dim PleatAdj As Double
        Dim PleatOffset As Double
        Dim PleatStart As Point2d

        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_F)
        gActiveCAD.SetColor(-1, colLFront)

        GetExtensions(FExtension, 0)

        ' Hip here is half the eased waist, not a hip measurement: waist 28 and ease 1 give 14.5.
        Dim Hip As Double = (udtMeas.WaistCir + udtSetting.WaistEase) / 2
        BPPLength = udtSetting.FinLength + udtSetting.RaiseWaist

        ' Full pleats per panel are half the requested count minus one. CInt rounds halves to
        ' even, so NumPleats 8 gives 3, 7 gives 2, and 9 gives 4. With NumPleats 2 the count is 0,
        ' and the pleat loop below does not run.
        BPPPleats = CInt((udtStyle.NumPleats / 2) - 1)
        PleatWidth = udtSetting.PleatWidth
        PleatAdj = Hip / (BPPPleats + 1)
        ' The width adds (BPPPleats + 1) pleat widths and takes off 1: 14.5 + 4 * 2 - 1 = 21.5 for
        ' 3 pleats of width 2.
        LBodyWidth = Hip + ((BPPPleats + 1) * PleatWidth) - 1

        ' Closures 1, 2 and 7 add an extension rectangle to the right of the centre front and mark
        ' the centre front with DrawCF; closure 3 draws the right edge as a plain line.
        Select Case udtStyle.UClosure
            Case 1, 2, 7
                dpP0.X = LBodyWidth
                dpP0.Y = BPPLength
                dpP1.X = LBodyWidth + FExtension
                dpP1.Y = BPPLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = LBodyWidth + FExtension
                dpP0.Y = 0
                dpP1.X = LBodyWidth + FExtension
                dpP1.Y = BPPLength
                AddLineBP(dpP0, dpP1)

                dpP0.X = LBodyWidth
                dpP0.Y = 0
                dpP1.X = LBodyWidth + FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

                dpP0.X = LBodyWidth
                dpP0.Y = BPPLength
                dpP1.X = LBodyWidth
                dpP1.Y = 0
                DrawCF(dpP0, dpP1)

            Case 3

                dpP0.X = LBodyWidth
                dpP0.Y = BPPLength
                dpP1.X = LBodyWidth
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

        End Select

        dpP0.X = 0
        dpP0.Y = BPPLength
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = BPPLength
        dpP1.X = LBodyWidth
        dpP1.Y = BPPLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = LBodyWidth
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Half-pleat legs, PleatWidth / 2 in from the left edge and from the centre-front edge.
        dpP0.X = (udtSetting.PleatWidth) / 2
        dpP0.Y = 0
        dpP1.X = (udtSetting.PleatWidth) / 2
        dpP1.Y = BPPLength
        DrawDartLeg(dpP0, dpP1)

        dpP0.X = LBodyWidth - (udtSetting.PleatWidth) / 2
        dpP0.Y = BPPLength
        dpP1.X = LBodyWidth - (udtSetting.PleatWidth) / 2
        dpP1.Y = 0
        DrawDartLeg(dpP0, dpP1)

        ' The first pleat centre is at LBodyWidth / (BPPPleats + 1), and each later one moves on by
        ' LBodyWidth / (BPPPleats + 1). For 21.5 and 3 pleats the centres fall near 5.38, 10.75
        ' and 16.13. PleatOffset starts at 0 because it is a fresh local.
        PleatStart.X = LBodyWidth / (BPPPleats + 1)
        PleatStart.Y = BPPLength
        For I As Integer = 1 To BPPPleats
            dpP0.X = PleatStart.X + PleatOffset
            dpP0.Y = BPPLength
            dpP1.X = PleatStart.X + PleatOffset
            dpP1.Y = 0
            DrawPleatCenter(dpP0, dpP1)

            dpP0.X = PleatStart.X - (udtSetting.PleatWidth) / 2 + PleatOffset
            dpP0.Y = BPPLength
            dpP1.X = PleatStart.X - (udtSetting.PleatWidth) / 2 + PleatOffset
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)

            dpP0.X = PleatStart.X + (udtSetting.PleatWidth) / 2 + PleatOffset
            dpP0.Y = BPPLength
            dpP1.X = PleatStart.X + (udtSetting.PleatWidth) / 2 + PleatOffset
            dpP1.Y = 0
            DrawDartLeg(dpP0, dpP1)

            PleatOffset = PleatOffset + (LBodyWidth / (BPPPleats + 1))

        Next

        ' Seams are added here whatever the value of SeamAll.
        AddSeams(PIECE_L_SKIRT_F, colLFront, False)
        ' The "Cut 2" note sits 3 below the style label.
        dpP0.X = 10
        dpP0.Y = BPPLength - 2
        gsPieceName = "Front/Back"
        DrawStyleText(dpP0, PIECE_L_SKIRT_F)
        dpP0.Y = dpP0.Y - 3
        gsPieceName = "Cut 2"
        DrawTextToAngle(dpP0, 0)

        Select Case udtStyleText.MidriffStyle
            Case "Cummerbund"
                ' The offset moves the panel left by its own width and down by its length plus 8
                ' for a cummerbund midriff, or plus 5 otherwise.
                dpP0.X = -LBodyWidth
                dpP0.Y = -(BPPLength + 8)
            Case Else
                dpP0.X = -LBodyWidth
                dpP0.Y = -(BPPLength + 5)
        End Select

        SeparatePieces(PIECE_L_SKIRT_F, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the centre-front edge of a peplum front for the chosen closure. It uses its
    ''' parameters, which hide the module fields FrontFinLength and FExtension. The split style
    ''' overrides every closure with a slant from (-2, FrontFinLength) up to the centre waist.
    ''' </summary>
    Friend Sub PeplumFrontExtension(ByVal FrontFinLength As Double, ByVal FExtension As Double, ByVal HemAllowance As Double)

        If udtStyleText.PeplumStyle = "Split" Then
            dpP0.X = -2
            dpP0.Y = FrontFinLength
            dpP1.X = 0
            dpP1.Y = udtSetting.RaiseWaist
            AddLineBP(dpP0, dpP1)
        Else
            Select Case udtStyle.UClosure
                ' Closures 0 and 5 draw a centre-front line stretched SeamAll past the waist and
                ' the hem. Unless a centre-back box pleat is chosen, the line just drawn is
                ' fetched and tagged by SetMirrorLineXData, so DrawCF must stay directly before
                ' gActiveCAD.Last.
                Case 0, 5
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength - udtSetting.SeamAll
                    dpP1.X = 0
                    dpP1.Y = udtSetting.RaiseWaist + udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
                    If Not udtStyle.CbBoxPleat Then
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                    End If
                ' Closure 8 draws the centre-front mark plus an extension rectangle three times
                ' FExtension wide.
                Case 8
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = 0
                    dpP1.Y = udtSetting.RaiseWaist
                    DrawCF(dpP0, dpP1)
                    dpP0.X = FExtension * 3
                    dpP0.Y = udtSetting.RaiseWaist
                    dpP1.X = FExtension * 3
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = 0
                    dpP0.Y = udtSetting.RaiseWaist
                    dpP1.X = FExtension * 3
                    dpP1.Y = udtSetting.RaiseWaist
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = FExtension * 3
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                ' Closures 1, 2, 7, 13 and 14 draw the centre-front mark plus an extension
                ' rectangle FExtension wide, closed at the waist and the hem.
                Case 1, 2, 7, 13, 14
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = 0
                    dpP1.Y = udtSetting.RaiseWaist
                    DrawCF(dpP0, dpP1)
                    dpP0.X = FExtension
                    dpP0.Y = udtSetting.RaiseWaist
                    dpP1.X = FExtension
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = 0
                    dpP0.Y = udtSetting.RaiseWaist
                    dpP1.X = FExtension
                    dpP1.Y = udtSetting.RaiseWaist
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = FExtension
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                ' Closures 3, 11 and 12 draw a plain centre line with no extension.
                Case 3, 11, 12
                    dpP0.X = 0
                    dpP0.Y = FrontFinLength
                    dpP1.X = 0
                    dpP1.Y = udtSetting.RaiseWaist
                    AddLineBP(dpP0, dpP1)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Draws the centre-back edge at x = -gdBodyWidth for the back closure. Closures 1 and 2 give a
    ''' plain line. Closures 3 and 4 give a centre-back line stretched SeamAll at both ends, tagged
    ''' as the mirror line unless a box pleat is chosen.
    ''' </summary>
    Friend Sub PeplumBackExtension(ByVal BackFinLength As Double, ByVal BExtension As Double, ByVal HemAllowance As Double)

        Select Case udtStyle.BClosure
            Case 1, 2
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength
                dpP1.X = -gdBodyWidth
                dpP1.Y = udtSetting.RaiseWaist
                AddLineBP(dpP0, dpP1)
            Case 3, 4
                dpP0.X = -gdBodyWidth
                dpP0.Y = BackFinLength - udtSetting.SeamAll
                dpP1.X = -gdBodyWidth
                dpP1.Y = udtSetting.RaiseWaist + udtSetting.SeamAll
                DrawCB(dpP0, dpP1)
                If Not udtStyle.CbBoxPleat Then
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Draws the front belt (or the midriff front, for garment types 3 and 5) as a four-sided
    ''' piece. The centre front is at x = 0, the top edge is FWaistLen wide at height BRaiseWaist,
    ''' the bottom edge is BWaist wide at y = 0, and a slanted side joins them. The gathered,
    ''' pleated and cummerbund styles widen or heighten it, and the last two add pleat markings.
    ''' </summary>
    Friend Sub BeltFront()

        Dim BRaiseWaist As Double
        Dim BWaist As Double
        Dim BDistMid As Double
        Dim X1 As Integer
        Dim BPPleats As Double
        Dim X2 As Double

        gActiveCAD.SetLayer(-1, PIECE_F_BELT)
        gActiveCAD.SetColor(-1, colFBelt)
        GetExtensions(FExtension, BExtension)
        Select Case giGarmentType
            Case 3, 5
                BRaiseWaist = udtSetting.RaiseWaist
            Case Else
                BRaiseWaist = udtSetting.BeltWidth
        End Select

        ' FWaistLen is the module field, so GraduatedPeplumFront reads the value stored here.
        FWaistLen = gdFWaistLength
        ' The bottom width is a quarter of the eased waist for WaistFit 1 or 2, and the front
        ' waist length for 3; any other fit leaves BWaist at 0.
        Select Case udtStyle.WaistFit
            Case 1, 2
                BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
            Case 3
                BWaist = FWaistLen
        End Select

        Select Case udtStyleText.MidriffStyle

            ' Gathered multiplies the bottom width by the gather ratio and gives the top the same
            ' width, so the piece becomes a rectangle.
            Case "Gathered"
                BWaist = BWaist * udtSetting.RuffleGathers
                FWaistLen = BWaist

            ' Pleated adds four pleat widths to the top and the bottom; with PleatWidth 1, a 7.25
            ' bottom becomes 11.25.
            Case "Pleated"
                X1 = 4
                BDistMid = udtSetting.PleatWidth
                BWaist = BWaist + (X1 * udtSetting.PleatWidth)
                FWaistLen = gdFWaistLength + (X1 * udtSetting.PleatWidth)

            ' Cummerbund makes one horizontal pleat per unit of height, with X1 being the height
            ' stored as an Integer, and adds one PleatWidth of height per pleat. BeltWidth 3 and
            ' PleatWidth 1 give 3 pleats and a height of 6.
            Case "Cummerbund"
                X1 = BRaiseWaist
                BDistMid = udtSetting.PleatWidth
                BRaiseWaist = BRaiseWaist + (udtSetting.PleatWidth * X1)
        End Select

        dpP0.X = 0
        dpP0.Y = 0
        CfWaistPt.X = 0
        CfWaistPt.Y = BRaiseWaist
        ' Closures 1, 2, 7, 13 and 14 add the extension rectangle, and closure 3 gets a plain
        ' edge. Any other closure gets a plain edge for garment type 5 and a centre-front mirror
        ' line for other garment types.
        Select Case udtStyle.UClosure
            Case 1, 2, 7, 13, 14
                DrawCF(dpP0, CfWaistPt)

                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

            Case 3
                AddLineBP(dpP0, CfWaistPt)
            Case Else
                Select Case giGarmentType
                    Case 5
                        AddLineBP(dpP0, CfWaistPt)
                    Case Else
                        DrawCF(dpP0, CfWaistPt)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select

        ' Top, slanted side and bottom; the side runs from (-FWaistLen, BRaiseWaist) down to
        ' (-BWaist, 0).
        dpP1.X = -FWaistLen
        dpP1.Y = BRaiseWaist
        AddLineBP(CfWaistPt, dpP1)
        dpP0.X = -FWaistLen
        dpP0.Y = BRaiseWaist
        dpP1.X = -BWaist
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -BWaist
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'pleats
        If udtStyleText.MidriffStyle = "Cummerbund" Then
            X1 = BRaiseWaist
            BPPleats = (BRaiseWaist * 2) - 2
            X2 = BDistMid
            dpP2.X = -FWaistLen
            dpP2.Y = BRaiseWaist
            dpP3.X = -BWaist
            dpP3.Y = 0
            Int1.Y = BRaiseWaist / (X1 + 1)
            Int1.X = 0
            ' Each row draws a centre line and two legs PleatWidth / 2 either side of it, each
            ' running from the extension edge to the point FindInt finds on the slanted side.
            For i As Integer = 1 To X1
                dpP0.X = FExtension
                dpP0.Y = Int1.Y + X2
                dpP1.X = -FWaistLen
                dpP1.Y = Int1.Y + X2
                ' FindInt writes each intersection with the slanted side edge into Int2, so
                ' Int1.Y stays the base height for all three lines of the pleat.
                FindInt(dpP0, dpP1, dpP2, dpP3, Int2)
                DrawPleatCenter(dpP0, Int2)

                dpP0.X = FExtension
                dpP0.Y = Int1.Y - (udtSetting.PleatWidth / 2) + X2
                dpP1.X = -FWaistLen
                dpP1.Y = Int1.Y - (udtSetting.PleatWidth / 2) + X2
                FindInt(dpP0, dpP1, dpP2, dpP3, Int2)
                DrawDartLeg(dpP0, Int2)

                dpP0.X = FExtension
                dpP0.Y = Int1.Y + (udtSetting.PleatWidth / 2) + X2
                dpP1.X = -FWaistLen
                dpP1.Y = Int1.Y + (udtSetting.PleatWidth / 2) + X2
                FindInt(dpP0, dpP1, dpP2, dpP3, Int2)
                DrawDartLeg(dpP0, Int2)
                X2 = X2 + (BRaiseWaist / (X1 + 1))
            Next

        ElseIf udtStyleText.MidriffStyle = "Pleated" Then
            ' For vertical pleats, X2 is still 0 because only the cummerbund branch sets it. The
            ' first centre is therefore 1.5 pleat widths left of the centre front, and each later
            ' one moves BWaist / 5 further left. PleatWidth 1 and BWaist 11.25 give centres at
            ' -1.5, -3.75, -6 and -8.25.
            Int1.X = -(BDistMid * 1.5)
            Int1.Y = BRaiseWaist
            For i As Integer = 1 To X1
                dpP0.X = Int1.X - X2
                dpP0.Y = BRaiseWaist
                dpP1.X = Int1.X - X2
                dpP1.Y = 0
                DrawPleatCenter(dpP0, dpP1)

                dpP0.X = Int1.X - (BDistMid / 2) - X2
                dpP0.Y = BRaiseWaist
                dpP1.X = Int1.X - (BDistMid / 2) - X2
                dpP1.Y = 0
                DrawDartLeg(dpP0, dpP1)

                dpP0.X = Int1.X + (BDistMid / 2) - X2
                dpP0.Y = BRaiseWaist
                dpP1.X = Int1.X + (BDistMid / 2) - X2
                dpP1.Y = 0
                DrawDartLeg(dpP0, dpP1)
                X2 = X2 + (BWaist / (X1 + 1))
            Next

        End If


        Select Case giGarmentType
            Case 3, 5
                gsPieceName = "Midriff Front"
            Case Else
                gsPieceName = "Belt Front"
        End Select

        dpP0.X = -FWaistLen / 2
        dpP0.Y = BRaiseWaist / 2
        DrawText(dpP0, PIECE_F_BELT)

        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_F_BELT, colFBelt, True)

        ' The vertical offset is -BRaiseWaist for the four listed styles; any other style leaves
        ' dpP0.Y at the label height set above.
        Select Case udtStyleText.MidriffStyle
            Case "Straight", "Gathered", "Pleated"
                dpP0.Y = -BRaiseWaist
            Case "Cummerbund"
                dpP0.Y = -BRaiseWaist
        End Select

        dpP0.X = 0
        SeparatePieces(PIECE_F_BELT, dpP0)

    End Sub

    ''' <summary>
    ''' Back counterpart of BeltFront, drawn from the centre back at x = -gdBodyWidth toward the
    ''' side, with BWaistLen on top and BWaist at the bottom. BWaistLen is the module field that
    ''' GraduatedPeplumBack reads.
    ''' </summary>
    Friend Sub BeltBack()

        Dim BRaiseWaist As Double
        Dim BWaist As Double
        Dim BDistMid As Double
        Dim X1 As Integer
        Dim BPPleats As Double
        Dim X2 As Double

        gActiveCAD.SetLayer(-1, PIECE_B_BELT)
        gActiveCAD.SetColor(-1, colBPeplum)

        GetExtensions(FExtension, BExtension)
        ' As in BeltFront, garment types 3 and 5 take RaiseWaist as the height.
        Select Case giGarmentType
            Case 3, 5
                BRaiseWaist = udtSetting.RaiseWaist
            Case Else
                BRaiseWaist = udtSetting.BeltWidth
        End Select

        BWaistLen = gdBWaistLength

        Select Case udtStyle.WaistFit
            Case 1, 2
                BWaist = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
            Case 3
                BWaist = BWaistLen
        End Select

        Select Case udtStyleText.MidriffStyle

            Case "Gathered"
                ' Unlike on the front, the gathered width starts from BWaistLen, not from the
                ' fit-based BWaist.
                BWaist = BWaistLen * udtSetting.RuffleGathers
                BWaistLen = BWaist

            Case "Pleated"
                X1 = 4
                BDistMid = udtSetting.PleatWidth
                BWaist = BWaist + (X1 * udtSetting.PleatWidth)
                BWaistLen = gdBWaistLength + (X1 * udtSetting.PleatWidth)

            Case "Cummerbund"
                X1 = BRaiseWaist
                BDistMid = udtSetting.PleatWidth
                BRaiseWaist = BRaiseWaist + (udtSetting.PleatWidth * X1)

        End Select

        ' The default centre-back line runs SeamAll past the bottom and the top. Closure 3 adds an
        ' extension rectangle BExtension wide to the left, and closure 1 draws a plain line at
        ' that stretched length.
        dpP0.X = -gdBodyWidth
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = BRaiseWaist + udtSetting.SeamAll

        Select Case udtStyle.BClosure
            Case 3
                DrawCB(dpP0, dpP1)

                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = BRaiseWaist
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = BRaiseWaist
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = BRaiseWaist
                AddLineBP(dpP0, dpP1)
                dpP0.X = -gdBodyWidth
                dpP0.Y = 0
                dpP1.X = -(gdBodyWidth + BExtension)
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
            Case 1
                AddLineBP(dpP0, dpP1)
            Case Else
                ' For other closures, garment type 5 draws a plain edge from 0 to the top, without
                ' the SeamAll stretch.
                Select Case giGarmentType
                    Case 5
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = 0
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = BRaiseWaist
                        AddLineBP(dpP0, dpP1)
                    Case Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = -udtSetting.SeamAll
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = BRaiseWaist + udtSetting.SeamAll
                        DrawCB(dpP0, dpP1)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select

        dpP0.X = -gdBodyWidth
        dpP0.Y = BRaiseWaist
        dpP1.X = -(gdBodyWidth - BWaistLen)
        dpP1.Y = BRaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - BWaistLen)
        dpP0.Y = BRaiseWaist
        dpP1.X = -(gdBodyWidth - BWaist)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = -gdBodyWidth
        dpP0.Y = 0
        dpP1.X = -(gdBodyWidth - BWaist)
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'pleats
        If udtStyleText.MidriffStyle = "Cummerbund" Then
            X1 = BRaiseWaist
            BPPleats = (BRaiseWaist * 2) - 2
            X2 = BDistMid

            dpP2.X = -(gdBodyWidth - BWaistLen)
            dpP2.Y = BRaiseWaist
            dpP3.X = -(gdBodyWidth - BWaist)
            dpP3.Y = 0
            Int1.Y = BRaiseWaist / (X1 + 1)
            Int1.X = 0
            For i As Integer = 1 To X1
                ' Cummerbund rows start at the extension edge, -(gdBodyWidth + BExtension),
                ' whatever the closure.
                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = Int1.Y + X2
                dpP1.X = -(gdBodyWidth - BWaistLen)
                dpP1.Y = Int1.Y + X2
                FindInt(dpP0, dpP1, dpP2, dpP3, Int2)
                DrawPleatCenter(dpP0, Int2)

                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = Int1.Y - (udtSetting.PleatWidth / 2) + X2
                dpP1.X = -(gdBodyWidth - BWaistLen)
                dpP1.Y = Int1.Y - (udtSetting.PleatWidth / 2) + X2
                FindInt(dpP0, dpP1, dpP2, dpP3, Int2)
                DrawDartLeg(dpP0, Int2)

                dpP0.X = -(gdBodyWidth + BExtension)
                dpP0.Y = Int1.Y + (udtSetting.PleatWidth / 2) + X2
                dpP1.X = -(gdBodyWidth - BWaistLen)
                dpP1.Y = Int1.Y + (udtSetting.PleatWidth / 2) + X2
                FindInt(dpP0, dpP1, dpP2, dpP3, Int2)
                DrawDartLeg(dpP0, Int2)
                X2 = X2 + (BRaiseWaist / (X1 + 1))
            Next

        ElseIf udtStyleText.MidriffStyle = "Pleated" Then
            ' Vertical pleats step right from 1.5 pleat widths inside the centre back, by BWaist /
            ' 5 each.
            Int1.X = -(gdBodyWidth - BDistMid * 1.5)
            Int1.Y = BRaiseWaist
            For i As Integer = 1 To X1
                dpP0.X = Int1.X + X2
                dpP0.Y = BRaiseWaist
                dpP1.X = Int1.X + X2
                dpP1.Y = 0
                DrawPleatCenter(dpP0, dpP1)

                dpP0.X = Int1.X - (BDistMid / 2) + X2
                dpP0.Y = BRaiseWaist
                dpP1.X = Int1.X - (BDistMid / 2) + X2
                dpP1.Y = 0
                DrawDartLeg(dpP0, dpP1)

                dpP0.X = Int1.X + (BDistMid / 2) + X2
                dpP0.Y = BRaiseWaist
                dpP1.X = Int1.X + (BDistMid / 2) + X2
                dpP1.Y = 0
                DrawDartLeg(dpP0, dpP1)
                X2 = X2 + (BWaist / (X1 + 1))
            Next

        End If

        Select Case giGarmentType
            Case 3, 5
                gsPieceName = "Midriff Back"
            Case Else
                gsPieceName = "Belt Back"
        End Select

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = BRaiseWaist / 2
        DrawText(dpP0, PIECE_B_BELT)

        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_B_BELT, colBPeplum, True)

        ' Gathered and pleated backs are offset left by their top width plus 10 or plus 2; other
        ' styles use gdBackXOffset.
        Select Case udtStyleText.MidriffStyle
            Case "Gathered"
                dpP0.X = -(BWaistLen + 10)
                dpP0.Y = -BRaiseWaist
                SeparatePieces(PIECE_B_BELT, dpP0)
            Case "Pleated"
                dpP0.X = -(BWaistLen + 2)
                dpP0.Y = -BRaiseWaist
                SeparatePieces(PIECE_B_BELT, dpP0)
            Case "Cummerbund"
                dpP0.X = gdBackXOffset
                dpP0.Y = -BRaiseWaist
                SeparatePieces(PIECE_B_BELT, dpP0)
            Case Else
                dpP0.X = gdBackXOffset
                dpP0.Y = -BRaiseWaist
                SeparatePieces(PIECE_B_BELT, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the front skirt band below an empire waist: a centre-front edge for the closure, a top
    ''' line at RaiseWaist out to the side waist line point, and a side slanting down to the skirt's
    ''' side waist at y = 0. The layer choice here and the layer passed to SeparatePieces use the
    ''' same garment type and lower-style tests, so the two Select blocks must change together.
    ''' </summary>
    Friend Sub EmpireFront(ByVal MovePt As Point2d)

        Dim RaiseWaist As Double
        Dim X As Double
        Dim x2 As Double

        Select Case giGarmentType
            Case 5
                gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_F)
                gActiveCAD.SetColor(-1, colLFront)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Yoked", "Tiered", "Chevron"
                        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_F)
                        gActiveCAD.SetColor(-1, colYFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_F)
                        gActiveCAD.SetColor(-1, colLFront)
                End Select
        End Select

        '' Front Skirt Pattern
        GetExtensions(FExtension, BExtension)
        ' Refreshes the shared skirt points and widths; FHip is then taken as the distance of the
        ' front side hip from the centre front.
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                           FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                           FDart, BDart)
        FHip = Math.Abs(FSideHip.X)

        GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

        RaiseWaist = udtSetting.RaiseWaist
        ' X is the top corner, from gdFSideWaistLinePt, and x2 is the bottom corner, from
        ' FSideWaist, so the side slopes between the two widths.
        X = gdFSideWaistLinePt.X
        x2 = FSideWaist.X

        dpP0.X = 0
        dpP0.Y = 0
        CfWaistPt.X = 0
        CfWaistPt.Y = RaiseWaist

        Select Case udtStyle.UClosure
            Case 1, 2, 7, 13, 14
                DrawCF(dpP0, CfWaistPt)

                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

            Case 3
                AddLineBP(dpP0, CfWaistPt)
            Case Else
                ' For closures not listed, garment type 5 gets a plain centre edge, and any other
                ' garment type gets a centre-front mirror line, fetched right after DrawCF.
                Select Case giGarmentType
                    Case 5
                        AddLineBP(dpP0, CfWaistPt)
                    Case Else
                        DrawCF(dpP0, CfWaistPt)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select

        dpP1.X = X
        dpP1.Y = RaiseWaist
        AddLineBP(CfWaistPt, dpP1)
        dpP0.X = X
        dpP0.Y = RaiseWaist
        dpP1.X = x2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Only MovePt.Y is used; the x of the offset is always 0.
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        Select Case giGarmentType
            Case 5
                SeparatePieces(PIECE_L_SKIRT_F, dpP0)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Yoked", "Tiered", "Chevron"
                        SeparatePieces(PIECE_PEPLUM_F, dpP0)
                    Case Else
                        SeparatePieces(PIECE_L_SKIRT_F, dpP0)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Back counterpart of EmpireFront, measured from the centre back at x = -gdBodyWidth. It does
    ''' not call GetExtensions. Closure 1 or garment type 5 gives a plain centre-back edge; other
    ''' cases draw a centre-back mirror line stretched by SeamAll.
    ''' </summary>
    Friend Sub EmpireBack(ByVal MovePt As Point2d)

        Dim RaiseWaist As Double
        Dim X As Double
        Dim x2 As Double

        Select Case giGarmentType
            Case 5
                gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_B)
                gActiveCAD.SetColor(-1, colLBack)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Yoked", "Tiered", "Chevron"
                        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_B)
                        gActiveCAD.SetColor(-1, colYBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_B)
                        gActiveCAD.SetColor(-1, colLBack)
                End Select
        End Select

        '' Back Skirt Pattern
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                           FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                           FDart, BDart)
        ' The distance of the back side hip from the centre back: gdBodyWidth 20 and BSideHip.X
        ' -11 give 9.
        BHip = gdBodyWidth - Math.Abs(BSideHip.X)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        RaiseWaist = udtSetting.RaiseWaist
        X = gdBSideWaistLinePt.X
        x2 = BSideWaist.X

        Select Case udtStyle.BClosure
            Case 1
                dpP0.X = -gdBodyWidth
                dpP0.Y = 0
                dpP1.X = -gdBodyWidth
                dpP1.Y = RaiseWaist
                AddLineBP(dpP0, dpP1)
            Case Else
                Select Case giGarmentType
                    Case 5
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = 0
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = RaiseWaist
                        AddLineBP(dpP0, dpP1)
                    Case Else
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = -udtSetting.SeamAll
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = RaiseWaist + udtSetting.SeamAll
                        DrawCB(dpP0, dpP1)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select

        dpP0.X = -gdBodyWidth
        dpP0.Y = RaiseWaist
        dpP1.X = X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = X
        dpP0.Y = RaiseWaist
        dpP1.X = x2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        Select Case giGarmentType
            Case 5
                SeparatePieces(PIECE_L_SKIRT_B, dpP0)
            Case Else
                Select Case udtStyleText.LStyle
                    Case "Yoked", "Tiered", "Chevron"
                        SeparatePieces(PIECE_PEPLUM_B, dpP0)
                    Case Else
                        SeparatePieces(PIECE_L_SKIRT_B, dpP0)
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Splits the empire front band at the princess line into two pieces. The centre piece, on the
    ''' front skirt layer, ends at gdpEmpireFRDart.X, and the side piece, on the side-front layer,
    ''' starts at gdpEmpireFLDart.X. Each piece gets its own vertical seam line, and the space
    ''' between the two dart x values belongs to neither piece.
    ''' </summary>
    Friend Sub EmpirePrincessFront(ByVal MovePt As Point2d)

        Dim RaiseWaist As Double
        Dim X As Double
        Dim x2 As Double

        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_F)
        gActiveCAD.SetColor(-1, colLFront)

        '' Front Skirt Pattern

        GetExtensions(FExtension, BExtension)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                           FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                           FDart, BDart)

        ' The hip widths come from GetHip here, not from FSideHip as in EmpireFront.
        GetHip(FHip, BHip)

        GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

        RaiseWaist = udtSetting.RaiseWaist
        X = gdFSideWaistLinePt.X
        x2 = FSideWaist.X

        dpP0.X = 0
        dpP0.Y = 0
        CfWaistPt.X = 0
        CfWaistPt.Y = RaiseWaist

        Select Case udtStyle.UClosure
            Case 1, 2, 7, 13, 14
                DrawCF(dpP0, CfWaistPt)

                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

            Case 3
                AddLineBP(dpP0, CfWaistPt)
            Case Else
                Select Case giGarmentType
                    Case 5
                        AddLineBP(dpP0, CfWaistPt)
                    Case Else
                        DrawCF(dpP0, CfWaistPt)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select

        dpP1.X = gdpEmpireFRDart.X
        dpP1.Y = RaiseWaist
        AddLineBP(CfWaistPt, dpP1)
        dpP0.X = gdpEmpireFRDart.X
        dpP0.Y = 0
        dpP1.X = gdpEmpireFRDart.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)

        ' The layer switch here puts every line drawn after this point on the side piece.
        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_SIDE_F)
        gActiveCAD.SetColor(-1, colLSFront)

        dpP0.X = gdpEmpireFLDart.X
        dpP0.Y = RaiseWaist
        dpP1.X = X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)

        dpP0.X = gdpEmpireFLDart.X
        dpP0.Y = 0
        dpP1.X = gdpEmpireFLDart.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = X
        dpP0.Y = RaiseWaist
        dpP1.X = x2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Both pieces get the same offset.
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(PIECE_L_SKIRT_F, dpP0)
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(PIECE_L_SKIRT_SIDE_F, dpP0)

    End Sub

    ''' <summary>
    ''' Back counterpart: the centre piece ends at gdpEmpireBLDart.X and the side piece starts at
    ''' gdpEmpireBRDart.X. Closure 1 draws the stretched centre-back line as a plain line, garment
    ''' type 5 draws a plain line from 0 to RaiseWaist, and other cases draw the mirror line.
    ''' </summary>
    Friend Sub EmpirePrincessBack(ByVal MovePt As Point2d)

        Dim RaiseWaist As Double
        Dim X As Double
        Dim x2 As Double

        '' Back Skirt Pattern

        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_B)
        gActiveCAD.SetColor(-1, colLBack)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                           FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                           FDart, BDart)

        GetHip(FHip, BHip)

        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        RaiseWaist = udtSetting.RaiseWaist
        X = gdBSideWaistLinePt.X
        x2 = BSideWaist.X

        dpP0.X = -gdBodyWidth
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = RaiseWaist + udtSetting.SeamAll

        Select Case udtStyle.BClosure
            Case 1
                AddLineBP(dpP0, dpP1)
            Case Else
                Select Case giGarmentType
                    Case 5
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = 0
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = RaiseWaist
                        AddLineBP(dpP0, dpP1)
                    Case Else
                        DrawCB(dpP0, dpP1)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select

        dpP0.X = -gdBodyWidth
        dpP0.Y = RaiseWaist
        dpP1.X = gdpEmpireBLDart.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = gdpEmpireBLDart.X
        dpP0.Y = 0
        dpP1.X = gdpEmpireBLDart.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_SIDE_B)
        gActiveCAD.SetColor(-1, colLSBack)

        dpP0.X = gdpEmpireBRDart.X
        dpP0.Y = RaiseWaist
        dpP1.X = X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = gdpEmpireBRDart.X
        dpP0.Y = 0
        dpP1.X = gdpEmpireBRDart.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = X
        dpP0.Y = RaiseWaist
        dpP1.X = x2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(PIECE_L_SKIRT_B, dpP0)
        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(PIECE_L_SKIRT_SIDE_B, dpP0)

    End Sub

    ''' <summary>
    ''' Splits the empire front band into three panels: the centre front up to RDartPt, a middle
    ''' panel between RDartPt and LDartPt, and an outer panel from LDartPt to the side. Garment type
    ''' 5 swaps which of the side-front and second-side layers the middle and outer panels go on.
    ''' Only the x of each dart point is used.
    ''' </summary>
    Friend Sub EmpireTenGoredFront(ByVal MovePt As Point2d, ByVal RDartPt As Point2d, ByVal LDartPt As Point2d)

        Dim RaiseWaist As Double
        Dim X As Double
        Dim x2 As Double

        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_F)
        gActiveCAD.SetColor(-1, colLFront)

        '' Front Skirt Pattern
        GetExtensions(FExtension, BExtension)
        ' Only garment type 3 refreshes the skirt dimensions; other types use the shared values
        ' already stored, such as FSideHip for FHip below.
        Select Case giGarmentType
            Case 5

            Case 3
                GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                               FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                               FDart, BDart)
        End Select

        FHip = Math.Abs(FSideHip.X)

        GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

        RaiseWaist = udtSetting.RaiseWaist
        ' The outer panel's top corner is the empire waist length from the centre front, and its
        ' bottom corner is the skirt's side waist.
        X = -gdEmpireFWaistLength
        x2 = FSideWaist.X

        dpP0.X = 0
        dpP0.Y = 0
        CfWaistPt.X = 0
        CfWaistPt.Y = RaiseWaist

        Select Case udtStyle.UClosure
            Case 1, 2, 7, 13, 14
                DrawCF(dpP0, CfWaistPt)

                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

            Case 3
                AddLineBP(dpP0, CfWaistPt)
            Case Else
                Select Case giGarmentType
                    Case 5
                        AddLineBP(dpP0, CfWaistPt)
                    Case Else
                        DrawCF(dpP0, CfWaistPt)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select

        dpP1.X = RDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(CfWaistPt, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = 0
        dpP1.X = RDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)

        Select Case giGarmentType
            Case 5
                gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_2ND)
                gActiveCAD.SetColor(-1, colLSSFront)
            Case Else
                gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_SIDE_F)
                gActiveCAD.SetColor(-1, colLSFront)
        End Select

        dpP0.X = RDartPt.X
        dpP0.Y = RaiseWaist
        dpP1.X = LDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)

        dpP0.X = RDartPt.X
        dpP0.Y = 0
        dpP1.X = RDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = RaiseWaist
        dpP1.X = LDartPt.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        Select Case giGarmentType
            Case 5
                gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_SIDE_F)
                gActiveCAD.SetColor(-1, colLSFront)
            Case Else
                gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_2ND)
                gActiveCAD.SetColor(-1, colLSSFront)
        End Select

        dpP0.X = LDartPt.X
        dpP0.Y = RaiseWaist
        dpP1.X = X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = 0
        dpP1.X = LDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = X
        dpP0.Y = RaiseWaist
        dpP1.X = x2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(PIECE_L_SKIRT_F, dpP0)
        SeparatePieces(PIECE_L_SKIRT_SIDE_F, dpP0)
        SeparatePieces(PIECE_L_SKIRT_2ND, dpP0)

        ' Leaves the CAD layer set back to the front skirt for whatever is drawn next.
        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_F)
        gActiveCAD.SetColor(-1, colLFront)

    End Sub

    ''' <summary>
    ''' Back counterpart of EmpireTenGoredFront, taking LDartPt before RDartPt. The panels run from
    ''' the centre back to LDartPt, from LDartPt to RDartPt, and from RDartPt to the side.
    ''' </summary>
    Friend Sub EmpireTenGoredBack(ByVal MovePt As Point2d, ByVal LDartPt As Point2d, ByVal RDartPt As Point2d)

        Dim RaiseWaist As Double
        Dim X As Double
        Dim x2 As Double

        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_B)
        gActiveCAD.SetColor(-1, colLBack)

        Select Case giGarmentType
            Case 5

            Case 3
                GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                           FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                           FDart, BDart)
        End Select
        BHip = gdBodyWidth - Math.Abs(BSideHip.X)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        '' Back Skirt Pattern
        RaiseWaist = udtSetting.RaiseWaist
        ' The outer top corner is gdEmpireBWaistLength from the centre back.
        X = -(gdBodyWidth - gdEmpireBWaistLength)
        x2 = BSideWaist.X

        dpP0.X = -gdBodyWidth
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = RaiseWaist + udtSetting.SeamAll

        Select Case udtStyle.BClosure
            Case 1
                AddLineBP(dpP0, dpP1)
            Case Else
                Select Case giGarmentType
                    Case 5
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = 0
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = RaiseWaist
                        AddLineBP(dpP0, dpP1)
                    Case Else
                        DrawCB(dpP0, dpP1)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select

        dpP0.X = -gdBodyWidth
        dpP0.Y = RaiseWaist
        dpP1.X = LDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = 0
        dpP1.X = LDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)

        ' Garment type 5 swaps the middle and outer panel layers, as on the front.
        Select Case giGarmentType
            Case 5
                gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_2ND)
                gActiveCAD.SetColor(-1, colLSSBack)
            Case Else
                gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_SIDE_B)
                gActiveCAD.SetColor(-1, colLSBack)
        End Select

        dpP0.X = LDartPt.X
        dpP0.Y = RaiseWaist
        dpP1.X = RDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = 0
        dpP1.X = LDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = RaiseWaist
        dpP1.X = RDartPt.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        Select Case giGarmentType
            Case 5
                gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_SIDE_B)
                gActiveCAD.SetColor(-1, colLSBack)
            Case Else
                gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_2ND)
                gActiveCAD.SetColor(-1, colLSSBack)
        End Select

        dpP0.X = RDartPt.X
        dpP0.Y = RaiseWaist
        dpP1.X = X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = 0
        dpP1.X = RDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = X
        dpP0.Y = RaiseWaist
        dpP1.X = x2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(PIECE_L_SKIRT_B, dpP0)
        SeparatePieces(PIECE_L_SKIRT_SIDE_B, dpP0)
        SeparatePieces(PIECE_L_SKIRT_2ND, dpP0)

    End Sub

    ''' <summary>
    ''' Draws only the centre-front panel of a side-panel empire band: the centre-front edge for the
    ''' closure, the top line from the centre front to RDartPt.X at RaiseWaist, and a vertical seam
    ''' at that x.
    ''' </summary>
    Friend Sub EmpireSidePanelFront(ByVal MovePt As Point2d, ByVal RDartPt As Point2d)

        Dim RaiseWaist As Double
        Dim X As Double
        Dim x2 As Double

        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_F)
        gActiveCAD.SetColor(-1, colLFront)

        '' Front Skirt Pattern
        GetExtensions(FExtension, BExtension)
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                           FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                           FDart, BDart)

        RaiseWaist = udtSetting.RaiseWaist
        x2 = FWaist
        X = gdEmpireFWaistLength

        dpP0.X = 0
        dpP0.Y = 0
        CfWaistPt.X = 0
        CfWaistPt.Y = RaiseWaist

        Select Case udtStyle.UClosure
            Case 1, 2, 7, 13, 14
                DrawCF(dpP0, CfWaistPt)

                dpP0.X = FExtension
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = CfWaistPt.Y
                dpP1.X = FExtension
                dpP1.Y = CfWaistPt.Y
                AddLineBP(dpP0, dpP1)
                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = FExtension
                dpP1.Y = 0
                AddLineBP(dpP0, dpP1)

            Case 3
                AddLineBP(dpP0, CfWaistPt)
            Case Else
                Select Case giGarmentType
                    Case 5
                        AddLineBP(dpP0, CfWaistPt)
                    Case Else
                        DrawCF(dpP0, CfWaistPt)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select

        dpP1.X = RDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(CfWaistPt, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = 0
        dpP1.X = RDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(PIECE_L_SKIRT_F, dpP0)

    End Sub

    ''' <summary>
    ''' Draws only the centre-back panel, from the centre back to LDartPt.X; it reads no skirt
    ''' dimensions, only RaiseWaist, SeamAll and gdBodyWidth.
    ''' </summary>
    Friend Sub EmpireSidePanelBack(ByVal MovePt As Point2d, ByVal LDartPt As Point2d)

        Dim RaiseWaist As Double

        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_B)
        gActiveCAD.SetColor(-1, colLBack)

        RaiseWaist = udtSetting.RaiseWaist

        dpP0.X = -gdBodyWidth
        dpP0.Y = -udtSetting.SeamAll
        dpP1.X = -gdBodyWidth
        dpP1.Y = RaiseWaist + udtSetting.SeamAll

        Select Case udtStyle.BClosure
            Case 1
                AddLineBP(dpP0, dpP1)
            Case Else
                Select Case giGarmentType
                    Case 5
                        dpP0.X = -gdBodyWidth
                        dpP0.Y = 0
                        dpP1.X = -gdBodyWidth
                        dpP1.Y = RaiseWaist
                        AddLineBP(dpP0, dpP1)
                    Case Else
                        DrawCB(dpP0, dpP1)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        SetMirrorLineXData(glEHandle0)
                End Select
        End Select

        dpP0.X = -gdBodyWidth
        dpP0.Y = RaiseWaist
        dpP1.X = LDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = 0
        dpP1.X = LDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(PIECE_L_SKIRT_B, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the panel between LDartPt.X and RDartPt.X on the side-back layer: a top line at
    ''' RaiseWaist and a vertical seam at each end.
    ''' </summary>
    Friend Sub EmpireSidePanel(ByVal MovePt As Point2d, ByVal RDartPt As Point2d, ByVal LDartPt As Point2d)

        Dim RaiseWaist As Double

        '' Back Skirt Pattern

        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_SIDE_B)
        gActiveCAD.SetColor(-1, colLSBack)

        RaiseWaist = udtSetting.RaiseWaist

        dpP0.X = LDartPt.X
        dpP0.Y = RaiseWaist
        dpP1.X = RDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = RDartPt.X
        dpP0.Y = 0
        dpP1.X = RDartPt.X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = LDartPt.X
        dpP0.Y = RaiseWaist
        dpP1.X = LDartPt.X
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(PIECE_L_SKIRT_SIDE_B, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the whole front band as one piece, symmetric about the centre front. The top runs from
    ''' x = gdEmpireFWaistLength to its negative at RaiseWaist, and each side slants down to plus or
    ''' minus FWaist at y = 0. The centre front is drawn only as a DrawCF line.
    ''' </summary>
    Friend Sub EmpireFrontBothSides(ByVal MovePt As Point2d)

        Dim RaiseWaist As Double
        Dim x2 As Double
        Dim X As Double
        Dim MirrorSideWaist As Point2d

        gActiveCAD.SetLayer(-1, PIECE_L_SKIRT_F)
        gActiveCAD.SetColor(-1, colLFront)

        '' Front Skirt Pattern
        GetExtensions(FExtension, BExtension)
        ' GetSkirtDimensions supplies FWaist, which is used below as the bottom half-width on each
        ' side.
        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, _
                           FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, _
                           FDart, BDart)

        RaiseWaist = udtSetting.RaiseWaist
        X = gdEmpireFWaistLength
        x2 = FWaist
        MirrorSideWaist.X = -FSideWaist.X
        MirrorSideWaist.Y = FSideWaist.Y

        dpP0.X = 0
        dpP0.Y = 0
        CfWaistPt.X = 0
        CfWaistPt.Y = RaiseWaist

        DrawCF(dpP0, CfWaistPt)
        dpP0.X = X
        dpP0.Y = RaiseWaist
        dpP1.X = -X
        dpP1.Y = RaiseWaist
        AddLineBP(dpP0, dpP1)
        dpP0.X = -X
        dpP0.Y = RaiseWaist
        dpP1.X = -x2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = X
        dpP0.Y = RaiseWaist
        dpP1.X = x2
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = MovePt.Y
        SeparatePieces(PIECE_L_SKIRT_F, dpP0)

    End Sub

    ''' <summary>
    ''' Draws tailcoat tails as one piece holding both front and back: the front waist, a side dart
    ''' centred between the front and back side waists, the back waist, a centre-back pleat strip,
    ''' and a hem that curves from the centre-back third up to the front waist. GetChest, GetWaist,
    ''' GetHip and the side-waist helpers fill the module fields before any point is set.
    ''' </summary>
    Friend Sub TailCoatPeplum()

        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_F)
        gActiveCAD.SetColor(-1, colYFront)

        GetExtensions(FExtension, BExtension)

        If udtStyle.FNeckline = 13 Then
            FExtension = 0
        End If

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        FrontFinLength = -udtSetting.FinLength
        BackFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll

        Dim RaiseWaist As Double
        RaiseWaist = udtSetting.RaiseWaist

        ' The front side waist is gdFrontWaist left of the centre front, and the back side waist
        ' is gdBackWaist right of the centre back, both at RaiseWaist; the front waist starts at
        ' the extension edge, FExtension.
        FSideWaist.X = -gdFrontWaist
        FSideWaist.Y = RaiseWaist
        FSideHem.X = -FHip
        FSideHem.Y = FrontFinLength
        BSideWaist.X = -(gdBodyWidth - gdBackWaist)
        BSideWaist.Y = RaiseWaist
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = BackFinLength
        CfWaistPt.X = FExtension
        CfWaistPt.Y = FSideWaist.Y
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BSideWaist.Y
        CfHem.X = 0
        CfHem.Y = FrontFinLength
        CbHem.X = -gdBodyWidth 'Center back
        CbHem.Y = BackFinLength
        gActiveCAD.SetLayer(-1, PIECE_PEPLUM_F)
        gActiveCAD.SetColor(-1, colYFront)
        AddLineBP(CfWaistPt, FSideWaist)
        DrawCB(CbWaistPt, CbHem)

        ' Pleat strip two pleat widths beyond the centre back, closed at the waist and the hem,
        ' with its fold line one pleat width out.
        dpP0.X = CbWaistPt.X - (udtSetting.PleatWidth * 2)
        dpP0.Y = CbWaistPt.Y
        AddLineBP(CbWaistPt, dpP0)

        dpP1.X = CbHem.X - (udtSetting.PleatWidth * 2)
        dpP1.Y = CbHem.Y
        AddLineBP(dpP0, dpP1)
        AddLineBP(CbHem, dpP1)

        dpP0.X = CbWaistPt.X - udtSetting.PleatWidth
        dpP0.Y = CbWaistPt.Y
        dpP1.X = CbHem.X - udtSetting.PleatWidth
        dpP1.Y = CbHem.Y
        DrawPleatCenter(dpP0, dpP1)

        ' Side dart: its apex is LBDartLength below the midpoint of the two side waist points,
        ' with a leg to each of them.
        LocateMid(FSideWaist, BSideWaist, P0)
        dpP0.X = P0.X
        dpP0.Y = P0.Y - udtSetting.LBDartLength
        DrawDartLeg(FSideWaist, dpP0)
        DrawDartLeg(BSideWaist, dpP0)

        ' Joins the two side waist points across the top of the dart.
        AddLineBP(FSideWaist, BSideWaist)

        AddLineBP(CbWaistPt, BSideWaist)

        ' Back hem points: P0 is a third of the way from the centre back to the side hem, and P1
        ' is a third of the way in from the side hem, lifted 1. With gdBodyWidth 20, BHip 9 and
        ' FinLength 12, P0 is (-17, -12) and P1 is (-14, -11).
        LegLength = LINELENGTH(CbHem, BSideHem)
        Locate(CbHem, BSideHem, LegLength / 3, P0)
        Locate(BSideHem, CbHem, LegLength / 3, P1)
        P1.Y = BSideHem.Y + 1
        ' The middle point of the short arc is 0.25 past P0, on the hem line.
        dpP0.X = P0.X + 0.25
        dpP0.Y = CbHem.Y
        LocatePtArc(P1, dpP0, P0, -0.25, P2)
        ' P2 is set directly to a point just inside and 1 below the centre-front waist; it is the
        ' middle point of the long front edge running from the waist down to P1.
        P2.X = CfWaistPt.X - 0.05
        P2.Y = CfWaistPt.Y - 1

        ' The outline runs straight from the centre-back hem to P0, arcs to P1, and then arcs back
        ' up to the centre-front waist.
        AddLineBP(CbHem, P0)
        AddArcBP(P0, dpP0, P1)
        AddArcBP(CfWaistPt, P2, P1)
        If udtSetting.SeamAll > 0 Then AddSeams(PIECE_PEPLUM_F, colYFront, True)

        dpP0.X = -FHip
        dpP0.Y = -4
        SeparatePieces(PIECE_PEPLUM_B, dpP0)

        dpP0.X = -4
        dpP0.Y = -2
        gsPieceName = "Tails"
        DrawText(dpP0, PIECE_PEPLUM_F)

        ' A belt on either the front or the back moves the tails down by the belt width as well.
        If udtStyle.BeltedFront Or udtStyle.BeltedBack Then
            dpP0.X = 0
            dpP0.Y = -(4 + udtSetting.BeltWidth)
        Else
            dpP0.X = 0
            dpP0.Y = -4
        End If
        SeparatePieces(PIECE_PEPLUM_F, dpP0)

    End Sub


End Module
