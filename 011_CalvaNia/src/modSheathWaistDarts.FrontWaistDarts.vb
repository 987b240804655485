' Computes where the front waist darts go on one side of the front torso and draws them through
' the module's dart-drawing helpers, or hands the work to SheathFrontWaistPleats when waist pleats
' are chosen. Garment type, style and length first set two local controls: whether the dart
' continues below the waist, and the Y offset of the waist line. Shared helpers then fill
' module-level points and measures in a fixed order, and the primary dart and the hem-intersection
' flag are derived from them. Up to three more torso darts follow, each shifted from the global
' points the previous dart left behind, so the blocks must run in sequence.
Option Strict Off
Option Explicit On

Imports CalvaNia.modDartCalculations

Partial Module modSheathWaistDarts

    ' -------------------------------------------------------
    ' SUB:      Sheath Front Waist Darts
    ' 
    ' PURPOSE:  Determine Placement of Front Waist Darts
    '           (Bodice is Normal with No Back Waist Number)
    '-------------------------------------------------------
    Friend Sub SheathFrontWaistDarts()

        ' These are the horizontal spacing between successive torso darts and the amount each
        ' successive dart's ends move in Y. Both stay 0 unless NumFTorsoDarts is 2, 3 or 4, in
        ' which case the shift steps further down take effect.
        Dim SkirtWaistFrontPoint As Double = 0.0#
        Dim SkirtWaistBackPoint As Double = 0.0#
        ' True means the dart continues below the waist toward the lower dart point or the hem.
        ' When False, only the upper legs and the upper center line are drawn.
        Dim SkirtTypeCheck As Boolean = False
        ' This is the Y of the waist line on which both dart legs end. Only garment types 3, 16,
        ' 19, 20 and 5 can make it nonzero, taking it from Blousing or RaiseWaist.
        Dim TorsoAdjustment As Double = 0.0#

        ' Pleats replace darts entirely. The pleat routine does the work, and this sub returns
        ' before it touches the hem flag or the CAD layer.
        If udtStyle.FWaistPleats = True Then
            SheathFrontWaistPleats()
            Exit Sub
        End If

        ' The flag is cleared at the start of each dart run, so the hem checks further down decide
        ' it for this run.
        gbFDartHemInt = False

        ' Determine Dart Point for Garment Type and Style
        Select Case giGarmentType

            ' Wrap styles keep SkirtTypeCheck False, so no lower legs are drawn. Every other style
            ' of these types continues the dart below the waist, and the waist line stays at Y 0.
            Case 2, 14
                Select Case udtStyleText.UStyle

                    Case Is = "Wrap"
                        SkirtTypeCheck = False
                        TorsoAdjustment = 0
                    Case Else
                        SkirtTypeCheck = True
                        TorsoAdjustment = 0

                End Select

            Case 1, 4, 7
                SkirtTypeCheck = True
                TorsoAdjustment = 0

            ' For these types only lengths 0 and 4 continue the dart downward. The second select
            ' moves the waist line: length 1 uses -Blousing and length 2 uses -RaiseWaist, so
            ' RaiseWaist 1.5 puts both waist dart ends at Y -1.5. Other lengths keep 0.
            Case 3, 16, 19, 20
                Select Case udtStyle.ULength

                    Case 0, 4
                        SkirtTypeCheck = True

                End Select

                Select Case udtStyle.ULength

                    Case 1
                        TorsoAdjustment = -(udtSetting.Blousing)

                    Case 2
                        TorsoAdjustment = -(udtSetting.RaiseWaist)

                    Case 4
                        TorsoAdjustment = 0

                End Select

            ' This follows the same pattern as the group above, but only length 0 draws lower
            ' legs, and any length other than 1 or 2 sets the offset back to 0.
            Case 5
                Select Case udtStyle.ULength
                    Case 0
                        SkirtTypeCheck = True
                End Select

                Select Case udtStyle.ULength
                    Case 1
                        TorsoAdjustment = -(udtSetting.Blousing)
                    Case 2
                        TorsoAdjustment = -(udtSetting.RaiseWaist)
                    Case Else
                        TorsoAdjustment = 0
                End Select

            ' These types, like any type not listed, leave SkirtTypeCheck False and
            ' TorsoAdjustment 0, so only upper dart legs can be drawn for them.
            Case 6
            Case 15
            Case 17
            Case 18

        End Select

        ' -------------------------------------------------------
        ' STEP 1:  Determine Front Skirt Fin Length
        ' -------------------------------------------------------
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        ' -------------------------------------------------------
        ' STEP 2:  Reset and Get Front Dart Point
        ' -------------------------------------------------------
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' -------------------------------------------------------
        ' STEP 3:  Get Waist
        ' -------------------------------------------------------
        GetWaist(FWaist, BWaist)

        ' -------------------------------------------------------
        ' STEP 4:  Get Hip
        ' -------------------------------------------------------
        GetHip(FHip, BHip)

        ' -------------------------------------------------------
        ' STEP 5:  Add Bust Cup Adjustment to Front Dart Point
        ' -------------------------------------------------------
        BustCupAdjustment(BustAdj)

        ' Shifts the upper dart point filled in step 2 by UFDartLength in -Y. Every later leg that
        ' starts at FUDartPoint uses this shifted apex, and so do the extra torso darts.
        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength

        ' giFBodySide picks the sign of X: 0 lays the side points out on the negative side and 1
        ' on the positive side. The side waist sits 0.75 inside the hip line, so FHip 9 gives side
        ' waist X -8.25 and side hip X -9 for side 0. Any other value leaves both points as they
        ' were.
        Select Case giFBodySide

            Case 0
                FSideWaist.X = -(FHip - 0.75)
                FSideWaist.Y = FrontFinLength ' Front Side Waist 

                FSideHip.X = -(FHip)
                FSideHip.Y = -(udtSetting.HipDepth)

            Case 1
                FSideWaist.X = FHip - 0.75
                FSideWaist.Y = FrontFinLength ' Front Side Waist 

                FSideHip.X = FHip
                FSideHip.Y = -(udtSetting.HipDepth)

        End Select

        ' -------------------------------------------------------
        ' STEP 3:  LOCATE AND DRAW WAIST DART--ADD .5" ON EACH
        'STAND FOR WIDTH, FORCES DARTS INTO CURVE OF BODY
        ' -------------------------------------------------------

        ' CALCULATES ONLY FOR ONE SIDE OF FRONT TORSO

        Select Case udtStyleText.UStyle
            ' Dress Shirt gets a fixed 0.5 dart. Other styles take the width GetFrontDartWidth
            ' derives from the front waist and hip, and it covers one side of the front only.
            Case "Dress Shirt"
                FWDart = 0.5
            Case Else
                FWDart = GetFrontDartWidth(FWaist, FHip)
        End Select

        ' The width is floored at 0.125, so a zero or negative result still gives two distinct
        ' legs. For example, a computed -0.2 becomes 0.125, putting the legs 0.0625 either side of
        ' the apex X.
        If FWDart < 0.125 Then FWDart = 0.125

        ' The hem segment runs from center front (X 0, Y FrontFinLength) to the side (X -FHip, Y
        ' SideFrontFinLength). These two points are what FindInt and GetFrontDartPointHemInt
        ' receive as the hem.
        FSideHem.X = -(FHip)
        FSideHem.Y = SideFrontFinLength
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        ' Both branches center the waist legs on the apex X, half the width to either side. Apex X
        ' -4 with width 1 gives legs at -4.5 and -3.5. The Int1 points are default lower-leg ends
        ' 0.25 either side of the center, and their sides swap with the body side.
        Select Case udtStyle.FDarts

            Case 3

                Select Case giFBodySide

                    ' Here Y is set before LocateMid1, while the other cases set it after. The
                    ' midpoint's Y is replaced by the hem Y below, so the midpoint only supplies
                    ' the X of the default lower-leg ends.
                    Case Is = 0
                        WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
                        WaistLeftDart.Y = TorsoAdjustment

                        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
                        WaistRightDart.Y = TorsoAdjustment

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                        gdpRightDartInt1.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt1.X = WaistDartCenter.X - 0.25

                    Case Is = 1
                        WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
                        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                        gdpRightDartInt1.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt1.X = WaistDartCenter.X + 0.25

                End Select

                ' Both legs end on the waist line offset by TorsoAdjustment, whichever body side
                ' was used.
                WaistLeftDart.Y = TorsoAdjustment
                WaistRightDart.Y = TorsoAdjustment


            Case Else

                Select Case giFBodySide

                    Case Is = 0
                        WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
                        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                        gdpRightDartInt1.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt1.X = WaistDartCenter.X - 0.25

                    Case Is = 1
                        WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
                        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
                        gdpRightDartInt1.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt1.X = WaistDartCenter.X + 0.25

                End Select

                WaistLeftDart.Y = TorsoAdjustment
                WaistRightDart.Y = TorsoAdjustment

        End Select


        ' The default lower-leg ends and the dart center sit on the center-front hem Y. FindInt
        ' may later overwrite the two Int1 points.
        gdpRightDartInt1.Y = CfHem.Y
        gdpLeftDartInt1.Y = CfHem.Y
        WaistDartCenter.Y = CfHem.Y


        ' Type 3 at length 4 decides the hem flag from FWaistStyle rather than SkirtTypeCheck, and
        ' it may move the lower dart point itself. Styles not listed leave gbFDartHemInt False.
        If giGarmentType = 3 And udtStyle.ULength = 4 Then

            Select Case udtStyle.FWaistStyle

                ' When the hem Y is greater than -LFDartLength, the lower point moves to the hem Y
                ' plus 0.5 and the flag is set. For example, FrontFinLength -5 with LFDartLength 7
                ' gives -5 > -7, so FLDartPoint.Y becomes -4.5.
                Case Is = 1 ' DARTS IN (AUTO NO POINT)

                    If CfHem.Y > -(udtSetting.LFDartLength) Then
                        FLDartPoint.Y = CfHem.Y + 0.5
                        gbFDartHemInt = True
                    End If

                ' GetFrontDartPointHemInt gets the right waist leg, the lower point and the hem
                ' segment, and writes into FDartPt. The flag is still False from the reset above
                ' in this sub, so FLDartPoint moves to FDartPt.Y plus 0.5 only if that call sets
                ' gbFDartHemInt.
                Case 2, 3 ' DARTS IN (MANUAL NO POINT)

                    GetFrontDartPointHemInt(WaistRightDart, _
                        FLDartPoint, _
                        CfHem, _
                        FSideHem, _
                        FDartPt)

                    If gbFDartHemInt Then FLDartPoint.Y = FDartPt.Y + 0.5

                ' Plain keeps the flag False, so when lower legs are drawn they go to the
                ' unchanged lower dart point.
                Case Is = 5 ' PLAIN (NO DARTS)

            End Select

        Else

            ' Other garments set the flag only when lower legs will be drawn. Type 5 never takes
            ' the hem path. The rest compare the hem Y with -LFDartLength as above but leave
            ' FLDartPoint unchanged, so the leg ends come from FindInt instead.
            If SkirtTypeCheck = True Then
                If giGarmentType = 5 Then

                    gbFDartHemInt = False

                Else

                    If CfHem.Y > -(udtSetting.LFDartLength) Then

                        gbFDartHemInt = True

                    Else

                        gbFDartHemInt = False

                    End If

                End If
            End If

        End If

        ' -------------------------------------------------------
        ' STEP 4:    DRAW DARTS   
        ' -------------------------------------------------------

        Select Case udtStyle.FDarts

            ' Dart styles 8, 9, 12 and 13 draw no primary dart. The extra torso darts below are
            ' still drawn for them when NumFTorsoDarts asks for them.
            Case 8, 9, 12, 13

            Case Else

                ' Upper legs run from the apex to each waist leg end. The curved shape passes
                ' through a point 0.25 from the waist end in +Y, while the lower legs further down
                ' use -0.25.
                Select Case udtStyle.FDartShape

                    Case 1

                        dpP2.X = WaistRightDart.X
                        dpP2.Y = WaistRightDart.Y + 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistRightDart)

                        dpP2.X = WaistLeftDart.X
                        dpP2.Y = WaistLeftDart.Y + 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistLeftDart)

                    Case Else

                        DrawDartLeg(FUDartPoint, WaistRightDart)
                        DrawDartLeg(FUDartPoint, WaistLeftDart)

                End Select

                ' WaistDartCenter is reused here as the waist-level end of the center line under
                ' the apex. Its earlier hem-level value is not read again before the extra darts
                ' recompute it.
                WaistDartCenter.X = FUDartPoint.X
                WaistDartCenter.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, WaistDartCenter)

                ' Lower legs are drawn only when SkirtTypeCheck is True. Where they end depends on
                ' gbFDartHemInt and on the type 3 length 4 case.
                Select Case SkirtTypeCheck

                    Case True

                        Select Case gbFDartHemInt

                            Case True

                                ' For this case the lower point was already moved past the hem
                                ' above. The legs therefore go straight to FLDartPoint, and the
                                ' center line is drawn down to its Y.
                                If giGarmentType = 3 And udtStyle.ULength = 4 Then

                                    Select Case udtStyle.FDartShape

                                        Case 1 ' Curved Dart

                                            dpP2.X = WaistRightDart.X
                                            dpP2.Y = WaistRightDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistRightDart)

                                            dpP2.X = WaistLeftDart.X
                                            dpP2.Y = WaistLeftDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistLeftDart)

                                        Case Else

                                            DrawDartLeg(WaistRightDart, FLDartPoint)
                                            DrawDartLeg(WaistLeftDart, FLDartPoint)

                                    End Select

                                    dpP0.X = FUDartPoint.X
                                    dpP0.Y = WaistRightDart.Y

                                    dpP1.X = FUDartPoint.X
                                    dpP1.Y = FLDartPoint.Y

                                    DrawDartLeg(dpP0, dpP1)

                                Else

                                    ' FindInt gets each leg's waist end and FLDartPoint plus the
                                    ' hem segment CfHem–FSideHem, and writes into that leg's Int1
                                    ' point. The default Int1 values set earlier are then
                                    ' replaced.
                                    FindInt(WaistRightDart, _
                                        FLDartPoint, _
                                        CfHem, _
                                        FSideHem, _
                                        gdpRightDartInt1)

                                    FindInt(WaistLeftDart, _
                                        FLDartPoint, _
                                        CfHem, _
                                        FSideHem, _
                                        gdpLeftDartInt1)


                                    ' The left end takes the right end's Y so both legs stop at
                                    ' the same level. The center line below is drawn down to that
                                    ' shared Y.
                                    gdpLeftDartInt1.Y = gdpRightDartInt1.Y

                                    Select Case udtStyle.FDartShape

                                        Case 1

                                            dpP2.X = WaistRightDart.X
                                            dpP2.Y = WaistRightDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(gdpRightDartInt1, dpP2, WaistRightDart)

                                            dpP2.X = WaistLeftDart.X
                                            dpP2.Y = WaistLeftDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(gdpLeftDartInt1, dpP2, WaistLeftDart)

                                        Case Else

                                            DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)


                                    End Select

                                    dpP0.X = FUDartPoint.X
                                    dpP0.Y = WaistRightDart.Y

                                    dpP1.X = FUDartPoint.X
                                    dpP1.Y = gdpRightDartInt1.Y

                                    DrawDartLeg(dpP0, dpP1)

                                End If

                            ' Without a hem intersection the legs meet at the lower dart point,
                            ' and the center is drawn with DrawDartCenter rather than DrawDartLeg.
                            Case Else

                                Select Case udtStyle.FDartShape

                                    Case 1

                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistLeftDart)

                                    Case Else

                                        DrawDartLeg(FLDartPoint, WaistRightDart)
                                        DrawDartLeg(FLDartPoint, WaistLeftDart)

                                End Select


                                dpP0.X = FUDartPoint.X
                                dpP0.Y = WaistRightDart.Y
                                DrawDartCenter(dpP0, FLDartPoint)

                        End Select

                End Select

        End Select

        ' For types 3 and 5 with dart styles 8, 9 or 12 at any length but 4, the CAD target
        ' switches to layer 102 and colUSFront. Any extra torso darts drawn afterwards land on
        ' that layer. Exit Select leaves the whole block when the length is 4.
        Select Case giGarmentType

            Case 3, 5

                If udtStyle.ULength = 4 Then Exit Select
                Select Case udtStyle.FDarts

                    Case 8, 9, 12

                        gActiveCAD.SetLayer(-1, 102) 'Darts file and layer
                        gActiveCAD.SetColor(-1, colUSFront)

                End Select

        End Select


        ' -------------------------------------------------------
        ' STEP 5:    SET UP BODICE/TORSO ADJUSTMENTS
        ' -------------------------------------------------------
        Select Case udtStyle.NumFTorsoDarts

            ' More torso darts means tighter spacing and less shortening per dart. Two darts step
            ' 2.25 across and 1.0 in Y, three step 1.75 and 0.75, and four step 1.25 and 0.5.
            Case 2
                SkirtWaistFrontPoint = 2.25
                SkirtWaistBackPoint = 1.0#
            Case 3
                SkirtWaistFrontPoint = 1.75
                SkirtWaistBackPoint = 0.75
            Case 4
                SkirtWaistFrontPoint = 1.25
                SkirtWaistBackPoint = 0.5

        End Select

        ' The upper point moves -SkirtWaistBackPoint in Y, and the lower point moves
        ' +SkirtWaistBackPoint unless the hem fixes it. This step and its two repeats run for any
        ' dart count and compound on the shared globals. With two darts, FUDartPoint ends 3.0 from
        ' where the primary dart left it.
        FUDartPoint.Y = FUDartPoint.Y - SkirtWaistBackPoint

        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + SkirtWaistBackPoint
        End If

        ' The second dart copies the first dart's waist legs and apex, shifted by
        ' SkirtWaistFrontPoint: negative X for side 0, positive for side 1. For example, side 0
        ' with three darts moves legs at -4.5 and -3.5 to -6.25 and -5.25.
        Select Case udtStyle.NumFTorsoDarts

            Case 2, 3, 4

                Select Case giFBodySide

                    Case 0

                        WaistLeftDart.X = WaistLeftDart.X - SkirtWaistFrontPoint
                        WaistRightDart.X = WaistRightDart.X - SkirtWaistFrontPoint

                        ' The lower point takes the shifted apex X, so both ends of this dart
                        ' share one X.
                        FUDartPoint.X = FUDartPoint.X - SkirtWaistFrontPoint
                        FLDartPoint.X = FUDartPoint.X

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                        ' These are the default hem ends for this dart, 0.25 either side of its
                        ' center at the hem Y. Unlike the primary dart, no FindInt call replaces
                        ' them.
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y

                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y

                        WaistDartCenter.Y = CfHem.Y

                    Case 1

                        WaistLeftDart.X = WaistLeftDart.X + SkirtWaistFrontPoint
                        WaistRightDart.X = WaistRightDart.X + SkirtWaistFrontPoint

                        ' For side 1 the new apex X is the lower point's X plus the spacing, and
                        ' the lower point then moves by the same spacing, leaving both at one X.
                        FUDartPoint.X = FLDartPoint.X + SkirtWaistFrontPoint
                        FLDartPoint.X = FLDartPoint.X + SkirtWaistFrontPoint

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y

                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y

                        WaistDartCenter.Y = CfHem.Y

                End Select

                ' Drawing repeats the primary dart's pattern on the shifted points. Upper legs and
                ' the center line come first, then lower legs according to SkirtTypeCheck and
                ' gbFDartHemInt.
                Select Case udtStyle.FDartShape

                    Case 1

                        dpP2.X = WaistRightDart.X
                        dpP2.Y = WaistRightDart.Y + 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistRightDart)

                        dpP2.X = WaistLeftDart.X
                        dpP2.Y = WaistLeftDart.Y + 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistLeftDart)

                    Case Else

                        DrawDartLeg(FUDartPoint, WaistRightDart)
                        DrawDartLeg(FUDartPoint, WaistLeftDart)

                End Select

                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, dpP1)

                Select Case SkirtTypeCheck

                    Case True

                        Select Case gbFDartHemInt

                            Case True

                                If giGarmentType = 3 And udtStyle.ULength = 4 Then

                                    Select Case udtStyle.FDartShape

                                        Case 1

                                            dpP2.X = WaistRightDart.X
                                            dpP2.Y = WaistRightDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistRightDart)

                                            dpP2.X = WaistLeftDart.X
                                            dpP2.Y = WaistLeftDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistLeftDart)

                                        Case Else

                                            DrawDartLeg(WaistRightDart, FLDartPoint)
                                            DrawDartLeg(WaistLeftDart, FLDartPoint)

                                    End Select

                                    dpP0.X = FUDartPoint.X
                                    dpP0.Y = WaistRightDart.Y

                                    dpP1.X = FUDartPoint.X
                                    dpP1.Y = FLDartPoint.Y

                                    DrawDartLeg(dpP0, dpP1)

                                Else

                                    ' For a hem intersection outside type 3 length 4, the legs end
                                    ' at the default Int2 points. The center line then runs to
                                    ' WaistDartCenter, which lies on the hem Y.
                                    Select Case udtStyle.FDartShape

                                        Case 1

                                            dpP2.X = WaistRightDart.X
                                            dpP2.Y = WaistRightDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(gdpRightDartInt2, dpP2, WaistRightDart)

                                            dpP2.X = WaistLeftDart.X
                                            dpP2.Y = WaistLeftDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(gdpLeftDartInt2, dpP2, WaistLeftDart)

                                        Case Else

                                            DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)

                                    End Select

                                    dpP1.X = FUDartPoint.X
                                    dpP1.Y = WaistRightDart.Y

                                    DrawDartCenter(dpP1, WaistDartCenter)

                                End If

                            Case Else


                                Select Case udtStyle.FDartShape

                                    Case 1

                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistLeftDart)

                                    Case Else

                                        DrawDartLeg(FLDartPoint, WaistRightDart)
                                        DrawDartLeg(FLDartPoint, WaistLeftDart)

                                End Select

                                dpP1.X = FUDartPoint.X
                                dpP1.Y = WaistRightDart.Y
                                DrawDartCenter(dpP1, FLDartPoint)

                        End Select

                End Select

        End Select

        ' ------------------------------------------------------------------------------------------
        ' STEP 5:    SET UP SecondARY BODICE/TORSO ADJUSTMENTS
        ' ------------------------------------------------------------------------------------------
        FUDartPoint.Y = FUDartPoint.Y - SkirtWaistBackPoint

        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + SkirtWaistBackPoint
        End If

        ' The third dart is drawn only for three or four torso darts. It is shifted again from the
        ' second dart's points, so for three darts it sits 3.5 across from the primary dart.
        Select Case udtStyle.NumFTorsoDarts

            Case 3, 4


                Select Case giFBodySide

                    Case 0

                        WaistLeftDart.X = WaistLeftDart.X - SkirtWaistFrontPoint
                        WaistRightDart.X = WaistRightDart.X - SkirtWaistFrontPoint

                        ' Each earlier block leaves FLDartPoint.X equal to FUDartPoint.X. Basing
                        ' the new apex on the lower point's X therefore gives the same shift as
                        ' basing it on the apex.
                        FUDartPoint.X = FLDartPoint.X - SkirtWaistFrontPoint
                        FLDartPoint.X = FUDartPoint.X

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y

                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y

                        WaistDartCenter.Y = CfHem.Y

                    Case 1

                        WaistLeftDart.X = WaistLeftDart.X + SkirtWaistFrontPoint
                        WaistRightDart.X = WaistRightDart.X + SkirtWaistFrontPoint

                        FUDartPoint.X = FLDartPoint.X + SkirtWaistFrontPoint
                        FLDartPoint.X = FLDartPoint.X + SkirtWaistFrontPoint

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CfHem.Y

                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CfHem.Y

                        WaistDartCenter.Y = CfHem.Y

                End Select

                Select Case udtStyle.FDartShape

                    Case 1

                        dpP2.X = WaistRightDart.X
                        dpP2.Y = WaistRightDart.Y + 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistRightDart)

                        dpP2.X = WaistLeftDart.X
                        dpP2.Y = WaistLeftDart.Y + 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistLeftDart)

                    Case Else

                        DrawDartLeg(FUDartPoint, WaistRightDart)
                        DrawDartLeg(FUDartPoint, WaistLeftDart)

                End Select


                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, dpP1)

                Select Case SkirtTypeCheck

                    Case True

                        Select Case gbFDartHemInt

                            Case True

                                If giGarmentType = 3 And udtStyle.ULength = 4 Then

                                    Select Case udtStyle.FDartShape

                                        Case 1

                                            dpP2.X = WaistRightDart.X
                                            dpP2.Y = WaistRightDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistRightDart)

                                            dpP2.X = WaistLeftDart.X
                                            dpP2.Y = WaistLeftDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistLeftDart)

                                        Case Else

                                            DrawDartLeg(WaistRightDart, FLDartPoint)
                                            DrawDartLeg(WaistLeftDart, FLDartPoint)

                                    End Select

                                    dpP0.X = FUDartPoint.X
                                    dpP0.Y = WaistRightDart.Y

                                    dpP1.X = FUDartPoint.X
                                    dpP1.Y = FLDartPoint.Y

                                    DrawDartLeg(dpP0, dpP1)

                                Else

                                    Select Case udtStyle.FDartShape

                                        Case 1

                                            dpP2.X = WaistRightDart.X
                                            dpP2.Y = WaistRightDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(gdpRightDartInt2, dpP2, WaistRightDart)

                                            dpP2.X = WaistLeftDart.X
                                            dpP2.Y = WaistLeftDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(gdpLeftDartInt2, dpP2, WaistLeftDart)

                                        Case Else

                                            DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)

                                    End Select

                                    dpP1.X = FUDartPoint.X
                                    dpP1.Y = WaistRightDart.Y

                                    DrawDartCenter(dpP1, WaistDartCenter)

                                End If


                            Case Else

                                Select Case udtStyle.FDartShape

                                    Case 1

                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistLeftDart)

                                    Case Else

                                        DrawDartLeg(FLDartPoint, WaistRightDart)
                                        DrawDartLeg(FLDartPoint, WaistLeftDart)

                                End Select

                                dpP1.X = FUDartPoint.X
                                dpP1.Y = WaistRightDart.Y
                                DrawDartCenter(dpP1, FLDartPoint)

                        End Select

                End Select

        End Select

        ' -------------------------------------------------------------------------------------------------------
        ' STEP 5:    SET UP 3RD BODICE/TORSO ADJUSTMENTS
        '--------------------------------------------------------------------------------------------------------
        FUDartPoint.Y = FUDartPoint.Y - SkirtWaistBackPoint

        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + SkirtWaistBackPoint
        End If


        ' The fourth dart exists only for four torso darts. It is three steps of 1.25 from the
        ' primary dart, 3.75 across, with its ends moved 1.5 in Y in total.
        Select Case udtStyle.NumFTorsoDarts

            Case 4

                Select Case giFBodySide

                    Case 0

                        WaistLeftDart.X = WaistLeftDart.X - SkirtWaistFrontPoint
                        WaistRightDart.X = WaistRightDart.X - SkirtWaistFrontPoint

                        FUDartPoint.X = FLDartPoint.X - SkirtWaistFrontPoint
                        FLDartPoint.X = FUDartPoint.X

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y

                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y

                        WaistDartCenter.Y = CfHem.Y

                    Case 1

                        WaistLeftDart.X = WaistLeftDart.X + SkirtWaistFrontPoint
                        WaistRightDart.X = WaistRightDart.X + SkirtWaistFrontPoint

                        FUDartPoint.X = FLDartPoint.X + SkirtWaistFrontPoint
                        FLDartPoint.X = FLDartPoint.X + SkirtWaistFrontPoint

                        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CfHem.Y

                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CfHem.Y

                        WaistDartCenter.Y = CfHem.Y

                End Select

                Select Case udtStyle.FDartShape

                    Case 1

                        dpP2.X = WaistRightDart.X
                        dpP2.Y = WaistRightDart.Y + 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistRightDart)

                        dpP2.X = WaistLeftDart.X
                        dpP2.Y = WaistLeftDart.Y + 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistLeftDart)

                    Case Else

                        DrawDartLeg(FUDartPoint, WaistRightDart)
                        DrawDartLeg(FUDartPoint, WaistLeftDart)

                End Select

                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartLeg(FUDartPoint, dpP1)

                Select Case SkirtTypeCheck

                    Case True

                        Select Case gbFDartHemInt

                            Case True

                                If giGarmentType = 3 And udtStyle.ULength = 4 Then

                                    Select Case udtStyle.FDartShape

                                        Case 1

                                            dpP2.X = WaistRightDart.X
                                            dpP2.Y = WaistRightDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistRightDart)

                                            dpP2.X = WaistLeftDart.X
                                            dpP2.Y = WaistLeftDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistLeftDart)

                                        Case Else

                                            DrawDartLeg(WaistRightDart, FLDartPoint)
                                            DrawDartLeg(WaistLeftDart, FLDartPoint)

                                    End Select

                                    dpP0.X = FUDartPoint.X
                                    dpP0.Y = WaistRightDart.Y

                                    dpP1.X = FUDartPoint.X
                                    dpP1.Y = FLDartPoint.Y

                                    DrawDartLeg(dpP0, dpP1)

                                Else

                                    Select Case udtStyle.FDartShape

                                        Case 1

                                            dpP2.X = WaistRightDart.X
                                            dpP2.Y = WaistRightDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(gdpRightDartInt2, dpP2, WaistRightDart)

                                            dpP2.X = WaistLeftDart.X
                                            dpP2.Y = WaistLeftDart.Y - 0.25
                                            DrawCurvedUpperDartLeg(gdpLeftDartInt2, dpP2, WaistLeftDart)

                                        Case Else

                                            DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)

                                    End Select

                                    dpP1.X = FUDartPoint.X
                                    dpP1.Y = WaistRightDart.Y

                                    DrawDartCenter(dpP1, WaistDartCenter)

                                End If


                            Case Else

                                Select Case udtStyle.FDartShape

                                    Case 1

                                        dpP2.X = WaistRightDart.X
                                        dpP2.Y = WaistRightDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistRightDart)

                                        dpP2.X = WaistLeftDart.X
                                        dpP2.Y = WaistLeftDart.Y - 0.25
                                        DrawCurvedUpperDartLeg(FLDartPoint, dpP2, WaistLeftDart)

                                    Case Else

                                        DrawDartLeg(FLDartPoint, WaistRightDart)
                                        DrawDartLeg(FLDartPoint, WaistLeftDart)

                                End Select

                                dpP1.X = FUDartPoint.X
                                dpP1.Y = WaistRightDart.Y
                                DrawDartCenter(dpP1, FLDartPoint)

                        End Select

                End Select

        End Select
        '--------------------------------------------------------

        gActiveCAD.SetLayer(-1, 100) 'Darts file and layer (for inclined darts)
        ' Drawing ends back on layer 100 with colUFront, whether or not the switch to layer 102
        ' above happened.
        gActiveCAD.SetColor(-1, colUFront)

    End Sub

End Module
