''' <summary>
''' Draws waist and torso darts by working out dart leg, apex and hem points and passing them in
''' pairs to DrawDartLeg and DrawDartCenter. The sheath and dress routines get dart points, waist
''' and hip from GetFrontDartPoint or GetBackDartPoint, GetWaist and GetHip. They size each dart
''' with one of the four width functions, draw one basic dart, and for counts of 2 to 4 draw further
''' darts stepped sideways by a fixed spacing. The men's and side-dart routines place darts directly
''' from udtSetting positions and lengths, with widths chosen by udtStyle. All routines share the
''' module-level point fields. The width functions also write FWDart or BWDart, so values persist
''' between calls and the order of calls matters.
''' </summary>
Module modSheathWaistDarts
    'Description: All procedures related to drawing waist dart shapes

    'Revision History:
    'Date            Description

    '4/9/2014       Created File
    '5/3/12         change all instances from Dim as 2d ponit to Dim as Point2d

    'Global Local variables
    Private FrontFinLength As Double, BackFinLength As Double
    ''' <summary>
    ''' Per-side finished lengths: the sheath routines copy the front or back finished length into
    ''' these and use them as the Y of the side hem point.
    ''' </summary>
    Private SideFrontFinLength As Double, SideBackFinLength As Double
    ''' <summary>
    ''' Side hem and centre hem points define the hemline. When a dart reaches past the hem, the
    ''' sheath routines pass each pair to FindInt together with a dart leg.
    ''' </summary>
    Private FSideHem As Point2d, BSideHem As Point2d
    Private CbHem As Point2d, CfHem As Point2d
    Private FSideWaist As Point2d, FSideHip As Point2d
    Private CfWaistPt As Point2d, CbWaistPt As Point2d
    ''' <summary>
    ''' Scratch points reused by every drawing routine to build the second end of a leg or center
    ''' line. As module fields they keep their last values between calls.
    ''' </summary>
    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d
    ''' <summary>
    ''' Front and back waist and hip values filled by GetWaist and GetHip. Each sheath and dress
    ''' routine fetches both pairs again, even when it uses only one side.
    ''' </summary>
    Private FWaist As Double, BWaist As Double
    Private FHip As Double, BHip As Double
    Private BustAdj As Double, LegLength As Double
    ''' <summary>
    ''' Current dart widths. The four width functions overwrite these fields as well as returning
    ''' the value, so the last width call decides what the drawing code sees.
    ''' </summary>
    Private FWDart As Double, BWDart As Double
    Private Int2 As Point2d, Int3 As Point2d, Int4 As Point2d
    ''' <summary>
    ''' Working dart geometry: the two waist-level leg ends and the dart center. These are moved in
    ''' place as each additional dart is drawn.
    ''' </summary>
    Private WaistLeftDart As Point2d, WaistRightDart As Point2d, WaistDartCenter As Point2d
    Private FDartPt As Point2d, BDartPt As Point2d      'center chest dart point
    ''' <summary>
    ''' Upper and lower dart points from GetFrontDartPoint and GetBackDartPoint. The sheath routines
    ''' shift them for additional darts, so they must be fetched again before each draw.
    ''' </summary>
    Private FLDartPoint As Point2d, FUDartPoint As Point2d
    Private BLDartPoint As Point2d, BUDartPoint As Point2d
    Private P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d, P5 As Point2d, P6 As Point2d, P7 As Point2d


    '******************************************************************************************************************************************
    '*
    '* NAME: SheathFrontWaistDarts()
    '*
    '* INPUT:
    '*   N/A
    '*
    '* OUTPUT:
    '*   N/A
    '*
    '* PURPOSE:
    '*   Draw Sheath Skirt Front Waist Darts
    '*
    '******************************************************************************************************************************************
    Friend Sub SheathFrontWaistDarts()

        Dim Nips As Double, Nips2 As Double
        Dim DoHem As Boolean

        ' The flag is cleared before the width check, so an early exit below leaves the global
        ' reporting that the front dart does not cross the hem.
        gbFDartHemInt = False
        ' DoHem is never changed after this, so every hem branch below runs.
        DoHem = True

        ' Waist level: every waist-side leg end in this routine is placed at Y = 0, and the hip
        ' line is placed at -HipDepth.
        Dim y As Double = 0

        'Layout for Sheath Skirt Front Waist Darts draft
        '***********************************************
        '------------------------------------------------------------
        'Pattern Start Points
        'Finish the waist and hip lines at 90 degrees
        '------------------------------------------------------------
        'Find the Finished lengths of the skirt front
        Call GetSkirtFinLength(FrontFinLength, BackFinLength)

        'Adjust dart leg points for the bust point location, 
        'then rotate the dart lines to point at the apex of the bust
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' GetWaist and GetHip fill both front and back values; only the front ones are used here.
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call BustCupAdjustment(BustAdj)
        ' The side waist sits 3/4 inside the side hip. The same 3/4 is subtracted in every dart
        ' width formula, so the dart intake is hip minus waist after that allowance.
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = FrontFinLength
        FSideHip.X = -FHip
        FSideHip.Y = -udtSetting.HipDepth

        ' Width per dart: the hip-to-waist difference less 3/4, split over NumFTorsoDarts. The
        ' call also writes FWDart itself.
        FWDart = GetFrontDartWidth(FWaist, FHip)

        ' Any width under 1/8 draws nothing. This covers zero darts (width 0) and a waist larger
        ' than the hip allows (negative width), and it also skips the layer and color calls at the
        ' end.
        If FWDart < (1 / 8) Then Exit Sub
        '------------------------------------------------------------
        'Side Hem Shape Points
        '------------------------------------------------------------
        FSideHem.X = -FHip
        ' The side hem shares the centre hem height, so the hemline used for the dart intersection
        ' is horizontal from X = 0 to -FHip.
        SideFrontFinLength = FrontFinLength
        FSideHem.Y = SideFrontFinLength

        'Center Front Finished Hemline point
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        '------------------------------------------------------------
        'Basic Five Front Darts
        '------------------------------------------------------------
        WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
        ' The legs sit half the dart width either side of the upper dart point's X. Example:
        ' FUDartPoint.X = -4 and FWDart = 1 give legs at -4.5 and -3.5.
        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)

        ' LocateMid fills WaistDartCenter from the two legs. Its Y is replaced below by the hem
        ' height, so only the X is kept.
        Call LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        ' Preset hem ends sit 1/4 either side of the dart center at hem height. When the dart
        ' crosses the hem, FindInt overwrites them below; otherwise they keep these values.
        gdpRightDartInt1.X = WaistDartCenter.X + (1 / 4)
        gdpLeftDartInt1.X = WaistDartCenter.X - (1 / 4)

        ' The waist legs sit on Y = 0, while the dart center and preset hem ends are moved to hem
        ' height.
        WaistLeftDart.Y = y
        WaistRightDart.Y = y
        gdpRightDartInt1.Y = CfHem.Y
        gdpLeftDartInt1.Y = CfHem.Y
        WaistDartCenter.Y = CfHem.Y

        ' The dart counts as crossing the hem when the hem Y is greater than the lower dart end at
        ' -LFDartLength. Example: hem at -4 with LFDartLength 6 gives -4 > -6, True; hem at -20
        ' gives False.
        If CfHem.Y > -(udtSetting.LFDartLength) Then
            gbFDartHemInt = True
        Else
            gbFDartHemInt = False
        End If
        '------------------------------------------------------------
        'Draw Basic 5-Dart legs
        '------------------------------------------------------------
        Select Case udtStyle.FDarts
            ' Styles 8, 9, 12 and 13 skip the basic dart entirely. The extra darts below are still
            ' governed only by NumFTorsoDarts.
            Case 8, 9, 12, 13
            Case Else
                ' Upper half of the dart: both legs run from the upper point to the waist, plus a
                ' center line from the upper point to the waist at the same X.
                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                Call DrawDartLeg(FUDartPoint, dpP1)
                If DoHem Then
                    If gbFDartHemInt = True Then
                        ' Each lower leg is cut at the hemline. FindInt is given the leg from
                        ' waist to lower dart point and the hem from centre to side, and it writes
                        ' into the global hem-end point.
                        Call FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, gdpRightDartInt1)
                        Call FindInt(WaistLeftDart, FLDartPoint, CfHem, FSideHem, gdpLeftDartInt1)
                        ' Both hem ends are forced to the right one's height so the two lower legs
                        ' stop level.
                        gdpLeftDartInt1.Y = gdpRightDartInt1.Y
                        Call DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                        Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)
                        ' The lower center line runs from the waist at the dart's X down to the
                        ' hem-end height.
                        dpP0.X = FUDartPoint.X
                        dpP0.Y = WaistRightDart.Y
                        dpP1.X = FUDartPoint.X
                        dpP1.Y = gdpRightDartInt1.Y
                        Call DrawDartLeg(dpP0, dpP1)
                    Else
                        ' The dart ends above the hem, so the lower legs meet at the lower dart
                        ' point and the center line runs to it.
                        Call DrawDartLeg(FLDartPoint, WaistRightDart)
                        Call DrawDartLeg(FLDartPoint, WaistLeftDart)
                        dpP0.X = FUDartPoint.X
                        dpP0.Y = WaistRightDart.Y
                        Call DrawDartCenter(dpP0, FLDartPoint)
                    End If
                End If
        End Select

        'Dart Locations for more than 5 darts
        Select Case udtStyle.NumFTorsoDarts
            ' Nips is the sideways step to the extra dart, and Nips2 is how much each end of that
            ' dart is shortened; both fall as the dart count rises. Any other count leaves both at
            ' 0, so the adjustments below change nothing.
            Case 2
                Nips = 2.25
                Nips2 = 1
            Case 3
                Nips = 1.75
                Nips2 = 0.75
            Case 4
                Nips = 1.25
                Nips2 = 0.5
        End Select

        'Adjust UP and Lp Dart Points for Nips
        FUDartPoint.Y = FUDartPoint.Y - Nips2
        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + Nips2
        End If

        '--------------------------------------------------------------
        'Improve dart alignment on the chest darts
        'At the 5 dart levels if 2-4 darts on the chest
        '--------------------------------------------------------------
        Select Case udtStyle.NumFTorsoDarts
            ' Only one extra dart is drawn for any count from 2 to 4: the whole basic dart is
            ' moved Nips toward negative X. Example: legs at -4.5 and -3.5 with 2 darts (Nips
            ' 2.25) move to -6.75 and -5.75.
            Case 2, 3, 4
                WaistLeftDart.X = WaistLeftDart.X - Nips
                WaistRightDart.X = WaistRightDart.X - Nips
                FUDartPoint.X = FUDartPoint.X - Nips
                ' The lower point is realigned to the shifted upper point's X, so the extra dart's
                ' center line stays on one X.
                FLDartPoint.X = FUDartPoint.X
                Call LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                ' Hem ends for the extra dart are not intersected with the hem. They are placed
                ' 1/4 either side of the new center at hem height.
                gdpRightDartInt2.X = WaistDartCenter.X + (1 / 4)
                gdpRightDartInt2.Y = CfHem.Y
                gdpLeftDartInt2.X = WaistDartCenter.X - (1 / 4)
                gdpLeftDartInt2.Y = CfHem.Y
                WaistDartCenter.Y = CfHem.Y

                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                Call DrawDartLeg(FUDartPoint, dpP1)
                If DoHem Then
                    ' When the dart crosses the hem, the lower legs end at these fixed hem points
                    ' and the center line runs from the waist to the new center at hem height.
                    If gbFDartHemInt = True Then
                        Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                        Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                        dpP1.X = FUDartPoint.X
                        dpP1.Y = WaistRightDart.Y
                        Call DrawDartCenter(dpP1, WaistDartCenter)
                    Else
                        Call DrawDartLeg(FLDartPoint, WaistRightDart)
                        Call DrawDartLeg(FLDartPoint, WaistLeftDart)
                        dpP1.X = FUDartPoint.X
                        dpP1.Y = WaistRightDart.Y
                        Call DrawDartCenter(dpP1, FLDartPoint)
                    End If
                End If
        End Select
        ' Layer and color are switched only after all front darts are drawn, and only when the
        ' width check did not exit early.
        gActiveCAD.SetLayer(-1, 0) 'Pattern Details
        gActiveCAD.SetColor(-1, colUFront)

    End Sub
    '******************************************************************************************************************************************
    '*
    '* NAME: SheathBackWaistDarts()
    '*
    '* INPUT:
    '*   N/A
    '*
    '* OUTPUT:
    '*   N/A
    '*
    '* PURPOSE:
    '*   Draw Sheath Skirt Back Waist Darts
    '*
    '******************************************************************************************************************************************
    Friend Sub SheathBackWaistDarts()

        Dim Nips As Double, Nips2 As Double
        Dim DoHem As Boolean

        ' Unlike the front routine, gbBDartHemInt is not reset before the width check, so an early
        ' exit leaves its earlier value in place.
        DoHem = True

        Dim y As Double = 0

        'Layout for Sheath Skirt Back Waist Darts
        '****************************************
        '------------------------------------------------------------
        'Pattern Start Points
        'Finish the waist and hip lines at 90 degrees
        '------------------------------------------------------------
        'Calculate the Finished lengths of the skirt back
        Call GetSkirtFinLength(BackFinLength, BackFinLength)

        'Adjust dart leg points for the bust point location, 
        'then rotate the dart lines to point at the apex of the bust
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)

        ' Only the back waist and hip values are used here.
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        ' Width per back dart: back hip less 3/4 less back waist, split over NumBTorsoDarts. The
        ' call also writes BWDart.
        BWDart = GetBackDartWidth(BWaist, BHip)

        If BWDart < (1 / 8) Then Exit Sub
        '------------------------------------------------------------
        'Side Hem Shape Points
        '------------------------------------------------------------
        BSideHem.X = -(gdBodyWidth - BHip)
        SideBackFinLength = BackFinLength
        BSideHem.Y = SideBackFinLength

        'Center Back Hem Points
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength

        '------------------------------------------------------------
        'Basic Five Back Darts
        '------------------------------------------------------------
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = y
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = y
        ' As on the front, only the X of this midpoint survives; its Y is set to hem height next.
        Call LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        gdpRightDartInt1.X = WaistDartCenter.X + (1 / 4)
        gdpRightDartInt1.Y = CbHem.Y
        gdpLeftDartInt1.X = WaistDartCenter.X - (1 / 4)
        gdpLeftDartInt1.Y = CbHem.Y
        WaistDartCenter.Y = CbHem.Y

        ' Same hem test as the front, measured against the lower back dart length.
        If CbHem.Y > -(udtSetting.LBDartLength) Then
            gbBDartHemInt = True
        Else
            gbBDartHemInt = False
        End If
        'Draw Basic 5-Dart legs
        '------------------------------------------------------------
        Select Case udtStyle.BDarts
            ' Back styles 5 to 8 skip the basic dart; extra darts still follow NumBTorsoDarts.
            Case 5, 6, 7, 8
            Case Else
                Call DrawDartLeg(BUDartPoint, WaistRightDart)
                Call DrawDartLeg(BUDartPoint, WaistLeftDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)
                If DoHem Then
                    If gbBDartHemInt = True Then
                        ' The lower legs are cut at the back hemline, running from the centre-back
                        ' hem to the side hem, and both ends are levelled to the right one's Y.
                        Call FindInt(WaistRightDart, BLDartPoint, CbHem, BSideHem, gdpRightDartInt1)
                        Call FindInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, gdpLeftDartInt1)
                        gdpLeftDartInt1.Y = gdpRightDartInt1.Y
                        Call DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                        Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistRightDart.Y
                        dpP1.X = BUDartPoint.X
                        dpP1.Y = gdpRightDartInt1.Y
                        Call DrawDartLeg(dpP0, dpP1)
                    Else
                        ' The dart stops above the hem, so the lower legs and center line meet at
                        ' the lower dart point.
                        Call DrawDartLeg(BLDartPoint, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call DrawDartCenter(dpP0, BLDartPoint)
                        Call DrawDartLeg(BLDartPoint, WaistLeftDart)
                    End If
                End If
        End Select

        'Dart Locations for more than 5 darts
        Select Case udtStyle.NumBTorsoDarts
            ' The back steps (2, 1.5, 1) are each 1/4 smaller than the front ones, while the end
            ' shortening matches the front.
            Case 2
                Nips = 2
                Nips2 = 1
            Case 3
                Nips = 1.5
                Nips2 = 0.75
            Case 4
                Nips = 1
                Nips2 = 0.5
        End Select

        'Adjust UP and Lp Dart Points for Nips
        BUDartPoint.Y = BUDartPoint.Y - Nips2
        If gbBDartHemInt = False Then
            BLDartPoint.Y = BLDartPoint.Y + Nips2
        End If

        '--------------------------------------------------------------
        'Improve dart alignment on the chest darts
        'At the 5 dart levels if 2-4 darts on the chest
        '--------------------------------------------------------------
        Select Case udtStyle.NumBTorsoDarts
            Case 2, 3, 4
                ' The extra back dart goes to positive X of the basic one. Its left leg starts
                ' Nips past the old right leg, and the right leg is set afterwards because it
                ' reads the new left. Example: legs -15.5 and -14.5, BWDart 1, Nips 1.5 give -13
                ' and -12, with points at -12.5.
                WaistLeftDart.X = WaistRightDart.X + Nips
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + (BWDart / 2)
                BLDartPoint.X = WaistLeftDart.X + (BWDart / 2)
                Call LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                gdpRightDartInt2.X = WaistDartCenter.X + (1 / 4)
                gdpRightDartInt2.Y = CbHem.Y
                gdpLeftDartInt2.X = WaistDartCenter.X - (1 / 4)
                gdpLeftDartInt2.Y = CbHem.Y
                WaistDartCenter.Y = CbHem.Y
                Call DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call DrawDartLeg(BUDartPoint, WaistRightDart)
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)
                If DoHem Then
                    If gbBDartHemInt = True Then
                        Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                        Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                        ' The hem-level center is recomputed from the two hem ends before the
                        ' center line is drawn to it.
                        Call LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call DrawDartCenter(dpP0, WaistDartCenter)
                    Else
                        Call DrawDartLeg(BLDartPoint, WaistLeftDart)
                        Call DrawDartLeg(BLDartPoint, WaistRightDart)
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select
        ' As on the front, the layer and color change comes after all back darts and is skipped by
        ' the early exit.
        gActiveCAD.SetLayer(-1, 1) 'Pattern Details
        gActiveCAD.SetColor(-1, colUBack)

    End Sub

    '******************************************************************************************************************************************
    '*
    '* NAME: DressFrontWaistDarts()
    '*
    '* INPUT:
    '*   N/A
    '*
    '* OUTPUT:
    '*   N/A
    '*
    '* PURPOSE:
    '*   Draw Dress Skirt Front Waist Darts
    '*
    '******************************************************************************************************************************************
    Friend Sub DressFrontWaistDarts()

        'Layout for Dress Skirt Front Waist Darts draft
        '***********************************************
        '------------------------------------------------------------
        'Pattern Start Points
        'Finish the waist and hip lines at 90 degrees
        '------------------------------------------------------------
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' The waist and hip values feed the widths. In the dress routines the waist line is at
        ' udtSetting.FinLength rather than Y = 0.
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call BustCupAdjustment(BustAdj)
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = udtSetting.FinLength
        FSideHip.X = -FHip
        FSideHip.Y = udtSetting.FinLength - udtSetting.HipDepth

        Dim FChestDartWidth As Double
        ' The chest dart width is used only to place the waist dart. Because GetFrontDartWidth
        ' also writes FWDart, the waist width must be fetched after it, as the next step does.
        FChestDartWidth = GetFrontDartWidth(FWaist, FHip)

        ' The waist dart width is divided by NumFWaistDarts rather than NumFTorsoDarts.
        FWDart = GetFrontWaistDartWidth(FWaist, FHip)

        ' Zero waist darts, or an intake under 1/8, draws nothing.
        If FWDart < (1 / 8) Then Exit Sub

        '------------------------------------------------------------
        'Basic 1 front dart at 5 dart level
        '------------------------------------------------------------
        WaistRightDart.X = FUDartPoint.X + (FChestDartWidth / 2)
        ' The waist dart shares the chest dart's right edge and extends FWDart to the left.
        ' Example: FUDartPoint.X = -4, chest width 1.5 and FWDart 1 give right -3.25 and left
        ' -4.25.
        WaistLeftDart.X = WaistRightDart.X - FWDart
        ' LocateMid supplies the dart's X before the Y values are assigned.
        Call LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        WaistLeftDart.Y = udtSetting.FinLength
        WaistRightDart.Y = udtSetting.FinLength
        ' The apex sits LFDartLength below the waist level at FinLength.
        WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength
        Call DrawDartLeg(WaistDartCenter, WaistRightDart)
        Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        Call DrawDartCenter(dpP0, WaistDartCenter)

        'Dart Locations for more than 5 darts
        Dim Nips As Double

        ' Step between successive dart positions. For a count of 1 it stays 0, and the extra-dart
        ' blocks below are skipped anyway.
        Select Case udtStyle.NumFWaistDarts
            Case 2
                Nips = 2.25
            Case 3
                Nips = 1.75
            Case 4
                Nips = 1.25
        End Select

        '------------------------------------------------------------
        'Draw basic 2 dart legs at 6 dart level
        'Draw basic 3 dart legs at 7-8 dart level
        '------------------------------------------------------------
        Select Case udtStyle.NumFWaistDarts
            ' The three Select blocks are cumulative: a count of 2 draws one extra dart, 3 draws
            ' two and 4 draws three, so the total drawn equals NumFWaistDarts. Each extra dart
            ' moves both legs Nips toward negative X.
            Case 2, 3, 4
                WaistLeftDart.X = WaistLeftDart.X - Nips
                WaistRightDart.X = WaistRightDart.X - Nips
                Call LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                ' Each further apex is 1/4 closer to the waist line than the one before: +1/4,
                ' +1/2 and +3/4 over the basic apex.
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + (1 / 4)
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP1, WaistDartCenter)
        End Select

        '------------------------------------------------------------
        'Draw 2nd Set of basic 3 dart legs at 7-8 dart level
        '------------------------------------------------------------
        Select Case udtStyle.NumFWaistDarts
            Case 3, 4
                WaistLeftDart.X = WaistLeftDart.X - Nips
                WaistRightDart.X = WaistRightDart.X - Nips
                Call LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + (1 / 2)
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP1, WaistDartCenter)
        End Select
        '------------------------------------------------------------
        'Draw 3rd Set of basic 3 dart legs at 8 dart level
        '------------------------------------------------------------
        Select Case udtStyle.NumFWaistDarts
            Case 4
                WaistLeftDart.X = WaistLeftDart.X - Nips
                WaistRightDart.X = WaistRightDart.X - Nips
                Call LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LFDartLength + (3 / 4)
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP1, WaistDartCenter)
        End Select

    End Sub

    '******************************************************************************************************************************************
    '*
    '* NAME: DressBackWaistDarts()
    '*
    '* INPUT:
    '*   N/A
    '*
    '* OUTPUT:
    '*   N/A
    '*
    '* PURPOSE:
    '*   Draw Dress Skirt Back Waist Darts
    '*
    '******************************************************************************************************************************************
    Friend Sub DressBackWaistDarts()

        'Layout for Dress Skirt Back Waist Darts draft
        '**********************************************
        '------------------------------------------------------------
        'Pattern Start Points
        'Finish the waist and hip lines at 90 degrees
        '------------------------------------------------------------
        'Pattern Start Points
        'Body measurement segments from NECK Point
        Dim ShBack As Double

        ShBack = udtMeas.Cf / 3 * 2

        Call GetSkirtFinLength(BackFinLength, BackFinLength)


        Call GetBackDartPoint(BUDartPoint, BLDartPoint)

        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)


        ' Width per back waist dart over NumBWaistDarts; the call also writes BWDart.
        BWDart = GetBackWaistDartWidth(BWaist, BHip)

        If BWDart < (1 / 8) Then Exit Sub
        '------------------------------------------------------------
        'Basic 1 Back Dart at the 5 dart level
        '------------------------------------------------------------
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        ' The waist legs sit at FinLength, half a width either side of the upper back dart point's
        ' X. The apex is LBDartLength below and shares that X.
        WaistLeftDart.Y = udtSetting.FinLength
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = udtSetting.FinLength
        WaistDartCenter.X = BUDartPoint.X
        WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength
        Call DrawDartLeg(WaistDartCenter, WaistRightDart)
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistLeftDart.Y
        Call DrawDartCenter(dpP0, WaistDartCenter)
        Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
        '------------------------------------------------------------
        'Dart Locations for more than 5 darts
        '------------------------------------------------------------
        Dim Nips As Double

        ' Back step sizes; for any count outside 2 to 4 the step stays at 0.
        Select Case udtStyle.NumBWaistDarts
            Case 2
                Nips = 2
            Case 3
                Nips = 1.5
            Case 4
                Nips = 1
        End Select


        '------------------------------------------------------------
        'Draw Basic 2 dart legs at the 6 dart level
        'Draw Basic 3 dart legs at the 7-8 dart level
        '------------------------------------------------------------
        Select Case udtStyle.NumBWaistDarts
            ' Cumulative like the front. Each extra back dart starts Nips past the previous right
            ' leg toward positive X and keeps width BWDart. Example: right at -14.5, Nips 1.5 and
            ' BWDart 1 give legs at -13 and -12.
            Case 2, 3, 4
                WaistLeftDart.X = WaistRightDart.X + Nips
                WaistRightDart.X = WaistLeftDart.X + BWDart

                Call LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)

                ' This apex is 1/4 shorter than the basic dart; the later blocks use 1/2 and 3/4.
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + (1 / 4)

                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select

        '------------------------------------------------------------
        'Draw 2nd Set of basic 3 dart legs at 7-8 dart level
        '------------------------------------------------------------
        Select Case udtStyle.NumBWaistDarts
            Case 3, 4
                WaistLeftDart.X = WaistRightDart.X + Nips
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter.X = WaistLeftDart.X + (BWDart / 2)
                Call LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + (1 / 2)
                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select

        '------------------------------------------------------------
        'Draw 3rd Set of basic 3 dart legs at 8 dart level
        '------------------------------------------------------------
        Select Case udtStyle.NumBWaistDarts
            Case 4

                WaistLeftDart.X = WaistRightDart.X + Nips
                WaistRightDart.X = WaistLeftDart.X + BWDart
                Call LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = udtSetting.FinLength - udtSetting.LBDartLength + (3 / 4)
                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select

    End Sub

    '******************************************************************************
    '*
    ' NAME: GetFrontDartWidth         
    '
    ' INPUT: 
    '   FWaist  -       front waist
    '   FHip -    front hip
    '
    ' OUTPUT: 
    '   FChestDartWidth - front chest dart width
    '   
    ' PURPOSE: 
    ' Get FChestDartWidth
    '
    '*******************************************************************
    Friend Function GetFrontDartWidth(FWaist As Double, FHip As Double) As Double

        ' Splits the front intake (hip less 3/4 less waist) evenly over NumFTorsoDarts and stores
        ' it in the module field FWDart. Example: FHip 10, FWaist 7 and 2 darts give (10 - 0.75 -
        ' 7) / 2 = 1.125. Counts outside 0 to 4 leave FWDart unchanged, so the previous width is
        ' returned.
        Select Case udtStyle.NumFTorsoDarts
            Case 0
                FWDart = 0
            Case 1
                FWDart = (FHip - (3 / 4) - FWaist)
            Case 2
                FWDart = ((FHip - (3 / 4) - FWaist) / 2)
            Case 3
                FWDart = ((FHip - (3 / 4) - FWaist) / 3)
            Case 4
                FWDart = ((FHip - (3 / 4) - FWaist) / 4)
        End Select

        GetFrontDartWidth = FWDart
    End Function
    '******************************************************************************
    '*
    ' NAME: GetFrontWaistDartWidth         
    '
    ' INPUT: 
    '   FWaist  -       front waist
    '   FHip -    front hip
    '
    ' OUTPUT: 
    '   FWDart - front  dart width
    '   
    ' PURPOSE: 
    ' Get FWDart
    '
    '*******************************************************************
    Friend Function GetFrontWaistDartWidth(FWaist As Double, FHip As Double) As Double

        ' Same formula as the chest width but divided by NumFWaistDarts. It writes the same FWDart
        ' field, so whichever width call ran last sets that field.
        Select Case udtStyle.NumFWaistDarts
            Case 0
                FWDart = 0
            Case 1
                FWDart = (FHip - (3 / 4) - FWaist)
            Case 2
                FWDart = ((FHip - (3 / 4) - FWaist) / 2)
            Case 3
                FWDart = ((FHip - (3 / 4) - FWaist) / 3)
            Case 4
                FWDart = ((FHip - (3 / 4) - FWaist) / 4)
        End Select

        GetFrontWaistDartWidth = FWDart
    End Function
    '******************************************************************************
    '*
    ' NAME: GetBackDartWidth        
    '
    ' INPUT: 
    '   BWaist  -       back waist
    '   BHip -    back hip
    '
    ' OUTPUT: 
    '   BWDart - back chest dart width
    '   
    ' PURPOSE: 
    ' Get BChestDartWidth
    '
    '*******************************************************************
    Friend Function GetBackDartWidth(BWaist As Double, BHip As Double) As Double

        ' Back intake over NumBTorsoDarts, stored in BWDart. Example: BHip 9, BWaist 6.5 and 3
        ' darts give 1.75 / 3, about 0.583. A negative intake is returned as is, and the callers'
        ' 1/8 check stops drawing.
        Select Case udtStyle.NumBTorsoDarts
            Case 0
                BWDart = 0
            Case 1
                BWDart = (BHip - (3 / 4) - BWaist)
            Case 2
                BWDart = ((BHip - (3 / 4) - BWaist) / 2)
            Case 3
                BWDart = ((BHip - (3 / 4) - BWaist) / 3)
            Case 4
                BWDart = ((BHip - (3 / 4) - BWaist) / 4)
        End Select

        GetBackDartWidth = BWDart
    End Function
    '******************************************************************************
    '*
    ' NAME: GetBackWaistDartWidth       
    '
    ' INPUT: 
    '   BWaist  -       back waist
    '   BHip -    back hip
    '
    ' OUTPUT: 
    '   BWDart - back dart width
    '   
    ' PURPOSE: 
    ' Get the Back Waist Dart Width
    '
    '*******************************************************************
    Friend Function GetBackWaistDartWidth(BWaist As Double, BHip As Double) As Double

        ' Back waist intake over NumBWaistDarts, written to BWDart in the same way as the torso
        ' version.
        Select Case udtStyle.NumBWaistDarts
            Case 0
                BWDart = 0
            Case 1
                BWDart = (BHip - (3 / 4) - BWaist)
            Case 2
                BWDart = ((BHip - (3 / 4) - BWaist) / 2)
            Case 3
                BWDart = ((BHip - (3 / 4) - BWaist) / 3)
            Case 4
                BWDart = ((BHip - (3 / 4) - BWaist) / 4)
        End Select

        GetBackWaistDartWidth = BWDart
    End Function

    '******************************************************************************************************************************************
    '*
    '* NAME: DrawMenFrontWaistDarts()
    '*
    '* INPUT:
    '*   N/A
    '*
    '* OUTPUT:
    '*   N/A
    '*
    '* PURPOSE:
    '*   Draw Mens Front Waist Darts
    '*
    '******************************************************************************************************************************************
    Friend Sub DrawMenFrontWaistDarts()

        'Variables
        Dim Nips As Double

        'Dart Locations
        Nips = 0
        'Draw Dart Legs
        '*************
        Select Case udtStyle.NumFTorsoDarts
            ' Nips is half of each dart's waist width, so the total taken out is DartWidth either
            ' way: one dart of DartWidth, or two of DartWidth/2. For any other count Nips stays 0,
            ' yet the first dart is still drawn with its legs on the center line.
            Case 1
                Nips = udtSetting.DartWidth / 2
            Case 2
                Nips = udtSetting.DartWidth / 4

        End Select

        'Draw 1st Front Mens Chest Dart
        dpP0.X = -udtSetting.FTorsoDartPosition
        ' Each dart is a diamond: apex at UFDartLength, waist at Y = 0 with legs Nips either side,
        ' and lower point at -LFDartLength. The center line spans apex to lower point.
        dpP0.Y = udtSetting.UFDartLength

        dpP1.X = -udtSetting.FTorsoDartPosition
        dpP1.Y = -udtSetting.LFDartLength
        Call DrawDartCenter(dpP0, dpP1)

        dpP0.X = -udtSetting.FTorsoDartPosition
        dpP0.Y = udtSetting.UFDartLength

        dpP1.X = -udtSetting.FTorsoDartPosition - Nips
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = -udtSetting.FTorsoDartPosition
        dpP0.Y = udtSetting.UFDartLength

        dpP1.X = -udtSetting.FTorsoDartPosition + Nips
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        ' The lower legs run from each waist point back to the lower point on the dart's X.
        dpP0.X = -udtSetting.FTorsoDartPosition - Nips
        dpP0.Y = 0

        dpP1.X = -udtSetting.FTorsoDartPosition
        dpP1.Y = -udtSetting.LFDartLength
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = -udtSetting.FTorsoDartPosition + Nips
        dpP0.Y = 0

        dpP1.X = -udtSetting.FTorsoDartPosition
        dpP1.Y = -udtSetting.LFDartLength
        Call DrawDartLeg(dpP0, dpP1)

        'Draw 2nd Front Mens Chest Dart
        If udtStyle.NumFTorsoDarts = 2 Then
            Dim del1 As Double
            ' The second dart sits half the first dart's distance further out, at 1.5 times
            ' FTorsoDartPosition from X = 0. Example: position 4 places it at X = -6.
            del1 = udtSetting.FTorsoDartPosition / 2

            dpP0.X = -(udtSetting.FTorsoDartPosition + del1)
            dpP0.Y = udtSetting.UFDartLength

            dpP1.X = -(udtSetting.FTorsoDartPosition + del1)
            dpP1.Y = -udtSetting.LFDartLength
            Call DrawDartCenter(dpP0, dpP1)

            dpP0.X = -(udtSetting.FTorsoDartPosition + del1)
            dpP0.Y = udtSetting.UFDartLength

            dpP1.X = -(udtSetting.FTorsoDartPosition + del1) - Nips
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)

            dpP0.X = -(udtSetting.FTorsoDartPosition + del1)
            dpP0.Y = udtSetting.UFDartLength

            dpP1.X = -(udtSetting.FTorsoDartPosition + del1) + Nips
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)

            dpP0.X = -(udtSetting.FTorsoDartPosition + del1) - Nips
            dpP0.Y = 0

            dpP1.X = -(udtSetting.FTorsoDartPosition + del1)
            dpP1.Y = -udtSetting.LFDartLength
            Call DrawDartLeg(dpP0, dpP1)

            dpP0.X = -(udtSetting.FTorsoDartPosition + del1) + Nips
            dpP0.Y = 0

            dpP1.X = -(udtSetting.FTorsoDartPosition + del1)
            dpP1.Y = -udtSetting.LFDartLength
            Call DrawDartLeg(dpP0, dpP1)
        End If

    End Sub

    '******************************************************************************************************************************************
    '*
    '* NAME: DrawMenBackWaistDarts()
    '*
    '* INPUT:
    '*   N/A
    '*
    '* OUTPUT:
    '*   N/A
    '*
    '* PURPOSE:
    '*   Draw Mens Back Waist Darts
    '*
    '******************************************************************************************************************************************
    Friend Sub DrawMenBackWaistDarts()

        'Variables
        Dim Nips As Double

        'Dart Locations
        Nips = 0
        'Draw Dart Legs
        '*************
        Select Case udtStyle.NumBTorsoDarts
            ' Same width rule as the front: one back dart of DartWidth, or two of DartWidth/2.
            Case 1
                Nips = udtSetting.DartWidth / 2
            Case 2
                Nips = udtSetting.DartWidth / 4

        End Select

        'Draw Back Mens Chest Dart
        dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        ' Back darts are measured from X = -gdBodyWidth. Example: gdBodyWidth 20 and position 4
        ' give a center X of -16; the diamond uses UBDartLength and LBDartLength.
        dpP0.Y = udtSetting.UBDartLength

        dpP1.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP1.Y = -udtSetting.LBDartLength
        Call DrawDartCenter(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP0.Y = udtSetting.UBDartLength

        dpP1.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition) - Nips
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP0.Y = udtSetting.UBDartLength

        dpP1.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition) + Nips
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition) - Nips
        dpP0.Y = 0

        dpP1.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP1.Y = -udtSetting.LBDartLength
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition) + Nips
        dpP0.Y = 0

        dpP1.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP1.Y = -udtSetting.LBDartLength
        Call DrawDartLeg(dpP0, dpP1)

        'Draw Back Mens Chest Dart 2
        If udtStyle.NumBTorsoDarts = 2 Then
            Dim del1 As Double
            ' The second back dart sits 1.5 times BTorsoDartPosition from that edge; with the
            ' example above, -(20 - 6) = -14.
            del1 = udtSetting.BTorsoDartPosition / 2

            dpP0.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + del1))
            dpP0.Y = udtSetting.UBDartLength

            dpP1.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + del1))
            dpP1.Y = -udtSetting.LBDartLength
            Call DrawDartCenter(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + del1))
            dpP0.Y = udtSetting.UBDartLength

            dpP1.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + del1)) - Nips
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + del1))
            dpP0.Y = udtSetting.UBDartLength

            dpP1.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + del1)) + Nips
            dpP1.Y = 0
            Call DrawDartLeg(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + del1)) - Nips
            dpP0.Y = 0

            dpP1.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + del1))
            dpP1.Y = -udtSetting.LBDartLength
            Call DrawDartLeg(dpP0, dpP1)

            dpP0.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + del1)) + Nips
            dpP0.Y = 0

            dpP1.X = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + del1))
            dpP1.Y = -udtSetting.LBDartLength
            Call DrawDartLeg(dpP0, dpP1)
        End If

    End Sub

    '******************************************************************************************************************************************
    '*
    '* NAME: DrawFrontSideDarts()
    '*
    '* INPUT:
    '*   FChest
    '*
    '* OUTPUT:
    '*   N/A
    '*
    '* PURPOSE:
    '*   Draw Front Side Darts
    '*
    '******************************************************************************************************************************************
    Friend Sub DrawFrontSideDarts(FChest As Double, ArmDepth As Point2d)


        'Variables
        Dim Nips As Double
        ' For any WaistFit other than 1 or 2, Nips stays 0 and all three points share one X,
        ' giving a straight line.
        Nips = 0

        'Dart Locations
        Select Case udtStyle.WaistFit
            ' WaistFit 1 takes in the full DartWidth, and 2 takes in half of it.
            Case 1
                Nips = udtSetting.DartWidth
            Case 2
                Nips = udtSetting.DartWidth / 2

        End Select
        'Draw Dart Legs
        '*************
        'Draw Chest dart, side waist dart
        dpP0.X = -FChest
        ' Draws one bent line, not a closed dart: from the chest X at the ArmDepth height, to a
        ' waist point Nips nearer X = 0, then back to the chest X at -LFDartLength. Example:
        ' FChest 9 and Nips 1 give X values -9, -8 and -9.
        dpP0.Y = ArmDepth.Y

        dpP1.X = -(FChest - Nips)
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP1.Y = -udtSetting.LFDartLength
        dpP0.X = -(FChest - Nips)
        dpP0.Y = 0

        dpP1.X = -FChest
        dpP1.Y = -udtSetting.LFDartLength
        Call DrawDartLeg(dpP0, dpP1)

    End Sub

    '******************************************************************************************************************************************
    '*
    '* NAME: DrawBackSideDarts()
    '*
    '* INPUT:
    '*   BChest
    '*
    '* OUTPUT:
    '*   N/A
    '*
    '* PURPOSE:
    '*   Draw Back Side Darts
    '*
    '******************************************************************************************************************************************
    Friend Sub DrawBackSideDarts(BChest As Double, BArmDepth As Point2d)
        'Variables
        Dim Nips As Double

        Nips = 0

        'Dart Locations
        Select Case udtStyle.WaistFit
            ' Same WaistFit rule as the front side dart.
            Case 1
                Nips = udtSetting.DartWidth
            Case 2
                Nips = udtSetting.DartWidth / 2

        End Select
        'Draw Dart Legs
        '*************
        dpP0.X = -(gdBodyWidth - BChest)
        ' Same bent line on the back, with X measured from -gdBodyWidth, so the waist point moves
        ' Nips toward -gdBodyWidth. Example: gdBodyWidth 20, BChest 9 and Nips 1 give X values
        ' -11, -12 and -11.
        dpP0.Y = BArmDepth.Y

        dpP1.X = -(gdBodyWidth - (BChest - Nips))
        dpP1.Y = 0
        Call DrawDartLeg(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - (BChest - Nips))
        dpP0.Y = 0

        dpP1.X = -(gdBodyWidth - BChest)
        dpP1.Y = -udtSetting.LBDartLength
        Call DrawDartLeg(dpP0, dpP1)
    End Sub
End Module
