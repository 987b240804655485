Option Strict Off
Option Explicit On

Imports System.Math
Imports CADEngine
Imports CalvaNia.modCalculations
Partial Module modSheathWaistDarts
    ' INITIALIZE DART SHAPE VARIABLES

    ''' <summary>
    ''' The parameters BUDartPoint, BWaist and BHip hide the module fields of the same names. Here
    ''' BUDartPoint is the argument, while BLDartPoint, BWDart and dpP0 are the module fields.
    ''' Unless the width check exits, WaistRightDart and WaistLeftDart go back to the caller with Y
    ''' set to BackFinLength and, for 2 to 4 pleats, X on the last pleat drawn.
    ''' </summary>
    Friend Sub PeplumBackWaistPleats(ByVal BUDartPoint As Point2d, ByVal BWaist As Double, ByVal BHip As Double, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim Adjustment As Double = 0.0
        Dim DartAdjust As Double = 0.0
        Dim DartWidth As Point2d

        GetDressWaistLength(FrontFinLength, BackFinLength)

        With udtSetting
            BUDartPoint.Y -= .UBDartLength
            BLDartPoint.Y = BackFinLength
            ' The width is taken from the waist points the caller passes in. Below 1/8 nothing is
            ' drawn and the ByRef points go back unchanged.
            BWDart = Abs(WaistRightDart.X - WaistLeftDart.X) 'CALCULATE BACK WAIST DART WIDTH
            If BWDart < 0.125 Then
                Exit Sub 'GET OUT IF DART WIDTH IS NOT GREATER THAN MIN
            End If


            ' Only this first pleat is skipped for BDarts 5 to 8; the later pleats below are drawn
            ' whatever BDarts holds.
            Select Case udtStyle.BDarts
                Case 5 To 8 'IF DART COUNT IS 5 TO 8, CONSIDER IT A WAIST PLEAT
                Case Else
                    'DRAW LEGS OF DARTS TO FORM PLEAT
                    DartWidth.X = BUDartPoint.X + BWDart / 2
                    ' The top ends are BWDart apart, the same as the waist ends, so the legs form
                    ' a pleat rather than meeting in a tip.
                    DartWidth.Y = BUDartPoint.Y
                    DrawDartLeg(DartWidth, WaistRightDart)
                    DartWidth.X = BUDartPoint.X - BWDart / 2
                    DartWidth.Y = BUDartPoint.Y
                    DrawDartLeg(DartWidth, WaistLeftDart)
                    dpP0.X = BUDartPoint.X
                    dpP0.Y = WaistLeftDart.Y
                    DrawDartCenter(BUDartPoint, dpP0) 'DRAW DART LEGS AND CENTER LINE
            End Select


            ' TO DETERMINE NUMBER OF PLEATS
            Select Case udtStyle.NumBTorsoDarts
                ' Adjustment is the gap between one pleat's right leg and the next pleat's left
                ' leg. DartAdjust is how far each further pleat's top moves in Y. Counts other
                ' than 2 to 4 leave both at zero, and no further pleats are drawn.
                Case 2 'TWO BACK WAIST PLEATS
                    Adjustment = 2.0
                    DartAdjust = 1.0
                Case 3 'THREE BACK WAIST PLEATS
                    Adjustment = 1.5
                    DartAdjust = 0.75
                Case 4 'FOUR BACK WAIST PLEATS
                    Adjustment = 1.0
                    DartAdjust = 0.5
            End Select

            'SECOND PAIR OF DARTS
            BUDartPoint.Y = BUDartPoint.Y - DartAdjust
            ' Further pleats start from BackFinLength, not from the Y the caller gave the first
            ' pleat.
            WaistLeftDart.Y = BackFinLength
            WaistRightDart.Y = BackFinLength

            Select Case udtStyle.NumBTorsoDarts
                Case 2 To 4
                    ' Left must be set before right, since the right leg is placed from the new
                    ' left. Example: right leg at 3.0, Adjustment 1.5 and BWDart 0.75 give left
                    ' 4.5, right 5.25 and a pleat centre of 4.875.
                    WaistLeftDart.X = WaistRightDart.X + Adjustment
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                    BLDartPoint.X = WaistLeftDart.X + BWDart / 2 'BOTTOM (CENTER) POINT OF DART

                    'DRAW LEGS OF DARTS TO FORM FIRST PLEAT
                    DartWidth.X = BUDartPoint.X + BWDart / 2
                    DartWidth.Y = BUDartPoint.Y
                    DrawDartLeg(DartWidth, WaistRightDart)
                    DartWidth.X = BUDartPoint.X - BWDart / 2
                    DartWidth.Y = BUDartPoint.Y
                    DrawDartLeg(DartWidth, WaistLeftDart)

                    dpP0.X = BUDartPoint.X
                    dpP0.Y = WaistLeftDart.Y
                    DrawDartCenter(BUDartPoint, dpP0) 'DRAW DART LEGS AND CENTER LINE
            End Select

            'THIRD PAIR OF DARTS
            BUDartPoint.Y = BUDartPoint.Y - DartAdjust

            Select Case udtStyle.NumBTorsoDarts
                Case 3, 4
                    WaistLeftDart.X = WaistRightDart.X + Adjustment
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                    BLDartPoint.X = WaistLeftDart.X + BWDart / 2 'BOTTOM (CENTER) POINT OF DART

                    'DRAW LEGS OF DARTS TO FORM SECOND PLEAT
                    DartWidth.X = BUDartPoint.X + BWDart / 2
                    DartWidth.Y = BUDartPoint.Y
                    DrawDartLeg(DartWidth, WaistRightDart)
                    DartWidth.X = BUDartPoint.X - BWDart / 2
                    DartWidth.Y = BUDartPoint.Y
                    DrawDartLeg(DartWidth, WaistLeftDart)

                    dpP0.X = BUDartPoint.X
                    dpP0.Y = WaistLeftDart.Y
                    DrawDartCenter(BUDartPoint, dpP0) 'DRAW DART LEGS AND CENTER LINE
            End Select

            'FOURTH PAIR OF DARTS
            BUDartPoint.Y = BUDartPoint.Y - DartAdjust
            Select Case udtStyle.NumBTorsoDarts

                Case 4
                    WaistLeftDart.X = WaistRightDart.X + Adjustment
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                    BLDartPoint.X = WaistLeftDart.X + BWDart / 2 'BOTTOM (CENTER) POINT OF DART

                    'DRAW LEGS OF DARTS TO FORM THIRD PLEAT
                    DartWidth.X = BUDartPoint.X + BWDart / 2
                    DartWidth.Y = BUDartPoint.Y
                    DrawDartLeg(DartWidth, WaistRightDart)
                    DartWidth.X = BUDartPoint.X - BWDart / 2
                    DartWidth.Y = BUDartPoint.Y
                    DrawDartLeg(DartWidth, WaistLeftDart)
                    dpP0.X = BUDartPoint.X
                    dpP0.Y = WaistLeftDart.Y
                    DrawDartCenter(BUDartPoint, dpP0) 'DRAW DART LEGS AND CENTER LINE
            End Select

        End With
    End Sub

    ''' <summary>
    ''' Draws the front lining waist darts: a first pair at the front dart point and a second pair
    ''' 2.25 further out. On straight hems the lower legs run to the hem or to the lower dart point.
    ''' </summary>
    Friend Sub SheathFrontLiningWaistDarts()
        Dim DartAdjust As Double = 0.0
        Dim Adjustment As Double = 0.0
        Dim Straight As Boolean = False 'STRAIGHT HEM
        Dim RaiseWaist As Double

        ' Only the Case Else styles count as straight. For Peplum, Box and Cropped only the upper
        ' legs are drawn, and Peplum also puts the waist points at -RaiseWaist in Y.
        Select Case udtStyleText.UStyle
            Case "Peplum" 'HEM POINT ON GRAIN (MATCHES WITH SHAPED BACK)
                Straight = False
                RaiseWaist = -udtSetting.RaiseWaist
            Case "Box", "Cropped" 'WAIST ALONG GRAIN ADJUTED UP.
                Straight = False
                RaiseWaist = 0
            Case Else
                Straight = True
                RaiseWaist = 0
        End Select


        ' The flag is only set on straight hems, yet the second-pair step reads it on every path.
        ' It must be cleared here, or a value from the previous call would decide whether
        ' FLDartPoint moves.
        gbFDartHemInt = False 'INITIALIZE STARTING POINT INTERSECTION
        'FIND TOP AND BOTTOM SKIRT WIDTHS
        GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        'FIND TOP AND BOTTOM FRONT DART POINTS
        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        'FIND WAIST AND HIP
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        'ACCOUNT FOR CUP DIFFERENCE IN BUST
        BustCupAdjustment(BustAdj)

        ' Left side (0) puts the side points at negative X and right side (1) at positive X; any
        ' other value leaves the previous call's points.
        Select Case giFBodySide
            Case 0 'LEFT - SEWN SIDE
                FSideWaist.X = -(FHip - 0.75) 'FRONT WAIST POINT
                FSideWaist.Y = FrontFinLength 'FRACTIONAL WAIST HEIGHT
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                FSideWaist.X = (FHip - 0.75) 'FRONT WAIST POINT
                FSideWaist.Y = FrontFinLength 'FRACTIONAL WAIST HEIGHT
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select


        'CALCULATE FRONT WAIST DART WIDTH
        FWDart = ((FHip - 0.75) - FWaist) / 2
        ' Unlike the back lining, a narrow front dart is widened to 1/8 and still drawn, not
        ' skipped.
        If FWDart < 0.125 Then FWDart = 0.125 'IF DARTS ARE LESS THAN 1/8TH, MAKE NEW DART WIDTH 1/8TH INCH


        'SET FRONT CENTER OF SKIRT HEM POINT AND SKIRT SIDE HEM POINTS
        FSideHem.X = -(FHip) 'SKIRT BOTTOM SIDE POINT
        FSideHem.Y = SideFrontFinLength

        CfHem.X = 0.0 'SKIRT BOTTOM FRONT POINT
        CfHem.Y = FrontFinLength

        'SET WAIST AND HEM INTERSECTION POINTS BASED ON BODY SIDE
        Select Case giFBodySide
            Case 0 '0 LEFT SIDE OF BODY (SEWN SIDE)
                WaistLeftDart.X = FUDartPoint.X - FWDart / 2 'FIND WHERE 4 INCH DART FALLS
                WaistRightDart.X = FUDartPoint.X + FWDart / 2
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart) 'FIND FRONT CENTER OF WAIST DART

                ' The hem ends sit 0.25 either side of the dart centre, 0.5 apart. For the right
                ' side the signs swap so each name stays on its mirrored leg.
                gdpRightDartInt1.X = WaistDartCenter.X + 0.25
                gdpLeftDartInt1.X = WaistDartCenter.X - 0.25

            Case 1 '1 RIGHT SIDE
                WaistLeftDart.X = FUDartPoint.X - FWDart / 2 'FIND WHERE 4 INCH DART FALLS
                WaistRightDart.X = FUDartPoint.X + FWDart / 2
                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart) 'FIND UPPER CENTER OF WAIST DART

                gdpRightDartInt1.X = WaistDartCenter.X - 0.25
                gdpLeftDartInt1.X = WaistDartCenter.X + 0.25
        End Select

        ' Set after the body-side choice because both sides share these heights: waist at
        ' RaiseWaist, hem points at CfHem.Y.
        WaistLeftDart.Y = RaiseWaist
        WaistRightDart.Y = RaiseWaist
        gdpRightDartInt1.Y = CfHem.Y
        gdpLeftDartInt1.Y = CfHem.Y

        WaistDartCenter.Y = CfHem.Y

        If Straight Then
            ' When CfHem.Y is above -LFDartLength, the lower legs are cut at the hem line instead
            ' of reaching FLDartPoint.
            If CfHem.Y > -udtSetting.LFDartLength Then
                gbFDartHemInt = True 'BOTTOM FRONT DART IS CUT WHEN LESS THAN 6 INCHES (FRONT LENGTH)
            Else
                gbFDartHemInt = False
            End If
        End If

        ' Dolman and Kimono styles, and FDarts 8, 9, 12 or 13, skip this first pair only; the
        ' second pair below is still drawn.
        If udtStyleText.UStyle <> "Dolman" And udtStyleText.UStyle <> "Kimono" Then
            Select Case udtStyle.FDarts
                Case 8, 9, 12, 13
                Case Else 'DRAW LEGS OF DARTS TO FORM THIRD PAIR OF DARTS
                    DrawDartLeg(FUDartPoint, WaistRightDart)
                    DrawDartLeg(FUDartPoint, WaistLeftDart)

                    'SET POINT OF WAIST DART CENTER LEG
                    dpP1.X = FUDartPoint.X
                    dpP1.Y = WaistRightDart.Y

                    'DRAW THE CENTER OF WAIST DART
                    DrawDartLeg(FUDartPoint, dpP1) 'DRAW DART LEGS AND CENTER LINE
                    If Straight Then
                        If gbFDartHemInt Then
                            'FIND INTERSECT DRAWINT LOWER INSIDE DART POINT WITH FSKIRTHEM
                            FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, gdpRightDartInt1)
                            FindInt(WaistLeftDart, FLDartPoint, CfHem, FSideHem, gdpLeftDartInt1)
                            ' Both lower ends take the right leg's height so they sit level on the
                            ' hem.
                            gdpLeftDartInt1.Y = gdpRightDartInt1.Y

                            'DRAW SKIRT DART LEG 1 AND DART LEG 8 INTERSECTIONS TO DART LEG ONE AND TWO FOURTH DART POINT
                            DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                            DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)

                            'DRAW SKIRT DART CENTER LEG 
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = gdpRightDartInt1.Y

                            DrawDartLeg(dpP0, dpP1)
                        Else
                            DrawDartLeg(FLDartPoint, WaistRightDart)
                            DrawDartLeg(FLDartPoint, WaistLeftDart)

                            'SET POINT OF SKIRT DART CENTER LEG
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y

                            DrawDartCenter(dpP0, FLDartPoint)
                        End If
                    End If
            End Select
        End If

        'SECOND PAIR OF DARTS

        Adjustment = 2.25
        DartAdjust = 1
        FUDartPoint.Y = FUDartPoint.Y - DartAdjust 'NEW DART TOP DARTT POINT IS TWO INCCES UP FROM INITIAL POINT

        ' When the dart is cut at the hem, the hem points fix the lower ends, so FLDartPoint stays
        ' where it is.
        If Not gbFDartHemInt Then
            FLDartPoint.Y = FLDartPoint.Y + DartAdjust 'NEW BOTTOM DARTT POINT IS TWO INCHES DOWN FROM INITIAL POINT
        End If

        'SET WAIST AND HEM INTERSECTION POINTS BASED ON BODY SIDE
        Select Case giFBodySide
            Case 0 '0 LEFT SIDE OF BODY (SEWN SIDE)

                ' The left side shifts the whole pair 2.25 toward negative X and the right side
                ' toward positive X; the width stays FWDart.
                WaistLeftDart.X = WaistLeftDart.X - Adjustment
                WaistRightDart.X = WaistRightDart.X - Adjustment

                FUDartPoint.X = FUDartPoint.X - Adjustment 'NEW UPPER DART POINT TO THE LEFT TWO INCHES FROM INTERCEPT
                FLDartPoint.X = FUDartPoint.X 'NEW LOWER DART POINT MUCH DIRECTLY BELOW UPPER POINT

                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)  'FIND UPPER CENTER WAIST DART

                gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                gdpRightDartInt2.Y = CfHem.Y
                gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                gdpLeftDartInt2.Y = CfHem.Y

                WaistDartCenter.Y = CfHem.Y

            Case 1 '1 RIGHT SIDE

                WaistLeftDart.X = WaistLeftDart.X + Adjustment
                WaistRightDart.X = WaistRightDart.X + Adjustment

                ' FUDartPoint must be set before FLDartPoint changes. Both then get the old
                ' FLDartPoint.X plus 2.25, so the two tips line up on one X.
                FUDartPoint.X = FLDartPoint.X + Adjustment 'NEW UPPER ADDING UP THE RIGHT TWO INCHES FROM INTERCEPT
                FLDartPoint.X = FLDartPoint.X + Adjustment 'NEW LOWER DART POINT MUCH DIRECTLY BELOW UPPER POINT

                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)  'FIND UPPER CENTER WAIST DART

                gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                gdpRightDartInt2.Y = CfHem.Y
                gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                gdpLeftDartInt2.Y = CfHem.Y

                WaistDartCenter.Y = CfHem.Y

        End Select


        'DRAW LEGS OF DARTS TO FORM  PAIR OF DARTS
        DrawDartLeg(FUDartPoint, WaistRightDart)
        DrawDartLeg(FUDartPoint, WaistLeftDart)

        'SET POINT OF DART CENTER LEG
        dpP1.X = FUDartPoint.X
        dpP1.Y = WaistRightDart.Y

        'DRAW THE PAIR OF DARTS CENTER LINE AND LEGS
        DrawDartLeg(FUDartPoint, dpP1)

        If Straight Then
            If gbFDartHemInt Then
                ' For garment type 3 with ULength 4, the lower legs run to FLDartPoint even though
                ' the dart passes the hem.
                If giGarmentType = 3 And udtStyle.ULength = 4 Then
                    DrawDartLeg(WaistRightDart, FLDartPoint) 'DRAW DART RIGHT LEG 2 INTERESCTION TO FOURTH DART POINT 1.
                    DrawDartLeg(WaistLeftDart, FLDartPoint) 'DRAW DART LEFT LEG 2 INTERESCTION TO FOURTH DART POINT 1.
                    dpP0.X = FUDartPoint.X
                    dpP0.Y = WaistRightDart.Y
                    dpP1.X = FUDartPoint.X
                    dpP1.Y = FLDartPoint.Y
                    DrawDartLeg(dpP0, dpP1)
                Else
                    ' Unlike the first pair, these hem ends are the fixed points 0.25 either side
                    ' of the dart centre, not intersections with the hem line.
                    DrawDartLeg(WaistRightDart, gdpRightDartInt2) 'DRAW DART RIGHT LEG 2 INTERESCTION TO FOURTH DART POINT 1.
                    DrawDartLeg(WaistLeftDart, gdpLeftDartInt2) 'DRAW DART LEFT LEG 2 INTERESCTION TO FOURTH DART POINT 1.

                    'DRAW CENTER OF DART
                    dpP1.X = FUDartPoint.X
                    dpP1.Y = WaistRightDart.Y
                    DrawDartCenter(dpP1, WaistDartCenter)
                End If
            Else
                DrawDartLeg(FLDartPoint, WaistRightDart) 'DRAW DART RIGHT LEG 2 INTERESCTION TO FOURTH DART POINT 1.
                DrawDartLeg(FLDartPoint, WaistLeftDart) 'DRAW DART LEFT LEG 2 INTERESCTION TO FOURTH DART POINT 1.

                'DRAW CENTER OF DART - 2
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                DrawDartCenter(dpP1, FLDartPoint)
            End If
        End If
        ' This Sub has no early exit, so layer 100 and colUFront are always set once all drawing
        ' is done.
        gActiveCAD.SetLayer([Or].All, 100)
        gActiveCAD.SetColor([Or].All, colUFront)

    End Sub

    ''' <summary>
    ''' Draws the back lining darts: a first pair at the back dart point and a second pair 2.0
    ''' beyond its outer leg. Nothing is drawn when the dart is under 1/8.
    ''' </summary>
    Friend Sub SheathBackLiningWaistDarts()
        Dim Adjustment As Double = 0.0
        Dim DartAdjust As Double = 0.0
        Dim Straight As Boolean = False 'STRAIGHT HEM
        Dim RaiseWaist As Double

        ' Cleared before the width check can exit, so a too-narrow dart leaves the flag False
        ' rather than the previous call's value.
        gbBDartHemInt = False
        Select Case udtStyleText.UStyle
            Case "Peplum" 'HEM POINT ON GRAIN (MATCHES WITH SHAPED BACK)
                Straight = False
                RaiseWaist = -udtSetting.RaiseWaist
            Case "Box", "Cropped" 'WAIST ALONG GRAIN ADJUTED UP.
                Straight = False
                RaiseWaist = 0
            Case Else
                Straight = True
                RaiseWaist = 0
        End Select

        'FIND TOP AND BOTTOM SKIRT WIDTHS
        GetSkirtFinLength(BackFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        'FIND WAIST AND HIP
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' Adding 1.0 to BWaist makes BWDart 0.5 narrower. Example: BHip 9.5 and BWaist 6.75 give
        ' 1.0; with a shaped back, 7.75 gives 0.5.
        If udtStyleText.CbBackStyle = "Shaped" Then
            'SHAPED BACK BODICES ADD ONE INCH TO THE BACK WAIST
            BWaist += 1.0
        End If

        'CALCULATE BACK WAIST DART WIDTH
        BWDart = ((BHip - 0.75) - BWaist) / 2

        'GET OUT IF DARTS ARE LESS THAN 1/8TH INCH
        If BWDart < 0.125 Then Exit Sub

        'SET SKIRT BOTTOM HEM POINTS AND BACK WAIST POINTS
        BSideHem.X = -(gdBodyWidth - BHip) 'SKIRT BOTTOM SIDE POINT
        BSideHem.Y = SideBackFinLength

        CbHem.X = -gdBodyWidth 'SKIRT BOTTOM BACK CENTER POINT
        CbHem.Y = BackFinLength


        'SET WAIST AND HEM INTERSECTION POINTS BASED ON BODY SIDE
        Select Case giBBodySide
            Case 0 '0 LEFT SIDE OF BODY (SEWN SIDE)
                WaistLeftDart.X = BUDartPoint.X - BWDart / 2 'FIND WHERE 3 INCH DART FALLS
                WaistLeftDart.Y = RaiseWaist

                WaistRightDart.X = BUDartPoint.X + BWDart / 2
                WaistRightDart.Y = RaiseWaist

                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)  ' CENTER BACK WAIST DART

                gdpRightDartInt1.X = WaistDartCenter.X + 0.25
                gdpRightDartInt1.Y = CbHem.Y
                gdpLeftDartInt1.X = WaistDartCenter.X - 0.25
                gdpLeftDartInt1.Y = CbHem.Y

                WaistDartCenter.Y = CbHem.Y

            Case 1 '1 RIGHT SIDE OF BODY 
                ' On this side WaistLeftDart lies at the larger X, so the labels follow the
                ' mirrored pattern.
                WaistLeftDart.X = BUDartPoint.X + BWDart / 2 'FIND WHERE 3 INCH DART FALLS
                WaistLeftDart.Y = RaiseWaist

                WaistRightDart.X = BUDartPoint.X - BWDart / 2
                WaistRightDart.Y = RaiseWaist

                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)  '  CENTER BACK WAIST DART

                gdpRightDartInt1.X = WaistDartCenter.X - 0.25
                gdpRightDartInt1.Y = CbHem.Y
                gdpLeftDartInt1.X = WaistDartCenter.X + 0.25
                gdpLeftDartInt1.Y = CbHem.Y

                WaistDartCenter.Y = CbHem.Y
        End Select

        If Straight Then
            ' Same hem test as the front, using LBDartLength.
            If CbHem.Y > -udtSetting.LBDartLength Then
                gbBDartHemInt = True 'BOTTOM BACK DART IS CUT WHEN LESS THAN 6 INCHES (FRONT LENGTH)
            Else
                gbBDartHemInt = False
            End If
        End If

        Select Case udtStyle.BDarts
            Case 5 To 8 'IF DART COUNT IS 5 TO 8, CONSIDER IT A WAIST PLEAT
            Case Else
                'DRAW DART LEGS AND CENTER LINE
                DrawDartLeg(BUDartPoint, WaistRightDart)
                DrawDartLeg(BUDartPoint, WaistLeftDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                DrawDartCenter(BUDartPoint, dpP0)
                If Straight Then
                    If gbBDartHemInt Then
                        'FIND INTERSECT DRAWINT LOWER INSIDE DART POINT WITH BSKIRTHEM
                        FindInt(WaistRightDart, BLDartPoint, CbHem, BSideHem, gdpRightDartInt1)
                        FindInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, gdpLeftDartInt1)
                        gdpLeftDartInt1.Y = gdpRightDartInt1.Y

                        'DRAW SKIRT DART LEG 1 AND DART LEG 8 INTERSECTIONS TO DART LEG ONE AND TWO FOURTH DART POINT
                        DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                        DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)

                        'DRAW SKIRT DART CENTER LEG 
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistRightDart.Y
                        dpP1.X = BUDartPoint.X
                        dpP1.Y = gdpRightDartInt1.Y

                        DrawDartLeg(dpP0, dpP1)
                    Else
                        DrawDartLeg(BLDartPoint, WaistRightDart)

                        'SET POINT OF SKIRT DART CENTER LEG
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        DrawDartCenter(dpP0, BLDartPoint)

                        DrawDartLeg(BLDartPoint, WaistLeftDart)
                    End If
                End If
        End Select

        'SECOND PAIR OF DARTS
        Adjustment = 2.0
        DartAdjust = 1.0
        BUDartPoint.Y = BUDartPoint.Y - DartAdjust 'NEW DART TOP DARTT POINT IS TWO INCCES UP FROM INITIAL POINT

        If Not gbBDartHemInt Then
            BLDartPoint.Y = BLDartPoint.Y + DartAdjust 'NEW BOTTOM DARTT POINT IS TWO INCHES DOWN FROM INITIAL POINT
        End If


        'SET WAIST AND HEM INTERSECTION POINTS BASED ON BODY SIDE
        Select Case giBBodySide
            Case 0 '0 LEFT SIDE OF BODY (SEWN SIDE)
                ' The next pair starts Adjustment beyond the first pair's right leg. Example:
                ' right leg 5.0 and BWDart 1.0 give left 7.0, right 8.0 and tip 7.5.
                WaistLeftDart.X = WaistRightDart.X + Adjustment
                WaistRightDart.X = WaistLeftDart.X + BWDart

                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2 'BOTTOM (CENTER) POINT OF DART

                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart) 'CENTER BACK WAIST DART
                gdpRightDartInt2.X = WaistDartCenter.X + 0.25 'SET INTERCEPT OF  FIRST DART'S FOURTH DART CENTER LEG
                gdpRightDartInt2.Y = CbHem.Y
                gdpLeftDartInt2.X = WaistDartCenter.X - 0.25 'SET INTERCEPT OF  FIRST DART'S FOURTH DART CENTER LEG
                gdpLeftDartInt2.Y = CbHem.Y

                WaistDartCenter.Y = CbHem.Y

            Case 1 '1 RIGHT SIDE OF BODY                
                ' On the right side WaistRightDart is the leg with the smaller X, so the new pair
                ' is placed wholly past it toward negative X. Example: tip -5.0 and BWDart 1.0 put
                ' the first legs at -4.5 and -5.5; the second gets left -8.5, right -7.5 and tip
                ' -8.0, leaving the same 2.0 gap.
                WaistLeftDart.X = WaistRightDart.X - BWDart - Adjustment
                WaistRightDart.X = WaistLeftDart.X + BWDart

                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = BUDartPoint.X ' CENTER (BOTTOM) POINT OF DART

                WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart) 'CENTER BACK WAIST DART
                gdpRightDartInt2.X = WaistDartCenter.X - 0.25 'SET INTERCEPT OF  FIRST DART'S FOURTH DART CENTER LEG
                gdpRightDartInt2.Y = CbHem.Y
                gdpLeftDartInt2.X = WaistDartCenter.X + 0.25 'SET INTERCEPT OF  FIRST DART'S FOURTH DART CENTER LEG
                gdpLeftDartInt2.Y = CbHem.Y
                WaistDartCenter.Y = CbHem.Y
        End Select

        'DRAW LEGS OF DARTS TO FORM  PAIR OF DARTS
        DrawDartLeg(BUDartPoint, WaistLeftDart)
        DrawDartLeg(BUDartPoint, WaistRightDart)

        'SET POINT OF DART CENTER LEG
        dpP0.X = BUDartPoint.X
        dpP0.Y = WaistLeftDart.Y

        'DRAW THE PAIR OF DARTS CENTER LINE AND LEGS
        DrawDartCenter(BUDartPoint, dpP0)

        If Straight Then
            If gbBDartHemInt Then
                If giGarmentType = 3 And udtStyle.ULength = 4 Then
                    DrawDartLeg(WaistRightDart, BLDartPoint)
                    DrawDartLeg(WaistLeftDart, BLDartPoint)
                    dpP0.X = BUDartPoint.X
                    dpP0.Y = WaistRightDart.Y
                    dpP1.X = BUDartPoint.X
                    dpP1.Y = BLDartPoint.Y
                    DrawDartLeg(dpP0, dpP1)

                Else
                    'DRAW SKIRT DART LEG 1 AND DART LEG 8 INTERSECTIONS TO DART LEG TWO FOURTH DART POINT 2
                    DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                    DrawDartLeg(WaistRightDart, gdpRightDartInt2)

                    'DRAW SKIRT DART CENTER LEG 
                    WaistDartCenter = LocateMid1(gdpRightDartInt2, gdpLeftDartInt2)
                    dpP0.X = BUDartPoint.X
                    dpP0.Y = WaistLeftDart.Y
                    DrawDartCenter(dpP0, WaistDartCenter)
                End If
            Else
                DrawDartLeg(BLDartPoint, WaistLeftDart)
                DrawDartLeg(BLDartPoint, WaistRightDart)

                'SET POINT OF SKIRT DART CENTER LEG
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                DrawDartCenter(dpP0, BLDartPoint)
            End If
        End If

    End Sub

    'THIS METHOD IS FOR DRESS PATTERN
    Friend Sub DressFrontWaistDarts()
        ' Draws the first front dart plus up to three more. Each is shifted DartAdjust toward
        ' negative X, and each tip is 0.25 nearer FinLength than the one before.
        Dim FrontDartWidth As Double
        Dim DartAdjust As Double = 0.0

        With udtStyle
            ' Pleats replace the darts entirely; none of the points or widths below are computed.
            If .FWaistPleats Then
                DressFrontWaistPleats()
                Exit Sub
            End If


            'FIND TOP AND BOTTOM DART POINTS
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            'FIND WAIST AND HIP
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            'ACCOUNT FOR CUP DIFFERENCE IN BUST
            BustCupAdjustment(BustAdj)

            'SET HIP POINT AND WAIST POINT
            FSideWaist.X = -(FHip - 0.75) 'FRONT WAIST POINT
            FSideWaist.Y = udtSetting.FinLength 'FRACTIONAL WAIST HEIGHT
            FSideHip.X = -FHip
            FSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth

            'FIND FRONT DART WIDTH
            FrontDartWidth = GetFrontDartWidth((FWaist), FHip)

            'CALCULATE FRONT WAIST DART WIDTH
            FWDart = GetFrontWaistDartWidth((FWaist), FHip)

            'GET OUT IF DARTS ARE LESS THAN 1/8TH INCH
            If FWDart < 0.125 Then Exit Sub

            ' The right leg is placed from FrontDartWidth but the left leg from FWDart, so the tip
            ' is centred only when both widths match. Example: FUDartPoint.X 4.0, FrontDartWidth
            ' 1.5 and FWDart 1.0 give right 4.75, left 3.75 and the tip at 4.25.
            WaistRightDart.X = FUDartPoint.X + FrontDartWidth / 2
            WaistLeftDart.X = WaistRightDart.X - FWDart
            WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)

            WaistLeftDart.Y = udtSetting.FinLength
            WaistRightDart.Y = udtSetting.FinLength
            ' The first tip is LFDartLength from FinLength. Each later pair adds 0.25, so the nth
            ' dart is 0.25 × (n - 1) shorter.
            WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength

            Select Case udtStyle.FDartShape
                ' Curved legs pass through a point 0.25 less in Y at each leg's own waist X.
                Case 1
                    dpP2.X = WaistRightDart.X
                    dpP2.Y = WaistRightDart.Y - 0.25
                    DrawCurvedUpperDartLeg(WaistDartCenter, dpP2, WaistRightDart)
                    dpP2.X = WaistLeftDart.X
                    dpP2.Y = WaistLeftDart.Y - 0.25
                    DrawCurvedUpperDartLeg(WaistDartCenter, dpP2, WaistLeftDart)
                Case Else
                    DrawDartLeg(WaistDartCenter, WaistRightDart)
                    DrawDartLeg(WaistDartCenter, WaistLeftDart)
            End Select

            'SET POINT OF DART CENTER LEG
            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistRightDart.Y

            'DRAW THE DART CENTER LINES
            DrawDartCenter(dpP0, WaistDartCenter)

            ' DartAdjust is the step from one dart to the next, so the gap between neighbouring
            ' legs is DartAdjust - FWDart. Example: three darts of 1.0 leave 0.75 between them.
            ' Any count outside 2 to 4 draws only the first dart.
            Select Case udtStyle.NumFWaistDarts
                Case 2
                    DartAdjust = 2.25
                Case 3
                    DartAdjust = 1.75
                Case 4
                    DartAdjust = 1.25
            End Select

            'SECOND PAIR OF DARTS
            Select Case udtStyle.NumFWaistDarts
                Case 2 To 4
                    ' Both legs shift by the same amount, so every dart keeps width FWDart.
                    WaistLeftDart.X = WaistLeftDart.X - DartAdjust
                    WaistRightDart.X = WaistRightDart.X - DartAdjust

                    WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)  ' CENTER FRONT WAIST DART
                    WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.25


                    'DRAW LEGS OF DARTS TO FORM  PAIR OF DARTS
                    DrawDartLeg(WaistDartCenter, WaistRightDart)
                    DrawDartLeg(WaistDartCenter, WaistLeftDart)

                    'SET POINT OF DART CENTER LEG
                    dpP1.X = WaistDartCenter.X
                    dpP1.Y = WaistRightDart.Y

                    'DRAW THE PAIR OF DARTS CENTER LINE AND LEGS
                    DrawDartCenter(dpP1, WaistDartCenter)
            End Select

            'THIRD PAIR OF DARTS

            Select Case udtStyle.NumFWaistDarts
                Case 3, 4
                    WaistLeftDart.X = WaistLeftDart.X - DartAdjust
                    WaistRightDart.X = WaistRightDart.X - DartAdjust

                    WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)  ' CENTER WAIST DART
                    WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.5

                    'DRAW LEGS OF DARTS TO FORM  PAIR OF DARTS
                    DrawDartLeg(WaistDartCenter, WaistRightDart)
                    DrawDartLeg(WaistDartCenter, WaistLeftDart)

                    'SET POINT OF DART CENTER LEG
                    dpP1.X = WaistDartCenter.X
                    dpP1.Y = WaistRightDart.Y

                    'DRAW THE PAIR OF DARTS CENTER LINE AND LEGS
                    DrawDartCenter(dpP1, WaistDartCenter)
            End Select

            'FOURTH PAIR OF DARTS

            Select Case udtStyle.NumFWaistDarts
                Case 4
                    WaistLeftDart.X = WaistLeftDart.X - DartAdjust
                    WaistRightDart.X = WaistRightDart.X - DartAdjust

                    WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)  'FIND UPPER CENTER WAIST DART
                    WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + 0.75

                    'DRAW LEGS OF DARTS TO FORM  PAIR OF DARTS
                    DrawDartLeg(WaistDartCenter, WaistRightDart)
                    DrawDartLeg(WaistDartCenter, WaistLeftDart)

                    'SET POINT OF DART CENTER LEG
                    dpP1.X = WaistDartCenter.X
                    dpP1.Y = WaistRightDart.Y

                    'DRAW THE PAIR OF DARTS CENTER LINE AND LEGS
                    DrawDartCenter(dpP1, WaistDartCenter)

            End Select
        End With

    End Sub

End Module
