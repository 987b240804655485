' Draws the waist shaping for sheath patterns: a back waist dart or pleat repeated across the
' back, and front waist darts for waist dresses and a general waist variant. Each routine first
' refreshes shared pattern globals through the Get helpers: finish lengths, dart points, and waist
' and hip widths. It then sizes the intake, places the dart ends around the dart points, and draws
' legs and centre lines through the drawing helpers. gbBDartHemInt or gbFDartHemInt records
' whether a dart runs into the hem; each routine resets its flag before deciding. Hem end points
' pass between calls through the gdp DartInt globals, and the front routines pass dAngle negated
' to LinePt to re-derive selected points.
Option Strict Off
Option Explicit On

Imports VB = Microsoft.VisualBasic

Imports System.Math
Imports DevExpress.XtraRichEdit.Model

Partial Module modSheathWaistDarts

    ''' <summary>
    ''' Draws the back waist dart or pleat, then up to three more copies spaced along the waist,
    ''' each shorter at both ends by dDartStep. Every copy reuses BWDart and the first dart's
    ''' opening gap, and each block overwrites the shared dart globals in place, so the order of the
    ''' blocks matters.
    ''' </summary>
    Friend Sub SheathBackWaistPleats()

        ' dD1 is the gap between neighbouring darts and dDartStep the shortening per extra dart;
        ' dHipWaist is the Y of the waist ends, set to the negated blousing or raise-waist setting
        ' for those lengths.
        Dim dD1, dDartStep, dDartGap, dHipWaist As Double
        Dim dpWaistDartTemp As New Point2d
        Dim bWaistDart As Boolean = False

        ' Reset first, because this is a global from any earlier call and the branches below set
        ' it only in some cases.
        gbBDartHemInt = False

        'check waist style and blousing
        Select Case giGarmentType
            ' Garment types 2, 4 and 7 always get a lower waist dart with its ends on Y 0.
            Case 2, 4, 7
                bWaistDart = True
                dHipWaist = 0
            ' Here the lower dart is kept only for length styles 0 and 4; length 0 leaves
            ' dHipWaist at the zero a Double starts with.
            Case 3, 16, 19, 20
                Select Case udtStyle.ULength
                    Case 0, 4 : bWaistDart = True
                End Select

                Select Case udtStyle.ULength
                    Case 1 : dHipWaist = -udtSetting.Blousing
                    Case 2 : dHipWaist = -udtSetting.RaiseWaist
                    Case 4 : dHipWaist = 0
                End Select
            ' Shorts get the lower dart only for length 0, and any length other than 1 or 2 keeps
            ' the ends on the waist line.
            Case 5 'shorts
                If udtStyle.ULength = 0 Then bWaistDart = True
                Select Case udtStyle.ULength
                    Case 1 : dHipWaist = -udtSetting.Blousing
                    Case 2 : dHipWaist = -udtSetting.RaiseWaist
                    Case Else : dHipWaist = 0
                End Select
            ' Skirts and any unlisted type fall through with no lower dart and dHipWaist of 0.
            Case 6 'skirts
        End Select

        'skirt lengths
        GetSkirtFinLength(BackFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        'waists and hips
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' A shaped back adds 1 to BWaist before the intake is worked out from waist and hip.
        If udtStyleText.CbBackStyle = "Shaped" Then BWaist += 1

        'back dart width
        BWDart = GetBackDartWidth(BWaist, BHip)
        ' An intake under one eighth ends the whole routine, so no copies are drawn and no layer
        ' change is made.
        If BWDart < 1 / 8 Then Exit Sub

        ' The hem line runs from the side hem, set in from the body width by the back hip, to the
        ' centre-back hem at -gdBodyWidth; both points feed the hem intersection calls below.
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = SideBackFinLength
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        WaistLeftDart.Y = dHipWaist
        WaistRightDart.Y = dHipWaist

        ' Body side 0 puts the left end at the smaller X and side 1 mirrors the pair. With
        ' BUDartPoint.X 4 and BWDart 1, side 0 gives 3.5 and 4.5, and side 1 gives 4.5 and 3.5.
        Select Case giBBodySide
            Case Is = 0
                WaistLeftDart.X = BUDartPoint.X - BWDart / 2
                WaistRightDart.X = BUDartPoint.X + BWDart / 2
            Case Is = 1
                WaistLeftDart.X = BUDartPoint.X + BWDart / 2
                WaistRightDart.X = BUDartPoint.X - BWDart / 2
        End Select

        ' Garment type 3 with length 4 decides hem contact by back waist style; every other case
        ' decides it from the centre-back hem alone.
        If giGarmentType = 3 And udtStyle.ULength = 4 Then 'shorts
            Select Case udtStyle.BWaistStyle
                Case 1 'dart
                    ' A hem above the negated lower dart length would cut the dart, so the lower
                    ' point is moved to 1/2 above the hem and the flag is set.
                    If CbHem.Y > -udtSetting.LBDartLength Then
                        BLDartPoint.Y = CbHem.Y + 1 / 2
                        gbBDartHemInt = True
                    End If
                Case 2, 3 'pleat
                    ' For pleats, GetBackDartPointHemInt returns the hem crossing in BDartPt, and
                    ' the lower point is lifted 1/2 above it when the flag ends up set.
                    GetBackDartPointHemInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, BDartPt)
                    If gbBDartHemInt Then BLDartPoint.Y = BDartPt.Y + 1 / 2
            End Select
        Else
            If bWaistDart Then
                If giGarmentType = 5 Then
                    gbBDartHemInt = False
                Else
                    ' Type 5 never runs to the hem; other types do when the centre-back hem lies
                    ' above -LBDartLength.
                    If CbHem.Y > -udtSetting.LBDartLength Then gbBDartHemInt = True Else gbBDartHemInt = False
                End If
            End If
        End If

        ' Equals BWDart here, since both ends sit BWDart/2 either side of BUDartPoint.X; every
        ' copy below keeps this width for its upper and lower offsets.
        dDartGap = Abs(WaistRightDart.X - WaistLeftDart.X)

        ' Back dart styles 5 to 8 skip the first dart entirely, but the copies further down are
        ' still drawn.
        Select Case udtStyle.BDarts
            Case 5, 6, 7, 8
            Case Else
                ' Upper legs start at BUDartPoint.Y, half the gap either side of the dart point,
                ' and run to the waist ends. With body side 0 these offsets match the waist X
                ' values, so the legs are vertical like pleat folds.
                dpWaistDartTemp.X = BUDartPoint.X + dDartGap / 2
                dpWaistDartTemp.Y = BUDartPoint.Y
                DrawDartLeg(dpWaistDartTemp, WaistRightDart)
                dpWaistDartTemp.X = BUDartPoint.X - dDartGap / 2
                dpWaistDartTemp.Y = BUDartPoint.Y
                DrawDartLeg(dpWaistDartTemp, WaistLeftDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                ' The centre line runs from the upper dart point straight down to waist level.
                DrawDartCenter(BUDartPoint, dpP0)
                If bWaistDart Then
                    If gbBDartHemInt Then
                        ' For length-4 shorts that reach the hem, legs drop straight from each
                        ' waist end to BLDartPoint.Y, and a straight centre line joins the same
                        ' two heights.
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            dpWaistDartTemp.X = WaistRightDart.X
                            dpWaistDartTemp.Y = BLDartPoint.Y
                            DrawDartLeg(WaistRightDart, dpWaistDartTemp)
                            dpWaistDartTemp.X = WaistLeftDart.X
                            dpWaistDartTemp.Y = BLDartPoint.Y
                            DrawDartLeg(WaistLeftDart, dpWaistDartTemp)
                            WaistDartCenter = LocateMid1(gdpRightDartInt1, gdpLeftDartInt1)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = dpWaistDartTemp.Y
                            DrawDartLeg(dpP0, dpP1)
                        Else
                            ' FindInt takes each waist end, BLDartPoint and the two hem points to
                            ' give that leg's hem end; the left end is then levelled to the right
                            ' end's Y so both legs stop at one height.
                            FindInt(WaistRightDart, BLDartPoint, CbHem, BSideHem, gdpRightDartInt1)
                            FindInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, gdpLeftDartInt1)
                            gdpLeftDartInt1.Y = gdpRightDartInt1.Y
                            DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)
                            WaistDartCenter = LocateMid1(gdpRightDartInt1, gdpLeftDartInt1)
                            ' The centre line runs from the upper point to the midpoint of the two
                            ' hem ends.
                            DrawDartCenter(BUDartPoint, WaistDartCenter)
                        End If
                    Else
                        ' When the dart closes above the hem, lower legs rise from BLDartPoint.Y,
                        ' half a gap either side, to the waist ends, and the centre continues from
                        ' waist level down to BLDartPoint.
                        dpWaistDartTemp.X = BLDartPoint.X + dDartGap / 2
                        dpWaistDartTemp.Y = BLDartPoint.Y
                        DrawDartLeg(dpWaistDartTemp, WaistRightDart)
                        dpWaistDartTemp.X = BLDartPoint.X - dDartGap / 2
                        dpWaistDartTemp.Y = BLDartPoint.Y
                        DrawDartLeg(dpWaistDartTemp, WaistLeftDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        ' For types 3 and 5 not of length 4, back styles 5 to 7 switch the CAD layer to 105 and
        ' the colour to colUSBack before the copies are drawn.
        Select Case giGarmentType
            Case 3, 5
                If udtStyle.ULength <> 4 Then
                    Select Case udtStyle.BDarts
                        Case 5, 6, 7
                            gActiveCAD.SetLayer(-1, 105)
                            gActiveCAD.SetColor(-1, colUSBack)
                    End Select
                End If
        End Select

        ' Spacing and shortening by total dart count: 2 darts use 2 and 1, 3 use 1.5 and 0.75, 4
        ' use 1 and 0.5. Any other count leaves both at 0, so the step lines change nothing and no
        ' copy block matches.
        Select Case udtStyle.NumBTorsoDarts
            Case 2
                dD1 = 2
                dDartStep = 1
            Case 3
                dD1 = 1.5
                dDartStep = 0.75
            Case 4
                dD1 = 1
                dDartStep = 0.5
        End Select

        ' With the waist at Y 0, lowering the upper point and raising the lower point pulls both
        ' ends toward the waist. A hem dart keeps its lower end. With 3 darts the third dart's
        ' ends sit 1.5 nearer the waist than the first's.
        BUDartPoint.Y = BUDartPoint.Y - dDartStep

        If Not gbBDartHemInt Then
            BLDartPoint.Y = BLDartPoint.Y + dDartStep
        End If

        ' Second dart, for counts 2 to 4. On side 0 it starts dD1 past the previous right end:
        ' right 4.5, BWDart 1 and dD1 2 give 6.5 to 7.5, with both dart points at 7. Side 1 steps
        ' toward smaller X and sets only the X of the Int2 hem ends, offset from the first dart's
        ' hem ends by dD1 plus BWDart.
        Select Case udtStyle.NumBTorsoDarts
            Case 2, 3, 4
                Select Case giBBodySide
                    Case Is = 0
                        WaistLeftDart.X = WaistRightDart.X + dD1
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                    Case Is = 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - dD1
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        gdpLeftDartInt2.X = gdpRightDartInt1.X - dD1 - BWDart
                        gdpRightDartInt2.X = gdpLeftDartInt1.X - dD1 - BWDart
                End Select
                dpWaistDartTemp.X = BUDartPoint.X - dDartGap / 2
                dpWaistDartTemp.Y = BUDartPoint.Y
                DrawDartLeg(dpWaistDartTemp, WaistLeftDart)
                dpWaistDartTemp.X = BUDartPoint.X + dDartGap / 2
                dpWaistDartTemp.Y = BUDartPoint.Y
                DrawDartLeg(dpWaistDartTemp, WaistRightDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                DrawDartCenter(BUDartPoint, dpP0)
                ' The lower part repeats the first dart's three cases, except that the non-shorts
                ' hem case draws to gdpLeftDartInt2 and gdpRightDartInt2 instead of new
                ' intersections.
                If bWaistDart Then
                    If gbBDartHemInt Then
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            dpWaistDartTemp.X = WaistRightDart.X
                            dpWaistDartTemp.Y = BLDartPoint.Y
                            DrawDartLeg(WaistRightDart, dpWaistDartTemp)
                            dpWaistDartTemp.X = WaistLeftDart.X
                            dpWaistDartTemp.Y = BLDartPoint.Y
                            DrawDartLeg(WaistLeftDart, dpWaistDartTemp)
                            WaistDartCenter = LocateMid1(gdpRightDartInt1, gdpLeftDartInt1)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = dpWaistDartTemp.Y
                            DrawDartLeg(dpP0, dpP1)
                        Else
                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            WaistDartCenter = LocateMid1(gdpRightDartInt2, gdpLeftDartInt2)
                            DrawDartCenter(BUDartPoint, WaistDartCenter)
                        End If
                    Else
                        dpWaistDartTemp.X = BLDartPoint.X - dDartGap / 2
                        dpWaistDartTemp.Y = BLDartPoint.Y
                        DrawDartLeg(dpWaistDartTemp, WaistLeftDart)
                        dpWaistDartTemp.X = BLDartPoint.X + dDartGap / 2
                        dpWaistDartTemp.Y = BLDartPoint.Y
                        DrawDartLeg(dpWaistDartTemp, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        ' Step again for the third dart, so its ends sit two steps inside the first dart's.
        BUDartPoint.Y = BUDartPoint.Y - dDartStep

        If Not gbBDartHemInt Then
            BLDartPoint.Y = BLDartPoint.Y + dDartStep
        End If

        ' Third dart, for counts 3 and 4, placed dD1 beyond the second with the same formulas.
        Select Case udtStyle.NumBTorsoDarts
            Case 3, 4
                Select Case giBBodySide
                    Case Is = 0
                        WaistLeftDart.X = WaistRightDart.X + dD1
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                    Case Is = 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - dD1
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        gdpLeftDartInt2.X = gdpRightDartInt1.X - dD1 - BWDart
                        gdpRightDartInt2.X = gdpLeftDartInt1.X - dD1 - BWDart
                End Select
                dpWaistDartTemp.X = BUDartPoint.X - dDartGap / 2
                dpWaistDartTemp.Y = BUDartPoint.Y
                DrawDartLeg(dpWaistDartTemp, WaistLeftDart)
                dpWaistDartTemp.X = BUDartPoint.X + dDartGap / 2
                dpWaistDartTemp.Y = BUDartPoint.Y
                DrawDartLeg(dpWaistDartTemp, WaistRightDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                DrawDartCenter(BUDartPoint, dpP0)
                If bWaistDart Then
                    If gbBDartHemInt Then
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            dpWaistDartTemp.X = WaistRightDart.X
                            dpWaistDartTemp.Y = BLDartPoint.Y
                            DrawDartLeg(WaistRightDart, dpWaistDartTemp)
                            dpWaistDartTemp.X = WaistLeftDart.X
                            dpWaistDartTemp.Y = BLDartPoint.Y
                            DrawDartLeg(WaistLeftDart, dpWaistDartTemp)
                            WaistDartCenter = LocateMid1(gdpRightDartInt1, gdpLeftDartInt1)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = dpWaistDartTemp.Y
                            DrawDartLeg(dpP0, dpP1)
                        Else
                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            WaistDartCenter = LocateMid1(gdpRightDartInt2, gdpLeftDartInt2)
                            DrawDartCenter(BUDartPoint, WaistDartCenter)
                        End If
                    Else
                        dpWaistDartTemp.X = BLDartPoint.X - dDartGap / 2
                        dpWaistDartTemp.Y = BLDartPoint.Y
                        DrawDartLeg(dpWaistDartTemp, WaistLeftDart)
                        dpWaistDartTemp.X = BLDartPoint.X + dDartGap / 2
                        dpWaistDartTemp.Y = BLDartPoint.Y
                        DrawDartLeg(dpWaistDartTemp, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        ' Third step, used only by the fourth dart.
        BUDartPoint.Y = BUDartPoint.Y - dDartStep

        If Not gbBDartHemInt Then
            BLDartPoint.Y = BLDartPoint.Y + dDartStep
        End If

        ' Fourth dart, only when the count is 4, placed and drawn like the second and third.
        Select Case udtStyle.NumBTorsoDarts
            Case 4
                Select Case giBBodySide
                    Case Is = 0
                        WaistLeftDart.X = WaistRightDart.X + dD1
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                    Case Is = 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - dD1
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        gdpLeftDartInt2.X = gdpRightDartInt1.X - dD1 - BWDart
                        gdpRightDartInt2.X = gdpLeftDartInt1.X - dD1 - BWDart
                End Select
                dpWaistDartTemp.X = BUDartPoint.X - dDartGap / 2
                dpWaistDartTemp.Y = BUDartPoint.Y
                DrawDartLeg(dpWaistDartTemp, WaistLeftDart)
                dpWaistDartTemp.X = BUDartPoint.X + dDartGap / 2
                dpWaistDartTemp.Y = BUDartPoint.Y
                DrawDartLeg(dpWaistDartTemp, WaistRightDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                DrawDartCenter(BUDartPoint, dpP0)
                If bWaistDart Then
                    If gbBDartHemInt Then
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            dpWaistDartTemp.X = WaistRightDart.X
                            dpWaistDartTemp.Y = BLDartPoint.Y
                            DrawDartLeg(WaistRightDart, dpWaistDartTemp)
                            dpWaistDartTemp.X = WaistLeftDart.X
                            dpWaistDartTemp.Y = BLDartPoint.Y
                            DrawDartLeg(WaistLeftDart, dpWaistDartTemp)
                            WaistDartCenter = LocateMid1(gdpRightDartInt1, gdpLeftDartInt1)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = dpWaistDartTemp.Y
                            DrawDartLeg(dpP0, dpP1)
                        Else
                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            WaistDartCenter = LocateMid1(gdpRightDartInt2, gdpLeftDartInt2)
                            DrawDartCenter(BUDartPoint, WaistDartCenter)
                        End If
                    Else
                        dpWaistDartTemp.X = BLDartPoint.X - dDartGap / 2
                        dpWaistDartTemp.Y = BLDartPoint.Y
                        DrawDartLeg(dpWaistDartTemp, WaistLeftDart)
                        dpWaistDartTemp.X = BLDartPoint.X + dDartGap / 2
                        dpWaistDartTemp.Y = BLDartPoint.Y
                        DrawDartLeg(dpWaistDartTemp, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Places one front waist dart with its ends on the FrontFinLength line, extends or ends it
    ''' against the hem, and draws it in the shape set by FDartShape. It then draws the front waist
    ''' seam to FSideWaist and stores the seam length without the dart intake. The left waist end
    ''' and the left lower or hem point are re-derived from FUDartPoint through LinePt with -dAngle.
    ''' </summary>
    Friend Sub SheathFrontDartsForWaistDresses(ByVal dAngle As Double, ByVal FSideWaist As Point2d)

        Dim DartMid As Point2d

        ' Cleared so that only the hem test below can leave it set.
        gbFDartHemInt = False

        'get finishing lengths
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        'get dart points
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        'get waists and hips
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        'get bust cup adjustment
        BustCupAdjustment(BustAdj)

        'give waist dart width
        FWDart = FHip - 3 / 4 - FWaist
        ' Intake is front hip less 3/4 less front waist; hip 10 and waist 7.5 give 1.75. Anything
        ' under 1/8, negative included, is raised to 1/8, so a dart is always drawn.
        If FWDart < 1 / 8 Then
            FWDart = 1 / 8
        End If

        ' The ends straddle FUDartPoint.X by half the intake on the FrontFinLength line, the same
        ' Y as CfHem below.
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = FrontFinLength

        ' The hem runs from the side at -FHip to centre front at X 0; GetFrontDartPointHemInt
        ' tests the right leg against it, and gbFDartHemInt then picks the branch.
        FSideHem.X = -FHip
        FSideHem.Y = SideFrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
        ' When the dart reaches the hem, its lower point moves to 1/2 above the crossing.
        If gbFDartHemInt Then FLDartPoint.Y = FDartPt.Y + 1 / 2
        If gbFDartHemInt Then
            ' CalcFrontDartHemInt gives the hem ends. The left waist end and left hem end are then
            ' measured from FUDartPoint and overwritten by LinePt with -dAngle, while the right
            ' side stays put.
            CalcFrontDartHemInt(CfHem, FSideWaist, FSideHip, FSideHem, WaistRightDart, WaistLeftDart, FLDartPoint)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -(dAngle), WaistLeftDart)
            LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt1)
            LinePt(FUDartPoint, gdpLeftDartInt1, LegLength, -(dAngle), gdpLeftDartInt1)
        Else
            ' Without hem contact, the right hem end goes straight below FLDartPoint on the finish
            ' line. FLDartPoint and the left waist end are re-derived with -dAngle, and the left
            ' hem end is derived from the right one the same way.
            gdpRightDartInt1.X = FLDartPoint.X
            gdpRightDartInt1.Y = FrontFinLength
            LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
            LinePt(FUDartPoint, FLDartPoint, LegLength, -(dAngle), FLDartPoint)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -(dAngle), WaistLeftDart)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength
            LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt1)
            LinePt(FUDartPoint, gdpRightDartInt1, LegLength, -(dAngle), gdpLeftDartInt1)
        End If

        'draw dart leg and center
        DartMid = LocateMid1(WaistRightDart, WaistLeftDart)
        ' Shape 2 draws an arc from the left end through DartMid, offset by -1/4 on its line to
        ' FUDartPoint, to the right end. Shape 1 bows each leg at its midpoint, +1/4 in X on the
        ' right and -1/4 on the left. Other values draw straight legs, and every shape except 2
        ' finishes with TrueWaistDartEnd.
        Select Case udtStyle.FDartShape
            Case 2
                Locate(DartMid, FUDartPoint, -1 / 4, DartMid)
                AddArcBP(WaistLeftDart, DartMid, WaistRightDart)
            Case 1
                LocateMid(WaistRightDart, FUDartPoint, dpP2)
                dpP2.X = dpP2.X + 1 / 4
                DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistRightDart)
                LocateMid(WaistLeftDart, FUDartPoint, dpP2)
                dpP2.X = dpP2.X - 1 / 4
                DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistLeftDart)
                TrueWaistDartEnd(FUDartPoint, DartMid, WaistRightDart, WaistLeftDart)
            Case Else
                DrawWaistDartLeg(FUDartPoint, WaistRightDart)
                DrawWaistDartLeg(FUDartPoint, WaistLeftDart)
                TrueWaistDartEnd(FUDartPoint, DartMid, WaistRightDart, WaistLeftDart)
        End Select

        'draw front waist lines
        dpP0.X = 0
        ' The seam runs from centre front to the right dart end and from the left end to the side
        ' waist. gdFStWaistLen adds only these two pieces, which leaves the intake out, and the
        ' empire globals keep that length and the right end's X.
        dpP0.Y = WaistRightDart.Y
        AddLineBP(dpP0, WaistRightDart)
        LegLength = LINELENGTH(dpP0, WaistRightDart)
        AddLineBP(WaistLeftDart, FSideWaist)
        gdFStWaistLen = LINELENGTH(WaistLeftDart, FSideWaist) + LegLength
        gdEmpireFWaistLength = gdFStWaistLen
        gdpEmpireFRDart.X = WaistRightDart.X

    End Sub

    ''' <summary>
    ''' Sets the side waist and hip by body side and splits the intake evenly over NumFTorsoDarts.
    ''' It then draws the first dart, its run to the hem and its upper legs, and, when more darts
    ''' are asked for, one further dart 2.25 toward smaller X, again using -dAngle for re-derived
    ''' points.
    ''' </summary>
    Friend Sub SheathFrontDartsForWaist(ByVal dAngle As Double)

        Dim bWaistDart As Boolean = False

        gbFDartHemInt = False

        'get finishing lengths
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        'get dart points
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        'get waists and hips
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        'get bust cup adjustment
        BustCupAdjustment(BustAdj)

        ' Side 0 builds the side points at negative X and side 1 mirrors them to positive X; in
        ' both, the side waist is 3/4 in from the hip width on Y 0, with the hip HipDepth below.
        Select Case giFBodySide
            Case 0
                FSideWaist.X = -(FHip - 3 / 4)
                FSideWaist.Y = 0
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                FSideWaist.X = FHip - 3 / 4
                FSideWaist.Y = 0
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select

        'give line thickness to the waist dart
        FWDart = (FHip - 3 / 4 - FWaist) / udtStyle.NumFTorsoDarts
        ' Each dart takes an equal share: hip 10, waist 7.25 and 2 darts give (10 - 0.75 - 7.25) /
        ' 2 = 1. The 1/8 floor keeps a visible dart.
        If FWDart < 1 / 8 Then
            FWDart = 1 / 8
        End If

        ' The waist ends lie on Y 0 here, while the dress routine uses FrontFinLength.
        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = FUDartPoint.X + FWDart / 2
        WaistRightDart.Y = 0

        ' The hem side point is at -FHip whatever the body side.
        FSideHem.X = -FHip
        FSideHem.Y = SideFrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength
        GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)

        If gbFDartHemInt Then FLDartPoint.Y = FDartPt.Y + 1 / 2

        ' In the hem case, the left waist and hem ends are re-derived with -dAngle, and both legs
        ' are then drawn straight from the waist ends to the hem ends.
        If gbFDartHemInt Then
            CalcFrontDartHemInt(CfHem, FSideWaist, FSideHip, FSideHem, WaistRightDart, WaistLeftDart, FLDartPoint)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -(dAngle), WaistLeftDart)
            LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt1)
            LinePt(FUDartPoint, gdpLeftDartInt1, LegLength, -(dAngle), gdpLeftDartInt1)
            AddLineBP(WaistRightDart, gdpRightDartInt1)
            AddLineBP(WaistLeftDart, gdpLeftDartInt1)
        Else
            ' The right leg and a vertical line from FLDartPoint to the finish line are drawn
            ' before any point moves. FLDartPoint and the left waist end are then re-derived, so
            ' the left leg and the left hem extension start from the moved lower point.
            AddLineBP(FLDartPoint, WaistRightDart)
            gdpRightDartInt1.X = FLDartPoint.X
            gdpRightDartInt1.Y = FrontFinLength
            AddLineBP(FLDartPoint, gdpRightDartInt1)
            LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
            LinePt(FUDartPoint, FLDartPoint, LegLength, -(dAngle), FLDartPoint)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -(dAngle), WaistLeftDart)
            AddLineBP(FLDartPoint, WaistLeftDart)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength
            LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt1)
            LinePt(FUDartPoint, gdpRightDartInt1, LegLength, -(dAngle), gdpLeftDartInt1)
            AddLineBP(gdpLeftDartInt1, FLDartPoint)
        End If

        'draw dart legs
        LocateMid(WaistRightDart, WaistLeftDart, P0)
        ' Locate, given FUDartPoint, the waist midpoint P0 and UFDartLength, writes the new upper
        ' point, and the upper legs are drawn from it to both waist ends.
        Locate(FUDartPoint, P0, udtSetting.UFDartLength, FUDartPoint)
        AddLineBP(FUDartPoint, WaistRightDart)
        AddLineBP(FUDartPoint, WaistLeftDart)

        ' Counts 2, 3 and 4 each add one further dart. Its waist ends are the first dart's ends
        ' shifted 2.25 toward smaller X, measured from the updated FUDartPoint. Its tip FNDTP
        ' comes from bust point and bust depth less UFDartLength, and its upper point starts 2.25
        ' across and 1 below that tip.
        Select Case udtStyle.NumFTorsoDarts
            Case 2, 3, 4
                Dim FNDTP As New Point2d
                WaistLeftDart.X = (FUDartPoint.X - FWDart / 2) - 2.25
                WaistLeftDart.Y = 0
                WaistRightDart.X = (FUDartPoint.X + FWDart / 2) - 2.25
                WaistRightDart.Y = 0
                FNDTP.X = -udtMeas.BustPoint
                FNDTP.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + BustAdj - udtSetting.UFDartLength
                FUDartPoint.X = FNDTP.X - 2.25
                FUDartPoint.Y = FNDTP.Y - 1
                FLDartPoint.X = FUDartPoint.X
                LegLength = LINELENGTH(FUDartPoint, FNDTP)
                ' The upper point and each waist, lower and hem point of this dart are measured
                ' from FNDTP and re-derived through LinePt with -dAngle before their legs are
                ' drawn.
                LinePt(FNDTP, FUDartPoint, LegLength, -(dAngle), FUDartPoint)
                ' The hem branch uses gdpRightDartInt2 and gdpLeftDartInt2 as they stand when this
                ' routine runs, and centres the dart on their midpoint.
                If gbFDartHemInt Then
                    LegLength = LINELENGTH(FNDTP, WaistRightDart)
                    LinePt(FNDTP, WaistRightDart, LegLength, -(dAngle), WaistRightDart)
                    LegLength = LINELENGTH(FNDTP, gdpRightDartInt2)
                    LinePt(FNDTP, gdpRightDartInt2, LegLength, -(dAngle), gdpRightDartInt2)
                    AddLineBP(WaistRightDart, gdpRightDartInt2)
                    LegLength = LINELENGTH(FNDTP, WaistLeftDart)
                    LinePt(FNDTP, WaistLeftDart, LegLength, -(dAngle), WaistLeftDart)
                    LegLength = LINELENGTH(FNDTP, gdpLeftDartInt2)
                    LinePt(FNDTP, gdpLeftDartInt2, LegLength, -(dAngle), gdpLeftDartInt2)
                    AddLineBP(WaistLeftDart, gdpLeftDartInt2)
                    WaistDartCenter = LocateMid1(gdpRightDartInt2, gdpLeftDartInt2)
                    DrawDartCenter(FUDartPoint, WaistDartCenter)
                Else
                    LegLength = LINELENGTH(FNDTP, WaistRightDart)
                    LinePt(FNDTP, WaistRightDart, LegLength, -(dAngle), WaistRightDart)
                    LegLength = LINELENGTH(FNDTP, FLDartPoint)
                    LinePt(FNDTP, FLDartPoint, LegLength, -(dAngle), FLDartPoint)
                    AddLineBP(FLDartPoint, WaistRightDart)
                    LegLength = LINELENGTH(FNDTP, WaistLeftDart)
                    LinePt(FNDTP, WaistLeftDart, LegLength, -(dAngle), WaistLeftDart)
                    AddLineBP(FLDartPoint, WaistLeftDart)
                    ' Without hem contact, the centre line runs from the upper point to the lower
                    ' point.
                    DrawDartCenter(FUDartPoint, FLDartPoint)
                End If
                ' The extra dart's upper legs come last, from its re-derived upper point to its
                ' re-derived waist ends.
                AddLineBP(FUDartPoint, WaistRightDart)
                AddLineBP(FUDartPoint, WaistLeftDart)
        End Select

    End Sub

End Module
