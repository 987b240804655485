''' <summary>
''' Draws waist darts and waist pleats for sheath, peplum, dress and jumpsuit pattern pieces. It
''' computes dart end points in module-level Point2d fields and passes pairs of them to DrawDartLeg,
''' DrawDartCenter and DrawWaistDartLeg. Most Subs first refresh the shared fields from getters such
''' as GetFrontDartPoint, GetWaist, GetHip and the fin-length helpers, size the dart with one of the
''' four width functions at the end, then draw a center dart and up to three more darts stepped
''' sideways and shortened block by block. Dart Subs hand off to their pleat counterparts when the
''' style asks for waist pleats; pleats differ by drawing parallel legs instead of legs that meet at
''' a point. Hem crossing is tracked in gbFDartHemInt and gbBDartHemInt. Results also reach later
''' code through the globals gdpRightDartInt1/2, gdpLeftDartInt1/2, gdpEmpireFRDart and
''' gdFStWaistLen, the ByRef waist-end parameters and the layer left active on gActiveCAD.
''' </summary>
Friend Module modSheathWaistDarts

    ''' <summary>
    ''' Fin lengths filled by GetSkirtFinLength or GetDressWaistLength. FrontFinLength and
    ''' BackFinLength become the Y of the center-front and center-back hem points, and in the peplum
    ''' Subs the Y at which each dart center line ends.
    ''' </summary>
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    ''' <summary>
    ''' Hem end points at the side seam and on the center line. CfHem with FSideHem, and CbHem with
    ''' BSideHem, form the hem line that long darts are cut against by FindInt and by the
    ''' hem-intersection helpers.
    ''' </summary>
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private CbHem As Point2d
    Private CfHem As Point2d
    ''' <summary>
    ''' Side-seam points at the waist and at HipDepth below it, set by several Subs for the current
    ''' body side and passed on to CalcFrontDartHemInt.
    ''' </summary>
    Private FSideWaist As Point2d
    Private FSideHip As Point2d
    ''' <summary>
    ''' CbWaistPt.Y is handed to GetEmpireFinLength; the Jumpsuit Subs take parameters with these
    ''' same names, which hide these fields inside those Subs.
    ''' </summary>
    Private CfWaistPt As Point2d
    Private CbWaistPt As Point2d
    ''' <summary>
    ''' Scratch points reused by nearly every Sub to build the vertical dart center line, one end at
    ''' the apex X and waist Y, the other at the lower end. Their contents are only valid until the
    ''' next assignment.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private FChest As Double
    Private BChest As Double
    ''' <summary>
    ''' Half-body waist and hip widths filled by GetWaist and GetHip; the dart width functions take
    ''' the difference between hip less ease and waist.
    ''' </summary>
    Private FWaist As Double
    Private BWaist As Double
    Private FHip As Double
    Private BHip As Double
    Private BustAdj As Double
    ''' <summary>
    ''' Distance measured by LINELENGTH and fed straight into LinePt, so a point is moved about a
    ''' pivot while keeping its distance from it. In SheathFrontDartsForWaistDresses it also holds
    ''' the center-front waist segment length.
    ''' </summary>
    Private LegLength As Double

    ''' <summary>
    ''' Also written as a side effect by GetFrontDartWidth and GetFrontWaistDartWidth, so calling
    ''' either function replaces any width a Sub stored here earlier.
    ''' </summary>
    Private FWDart As Double                          'Front Waist Dart Width
    ''' <summary>
    ''' Also written as a side effect by GetBackDartWidth and GetBackWaistDartWidth, so calling
    ''' either function replaces any width a Sub stored here earlier.
    ''' </summary>
    Private BWDart As Double                          'Back Waist Dart Width
    ''' <summary>
    ''' Intersections of seam-allowance offset lines in the two ForWaist Subs: Int2 where the right
    ''' and left upper leg offsets meet near the apex, and Int3 and Int4 where each lower offset
    ''' meets its partner line.
    ''' </summary>
    Private Int2 As Point2d
    Private Int3 As Point2d
    Private Int4 As Point2d
    ''' <summary>
    ''' The current dart's two waist ends and a third point derived from them. The multi-dart blocks
    ''' move these in place, so after each block they describe the most recently drawn dart.
    ''' </summary>
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private WaistDartCenter As Point2d
    ''' <summary>
    ''' Crossing points returned by GetFrontDartPointHemInt and GetBackDartPointHemInt; when the hem
    ''' flag is set, the lower dart point is placed 0.5 above the Y found here.
    ''' </summary>
    Private FDartPt As Point2d
    Private BDartPt As Point2d
    ''' <summary>
    ''' GetFrontDartPoint and GetBackDartPoint fill these pairs. Several Subs call them again near
    ''' the end to undo the shifts made while drawing the side darts.
    ''' </summary>
    Private FLDartPoint As Point2d                    'Waist Define Front Dart Leg Lower Line To Hem Point
    Private FUDartPoint As Point2d                    'Waist Define Front Dart Leg Upper Line To Chest Point
    Private BLDartPoint As Point2d                    'Waist Define Back Dart Leg Lower Line To Hem Point
    Private BUDartPoint As Point2d                    'Waist Define Back Dart Leg Upper Line To Chest Point
    ''' <summary>
    ''' Seam-allowance scratch points in SheathFrontDartsForWaist and SheathRightFrontDartsForWaist.
    ''' The pairs P0-P1, P2-P3, P4-P5 and P6-P7 each describe one dart leg moved sideways by
    ''' SeamAll; P0-P1 are reused for the hem line in the long-dart case.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private P7 As Point2d

    ''' <summary>
    ''' Draws the front center waist dart and up to three further front darts. Per garment type it
    ''' decides whether the darts run long toward the hem and at which Y the waist ends sit. Before
    ''' returning it selects front layer 100.
    ''' </summary>
    Friend Sub SheathFrontWaistDarts()
        Dim FNDartLength As Double, FDartaAdj As Double    'Front Dart Length And Adjustment
        Dim BLength As Boolean

        ' Pleated fronts are drawn entirely by SheathFrontWaistPleats. The early exit also skips
        ' the layer-100 selection at the end of this Sub.
        If udtStyle.FWaistPleats Then
            SheathFrontWaistPleats()

            Exit Sub
        End If
        ' Cleared at entry, so the later tests only see True when this call sets it, either
        ' directly or through GetFrontDartPointHemInt.
        gbFDartHemInt = False
        ' BLength selects long darts that continue below the waist toward FLDartPoint or the hem;
        ' FDartaAdj becomes the Y of both waist ends. Garment types not listed keep BLength False
        ' and FDartaAdj 0.
        Select Case giGarmentType
            Case eGarmentType.Dress
                ' A Wrap dress gets only the upper dart part; every other dress style gets long
                ' darts.
                If udtStyleText.UStyle = "Wrap" Then
                    BLength = False
                    FDartaAdj = 0
                Else
                    BLength = True
                    FDartaAdj = 0
                End If
            Case eGarmentType.CoatDress, eGarmentType.Tunic
                BLength = True
                FDartaAdj = 0
            Case eGarmentType.Jumpsuit
                ' For a jumpsuit BLength becomes True only for ULength 4 or 0. Any other value
                ' keeps the default False, so the dart stops at the waist.
                If udtStyle.ULength = 4 Or udtStyle.ULength = 0 Then BLength = True
                ' Blouson and Bloused place the waist ends below Y 0 by Blousing or RaiseWaist;
                ' for example Blousing 1.5 puts both ends at Y -1.5. A length matching no case
                ' leaves FDartaAdj at 0.
                Select Case udtStyle.ULength
                    Case eULength.Blouson
                        FDartaAdj = -udtSetting.Blousing
                    Case eULength.Bloused
                        FDartaAdj = -udtSetting.RaiseWaist
                    Case 4
                        FDartaAdj = 0
                End Select
            Case eGarmentType.Overall
                ' Overall uses long darts only for ULength 0. Case Else gives every remaining
                ' length waist ends at Y 0.
                If udtStyle.ULength = 0 Then BLength = True
                Select Case udtStyle.ULength
                    Case eULength.Blouson
                        FDartaAdj = -udtSetting.Blousing
                    Case eULength.Bloused
                        FDartaAdj = -udtSetting.RaiseWaist
                    Case Else   'Above Or At Waist
                        FDartaAdj = 0
                End Select
        End Select

        ' Refreshes fin lengths, dart points, waist and hip before any geometry, so no value left
        ' in the shared fields by an earlier Sub is used for sizing.
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        ' Width of one dart from the front hip and waist difference split by NumFTorsoDarts.
        ' Anything under 0.125, including the 0 returned for no darts, is replaced by 0.25 so the
        ' two legs never coincide.
        FWDart = GetFrontDartWidth(FWaist, FHip)
        If FWDart < 0.125 Then FWDart = 0.25

        'Waist Front Side Hem Point
        FSideHem.X = -FHip
        ' Hem line ends: side seam at X -FHip and center front at X 0, each at its own fin length,
        ' so the line slopes when SideFrontFinLength and FrontFinLength differ.
        FSideHem.Y = SideFrontFinLength

        'Waist - Front C.L. Hem Point
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        ' Both body sides place the waist ends FWDart/2 either side of FUDartPoint.X. For example,
        ' FUDartPoint.X -3 and FWDart 1 give ends at -3.5 and -2.5. The sides differ only in which
        ' preset hem end lies 0.25 to the right of WaistDartCenter.X. A body side other than 0 or
        ' 1 leaves the X values from an earlier call.
        Select Case giFBodySide
            Case 0
                WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
                WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
                'Waist Front Center
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                gdpRightDartInt1.X = WaistDartCenter.X + 0.25
                gdpLeftDartInt1.X = WaistDartCenter.X - 0.25
            Case 1
                WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
                WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
                'Waist Front Center
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                gdpRightDartInt1.X = WaistDartCenter.X - 0.25
                gdpLeftDartInt1.X = WaistDartCenter.X + 0.25
        End Select
        ' Waist ends take the FDartaAdj level chosen above. WaistDartCenter and the preset hem
        ' ends are then moved to the hem Y, replacing the Y that LocateMid gave.
        WaistLeftDart.Y = FDartaAdj
        WaistRightDart.Y = FDartaAdj
        gdpRightDartInt1.Y = CfHem.Y
        gdpLeftDartInt1.Y = CfHem.Y
        WaistDartCenter.Y = CfHem.Y

        ' For a jumpsuit with ULength 4, the hem crossing is decided from the waist style. Every
        ' other case decides it from BLength and the fin length alone.
        If giGarmentType = eGarmentType.Jumpsuit And udtStyle.ULength = 4 Then
            Select Case udtStyle.FWaistStyle
                Case ePanelStyle.Straight
                    ' Y decreases downward here, so a hem Y above -LFDartLength means the lower
                    ' dart point would fall past the hem. For example, CfHem.Y -6 and LFDartLength
                    ' 7 give -6 > -7, so the lower point moves to -5.5, half a unit inside the
                    ' hem.
                    If CfHem.Y > -udtSetting.LFDartLength Then
                        FLDartPoint.Y = CfHem.Y + 0.5
                        gbFDartHemInt = True
                    End If
                Case ePanelStyle.SingleCurve, ePanelStyle.SShape
                    'Front Section Front Waist Dart Hem Point
                    Call GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
                    ' For curved waist styles the helper looks for the right leg's crossing with
                    ' the sloped hem. Since the flag was cleared at entry, only that call can make
                    ' this test True; the lower point is then lifted 0.5 above the crossing.
                    If gbFDartHemInt = True Then FLDartPoint.Y = FDartPt.Y + 0.5
            End Select
        Else
            If BLength = True Then       'Long Front Darts
                ' Overall never cuts long darts at the hem, whatever the fin length.
                If giGarmentType = eGarmentType.Overall Then
                    gbFDartHemInt = False
                Else
                    ' True when the hem lies above the point LFDartLength below the waist, so the
                    ' dart legs are cut at the hem instead of meeting at FLDartPoint.
                    If CfHem.Y > -udtSetting.LFDartLength Then
                        gbFDartHemInt = True
                    Else
                        gbFDartHemInt = False
                    End If
                End If
            End If
        End If
        'Waist Front Darts
        Select Case udtStyle.FDarts
            ' Plain and Raw skip the center dart; all other FDarts values draw it.
            Case eDarts.Plain, eDarts.Raw
                'Do Nothing
            Case Else
                'Front Waist Dart Legs
                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
                ' dpP1 marks waist level directly under the apex, so the center line drawn next
                ' from FUDartPoint is vertical.
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
                ' Long darts continue below the waist in one of three shapes: to the lifted lower
                ' point for the ULength 4 jumpsuit, to hem intersections when the hem cuts the
                ' dart, or to FLDartPoint otherwise.
                If BLength = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = eGarmentType.Jumpsuit And udtStyle.ULength = 4 Then
                            ' Both legs meet at FLDartPoint, which was lifted 0.5 above the hem
                            ' when the flag was set above; the center line then drops from waist
                            ' level to that same Y.
                            Call DrawDartLeg(WaistRightDart, FLDartPoint)
                            Call DrawDartLeg(WaistLeftDart, FLDartPoint)
                            'Front Waist Dart CenterLine
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FLDartPoint.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Front Dart Intersection
                            Call FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, gdpRightDartInt1)
                            Call FindInt(WaistLeftDart, FLDartPoint, CfHem, FSideHem, gdpLeftDartInt1)
                            ' FindInt intersects each leg with the hem line CfHem-FSideHem.
                            ' Copying the right Y to the left makes both legs end level, so the
                            ' center line can stop at a single Y.
                            gdpLeftDartInt1.Y = gdpRightDartInt1.Y
                            'Front Dart Legs
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)
                            'Front Dart CenterLine
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            ' Center line from waist level at the apex X down to the right leg's
                            ' hem crossing, matching the two cut legs.
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = gdpRightDartInt1.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        End If
                    Else
                        ' OR ############ Front Dart Legs ########
                        Call DrawDartLeg(FLDartPoint, WaistRightDart)
                        Call DrawDartLeg(FLDartPoint, WaistLeftDart)
                        'Front Dart CenterLine
                        dpP0.X = FUDartPoint.X
                        ' Without a hem crossing the legs meet at FLDartPoint, and DrawDartCenter
                        ' runs from waist level under the apex to that point.
                        dpP0.Y = WaistRightDart.Y
                        Call DrawDartCenter(dpP0, FLDartPoint)
                    End If
                End If
        End Select

        ' For jumpsuits and overalls whose ULength is not 4, Plain or Raw front darts switch
        ' gActiveCAD to layer 102 with colUSFront before the side darts are drawn; None leaves the
        ' layer as it is.
        Select Case giGarmentType
            Case eGarmentType.Jumpsuit, eGarmentType.Overall
                If udtStyle.ULength <> 4 Then
                    Select Case udtStyle.FDarts
                        Case eDarts.None
                        Case eDarts.Plain, eDarts.Raw
                            gActiveCAD.SetLayer(-1, 102)
                            gActiveCAD.SetColor(-1, colUSFront)
                    End Select
                End If
        End Select

        'Waist Front Side Darts
        Select Case udtStyle.NumFTorsoDarts
            ' Per-count settings: FDartaAdj becomes the X step between neighbouring darts and
            ' FNDartLength how much shorter each further dart is. Two darts use 2.25 and 1, three
            ' use 1.75 and 0.75, four use 1.25 and 0.5. Other counts leave FNDartLength at 0 and
            ' FDartaAdj at its waist-level value, and no block below draws.
            Case 2
                'Two Dart Leg Lines
                FDartaAdj = 2.25
                FNDartLength = 1
            Case 3
                'Three Dart Leg Lines
                FDartaAdj = 1.75
                FNDartLength = 0.75
            Case 4
                'Four Dart Leg Lines
                FDartaAdj = 1.25
                FNDartLength = 0.5
        End Select
        ' The apex is lowered and, unless the legs are cut at the hem, the lower point raised, so
        ' each further dart is shorter at both ends. With FNDartLength 1, an apex at 5 and lower
        ' point at -7 become 4 and -6 here and 3 and -5 at the next step.
        FUDartPoint.Y = FUDartPoint.Y - FNDartLength
        If gbFDartHemInt = False Then FLDartPoint.Y = FLDartPoint.Y + FNDartLength
        ' Second dart, for counts two to four. On side 0 the ends and apex step FDartaAdj toward
        ' -X and the lower point is aligned under the apex; on side 1 they step toward +X. With
        ' step 2.25, ends -3.5 and -2.5 become -5.75 and -4.75.
        Select Case udtStyle.NumFTorsoDarts
            Case eNumFTorsoDarts.Two, eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                Select Case giFBodySide
                    Case 0
                        WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                        WaistRightDart.X = WaistRightDart.X - FDartaAdj
                        FUDartPoint.X = FUDartPoint.X - FDartaAdj
                        FLDartPoint.X = FUDartPoint.X
                        'Waist Front Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        ' Hem ends preset 0.25 either side of the new WaistDartCenter at hem
                        ' level; these are only read when the legs are cut at the hem.
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y

                    Case 1
                        WaistLeftDart.X = WaistLeftDart.X + FDartaAdj
                        WaistRightDart.X = WaistRightDart.X + FDartaAdj
                        ' Side 1 derives both apex and lower X from FLDartPoint.X, so the two stay
                        ' vertically aligned after the step.
                        FUDartPoint.X = FLDartPoint.X + FDartaAdj
                        FLDartPoint.X = FLDartPoint.X + FDartaAdj
                        'Waist Front Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y
                End Select
                'Two Dart Legs
                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
                ' Same three long-dart shapes as for the center dart, using the shifted points. In
                ' the hem-cut case the legs go to the preset Int2 ends rather than to FindInt
                ' results.
                If BLength = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = eGarmentType.Jumpsuit And udtStyle.ULength = 4 Then
                            Call DrawDartLeg(WaistRightDart, FLDartPoint)
                            Call DrawDartLeg(WaistLeftDart, FLDartPoint)
                            'Front Waist Dart CenterLine
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FLDartPoint.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Waist Front Side Dart Legs
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            'Waist Front Side Dart CenterLine
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = WaistRightDart.Y
                            ' Center line from waist level under the apex to WaistDartCenter,
                            ' which sits at hem Y between the two cut ends.
                            Call DrawDartCenter(dpP1, WaistDartCenter)
                        End If
                    Else
                        'Front Dart Legs
                        Call DrawDartLeg(FLDartPoint, WaistRightDart)
                        Call DrawDartLeg(FLDartPoint, WaistLeftDart)
                        'Front Dart CenterLine
                        dpP1.X = FUDartPoint.X
                        dpP1.Y = WaistRightDart.Y
                        Call DrawDartCenter(dpP1, FLDartPoint)
                    End If
                End If
        End Select

        ' Runs for every count, so each call lowers the apex and raises the lower point again.
        ' With fewer than three darts the moved points are not drawn by this Sub.
        FUDartPoint.Y = FUDartPoint.Y - FNDartLength
        If gbFDartHemInt = False Then FLDartPoint.Y = FLDartPoint.Y + FNDartLength
        ' Third dart for three or four darts, one more step beyond the second. On side 0 the
        ' previous block set FLDartPoint.X equal to FUDartPoint.X, so stepping from FLDartPoint.X
        ' matches stepping from the apex. With step 1.75 and center ends -3.5 and -2.5, this dart
        ' spans -7 to -6.
        Select Case udtStyle.NumFTorsoDarts
            Case eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                Select Case giFBodySide
                    Case 0
                        WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                        WaistRightDart.X = WaistRightDart.X - FDartaAdj
                        FUDartPoint.X = FLDartPoint.X - FDartaAdj
                        FLDartPoint.X = FUDartPoint.X
                        'Waist Front Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y

                    Case 1
                        WaistLeftDart.X = WaistLeftDart.X + FDartaAdj
                        WaistRightDart.X = WaistRightDart.X + FDartaAdj
                        FUDartPoint.X = FLDartPoint.X + FDartaAdj
                        FLDartPoint.X = FLDartPoint.X + FDartaAdj
                        'Waist Front Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        ' On side 1 the right preset hem end lies 0.25 left of WaistDartCenter.X
                        ' and the left one 0.25 right of it, mirroring side 0.
                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y
                End Select
                'Two Dart Legs
                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
                ' Leg and center-line drawing repeats the second dart's logic with the third
                ' dart's points; BLength and gbFDartHemInt were fixed before the first block.
                If BLength = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = eGarmentType.Jumpsuit And udtStyle.ULength = 4 Then
                            Call DrawDartLeg(WaistRightDart, FLDartPoint)
                            Call DrawDartLeg(WaistLeftDart, FLDartPoint)
                            'Front Waist Dart CenterLine
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FLDartPoint.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Waist Front Side Dart Legs
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            'Waist Front Side Dart CenterLine
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = WaistRightDart.Y
                            Call DrawDartCenter(dpP1, WaistDartCenter)
                        End If
                    Else
                        'Front Dart Legs
                        Call DrawDartLeg(FLDartPoint, WaistRightDart)
                        Call DrawDartLeg(FLDartPoint, WaistLeftDart)
                        'Front Dart CenterLine
                        dpP1.X = FUDartPoint.X
                        dpP1.Y = WaistRightDart.Y
                        Call DrawDartCenter(dpP1, FLDartPoint)
                    End If
                End If
        End Select

        ' Fourth shortening step. Four darts use FNDartLength 0.5, so after three steps the apex
        ' sits 1.5 below the center dart's apex: 5 becomes 3.5.
        FUDartPoint.Y = FUDartPoint.Y - FNDartLength
        If gbFDartHemInt = False Then FLDartPoint.Y = FLDartPoint.Y + FNDartLength
        ' Drawn only for four darts. With step 1.25 and center ends -3.5 and -2.5, the fourth
        ' dart's ends are -7.25 and -6.25.
        Select Case udtStyle.NumFTorsoDarts
            Case eNumFTorsoDarts.Four
                Select Case giFBodySide
                    Case 0
                        WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                        WaistRightDart.X = WaistRightDart.X - FDartaAdj
                        FUDartPoint.X = FLDartPoint.X - FDartaAdj
                        FLDartPoint.X = FUDartPoint.X
                        'Waist Front Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y

                    Case 1
                        WaistLeftDart.X = WaistLeftDart.X + FDartaAdj
                        WaistRightDart.X = WaistRightDart.X + FDartaAdj
                        FUDartPoint.X = FLDartPoint.X + FDartaAdj
                        FLDartPoint.X = FLDartPoint.X + FDartaAdj
                        'Waist Front Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CfHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CfHem.Y
                        WaistDartCenter.Y = CfHem.Y
                End Select
                'Two Dart Legs
                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
                ' Same long-dart handling as the earlier blocks, with the fourth dart's points.
                If BLength = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = eGarmentType.Jumpsuit And udtStyle.ULength = 4 Then
                            Call DrawDartLeg(WaistRightDart, FLDartPoint)
                            Call DrawDartLeg(WaistLeftDart, FLDartPoint)
                            'Front Waist Dart CenterLine
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FLDartPoint.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Waist Front Side Dart Legs
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            'Waist Front Side Dart CenterLine
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = WaistRightDart.Y
                            Call DrawDartCenter(dpP1, WaistDartCenter)
                        End If
                    Else
                        'Front Dart Legs
                        Call DrawDartLeg(FLDartPoint, WaistRightDart)
                        Call DrawDartLeg(FLDartPoint, WaistLeftDart)
                        'Front Dart CenterLine
                        dpP1.X = FUDartPoint.X
                        dpP1.Y = WaistRightDart.Y
                        Call DrawDartCenter(dpP1, FLDartPoint)
                    End If
                End If
        End Select

        ' Reached on every non-pleated path, so the caller continues on layer 100 with colUFront
        ' after the front darts, even where layer 102 was chosen above.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

    End Sub

    ''' <summary>
    ''' Back counterpart of SheathFrontWaistDarts. It sizes the back dart from back waist and hip
    ''' and places it around BUDartPoint. Further darts are placed by a fixed gap from the previous
    ''' dart's right end, and the Sub finishes on layer 104.
    ''' </summary>
    Friend Sub SheathBackWaistDarts()
        Dim FNDartLength As Double, FDartaAdj As Double    'Back Dart Length And Adjustment
        Dim FBackDart As Double, BLength As Boolean

        ' Back pleats hand off completely, which also skips the final layer-104 selection.
        If udtStyle.BWaistPleats Then
            SheathBackWaistPleats()
            Exit Sub
        End If
        ' Cleared at entry, so only this call, directly or through GetBackDartPointHemInt, can set
        ' it.
        gbBDartHemInt = False

        ' Every Dress style and Corset get long back darts here. Jumpsuit and Overall follow the
        ' same length rules as the front.
        Select Case giGarmentType
            Case eGarmentType.Dress, eGarmentType.CoatDress, eGarmentType.Tunic, eGarmentType.Corset
                BLength = True
                FDartaAdj = 0
            Case eGarmentType.Jumpsuit
                If udtStyle.ULength = 4 Or udtStyle.ULength = 0 Then BLength = True
                Select Case udtStyle.ULength
                    Case eULength.Blouson
                        FDartaAdj = -udtSetting.Blousing
                    Case eULength.Bloused
                        FDartaAdj = -udtSetting.RaiseWaist
                    Case 4
                        FDartaAdj = 0
                End Select
            Case eGarmentType.Overall
                If udtStyle.ULength = 0 Then BLength = True
                Select Case udtStyle.ULength
                    Case eULength.Blouson
                        FDartaAdj = -udtSetting.Blousing
                    Case eULength.Bloused
                        FDartaAdj = -udtSetting.RaiseWaist
                    Case Else   'Above Or At Waist
                        FDartaAdj = 0
                End Select
        End Select

        ' Starts from udtMeas.Cb, but the count table below overwrites it whenever side darts are
        ' drawn.
        FBackDart = udtMeas.Cb * 0.44
        ' Refreshes fin lengths and back dart points before sizing; CbHem.Y below comes from
        ' BackFinLength.
        Call GetSkirtFinLength(BackFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        Call GetEmpireFinLength(0, CbWaistPt.Y)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        ' A Shaped center back adds 1 to the back waist, narrowing the dart computed from hip
        ' minus waist. With BHip 10, BWaist 7 and two darts: (10 - 0.75 - 7) / 2 = 1.125, but
        ' Shaped gives (10 - 0.75 - 8) / 2 = 0.625.
        If udtStyleText.CbBackStyle = "Shaped" Then BWaist = BWaist + 1

        ' Dress Shirt fixes the dart at 0.5 regardless of measurements; other styles split the hip
        ' and waist difference over NumBTorsoDarts.
        Select Case udtStyleText.UStyle
            Case "Dress Shirt"
                BWDart = 0.5
            Case Else
                BWDart = GetBackDartWidth(BWaist, BHip)
        End Select
        ' Widths under 0.125, including 0 for no darts, become 0.25.
        If BWDart < 0.125 Then BWDart = 0.25

        'Waist - Back Side Hem Point
        BSideHem.X = -(gdBodyWidth - BHip)
        ' Back pieces lie toward -X: center back at X -gdBodyWidth and the side seam BHip in from
        ' it. For example, gdBodyWidth 20 and BHip 9 put the side seam at -11.
        BSideHem.Y = SideBackFinLength
        'Waist - Back C.L. Hem Point
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        ' Side 0 puts WaistLeftDart at the smaller X, and side 1 swaps the two, so on side 1 the
        ' left end is the one toward +X. The preset hem ends mirror in the same way.
        Select Case giBBodySide
            Case 0
                WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
                WaistLeftDart.Y = FDartaAdj
                WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
                WaistRightDart.Y = FDartaAdj
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                gdpRightDartInt1.X = WaistDartCenter.X + 0.25
                gdpRightDartInt1.Y = CbHem.Y
                gdpLeftDartInt1.X = WaistDartCenter.X - 0.25
                gdpLeftDartInt1.Y = CbHem.Y
                WaistDartCenter.Y = CbHem.Y
            Case 1
                WaistLeftDart.X = BUDartPoint.X + (BWDart / 2)
                WaistLeftDart.Y = FDartaAdj
                WaistRightDart.X = BUDartPoint.X - (BWDart / 2)
                WaistRightDart.Y = FDartaAdj
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                gdpRightDartInt1.X = WaistDartCenter.X - 0.25
                gdpRightDartInt1.Y = CbHem.Y
                gdpLeftDartInt1.X = WaistDartCenter.X + 0.25
                gdpLeftDartInt1.Y = CbHem.Y
                WaistDartCenter.Y = CbHem.Y
        End Select

        ' Back version of the front test; GetBackDartPointHemInt is given the left waist end.
        If giGarmentType = eGarmentType.Jumpsuit And udtStyle.ULength = 4 Then
            Select Case udtStyle.BWaistStyle
                Case ePanelStyle.Straight
                    If CbHem.Y > -udtSetting.LBDartLength Then
                        BLDartPoint.Y = CbHem.Y + 0.5
                        gbBDartHemInt = True
                    End If
                Case ePanelStyle.SingleCurve, ePanelStyle.SShape
                    'Back Section Front Waist Dart Hem Point
                    Call GetBackDartPointHemInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, BDartPt)
                    ' The lower point moves 0.5 above the crossing only when the helper set the
                    ' flag.
                    If gbBDartHemInt = True Then BLDartPoint.Y = BDartPt.Y + 0.5
            End Select
        Else
            ' Overall keeps back darts from being cut at the hem. Other long-dart types are cut
            ' when CbHem.Y is above -LBDartLength.
            If BLength = True Then       'Long Back Darts
                If giGarmentType = eGarmentType.Overall Then
                    gbBDartHemInt = False
                Else
                    If CbHem.Y > -udtSetting.LBDartLength Then
                        gbBDartHemInt = True
                    Else
                        gbBDartHemInt = False
                    End If
                End If
            End If
        End If
        'Waist Back Darts
        Select Case udtStyle.BDarts
            ' Center back dart for every BDarts value except Plain and Raw. Its center line uses
            ' DrawDartCenter, where the front used DrawDartLeg.
            Case eDarts.Plain, eDarts.Raw
                'Do Nothing
            Case Else
                'Back Waist Dart Legs
                Call DrawDartLeg(BUDartPoint, WaistRightDart)
                Call DrawDartLeg(BUDartPoint, WaistLeftDart)
                ' dpP0 takes waist level under the apex X for the center line.
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                'Back Waist Dart CenterLine
                Call DrawDartCenter(BUDartPoint, dpP0)
                If BLength = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = eGarmentType.Jumpsuit And udtStyle.ULength = 4 Then
                            Call DrawDartLeg(WaistRightDart, BLDartPoint)
                            Call DrawDartLeg(WaistLeftDart, BLDartPoint)
                            'Back Waist Dart CenterLine
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = BLDartPoint.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Back Dart Intersection
                            Call FindInt(WaistRightDart, BLDartPoint, CbHem, BSideHem, gdpRightDartInt1)
                            Call FindInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, gdpLeftDartInt1)
                            ' Both cut ends share the right crossing's Y, as on the front, so the
                            ' center line ends at one level.
                            gdpLeftDartInt1.Y = gdpRightDartInt1.Y
                            'Back Dart Legs
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)
                            'Back Dart CenterLine
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = gdpRightDartInt1.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        End If
                    Else
                        'Back Dart Legs
                        Call DrawDartLeg(BLDartPoint, WaistRightDart)
                        'Back Dart CenterLine
                        dpP0.X = BUDartPoint.X
                        ' Legs run from the lower point to both waist ends, with the center line
                        ' between waist level and BLDartPoint.
                        dpP0.Y = WaistLeftDart.Y
                        Call DrawDartCenter(dpP0, BLDartPoint)
                        Call DrawDartLeg(BLDartPoint, WaistLeftDart)
                    End If
                End If
        End Select

        ' Layer 105 with colUSBack for Plain or Raw back darts on jumpsuits and overalls whose
        ' ULength is not 4; the closing SetLayer of this Sub replaces it.
        Select Case giGarmentType
            Case eGarmentType.Jumpsuit, eGarmentType.Overall
                If udtStyle.ULength <> 4 Then
                    Select Case udtStyle.BDarts
                        Case eDarts.None
                        Case eDarts.Plain, eDarts.Raw
                            gActiveCAD.SetLayer(-1, 105)
                            gActiveCAD.SetColor(-1, colUSBack)
                    End Select
                End If
        End Select

        'Waist Back Side Darts
        Select Case udtStyle.NumBTorsoDarts
            ' Back gaps: 2 between darts for two, 1.5 for three, 1 for four, with the same
            ' shortening steps as the front. Other counts keep the Cb-based FBackDart and draw
            ' nothing below.
            Case 2
                'Two Dart Leg Lines
                FBackDart = 2
                FNDartLength = 1
            Case 3
                'Three Dart Leg Lines
                FBackDart = 1.5
                FNDartLength = 0.75
            Case 4
                'Four Dart Leg Lines
                FBackDart = 1
                FNDartLength = 0.5
        End Select
        ' Shortens the next dart at both ends, the lower end only when not cut at the hem.
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        If gbBDartHemInt = False Then BLDartPoint.Y = BLDartPoint.Y + FNDartLength

        ' Second back dart. Side 0 starts it FBackDart toward +X from the previous right end:
        ' right end -8, BWDart 1 and gap 2 give left -6, right -5, apex X -5.5. Side 1 places it
        ' FBackDart toward -X: right end 8 gives left 5, right 6, apex 5.5. After this step
        ' WaistLeftDart has the smaller X on both sides.
        Select Case udtStyle.NumBTorsoDarts
            Case eNumBTorsoDarts.Two, eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                Select Case giBBodySide
                    Case 0
                        WaistLeftDart.X = WaistRightDart.X + FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                        'Waist Back Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        ' Hem ends preset 0.25 either side of the new WaistDartCenter at hem
                        ' level, read only by the hem-cut branch below.
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                    Case 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        'Waist Back Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                End Select
                'Waist Back Side Dart Legs
                Call DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call DrawDartLeg(BUDartPoint, WaistRightDart)
                'Waist Back Side Dart CenterLine
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)

                ' Long back darts follow the same three shapes as the front.
                If BLength = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = eGarmentType.Jumpsuit And udtStyle.ULength = 4 Then
                            Call DrawDartLeg(WaistRightDart, BLDartPoint)
                            Call DrawDartLeg(WaistLeftDart, BLDartPoint)
                            'Back Waist Dart CenterLine
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = BLDartPoint.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            ' Cut legs end at the preset Int2 hem points; the center line then
                            ' runs to the point LocateMid derives from those two ends.
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            'Back Dart CenterLine
                            Call LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistLeftDart.Y
                            Call DrawDartCenter(dpP0, WaistDartCenter)
                        End If
                    Else
                        'Back Dart Legs
                        Call DrawDartLeg(BLDartPoint, WaistLeftDart)
                        Call DrawDartLeg(BLDartPoint, WaistRightDart)
                        'Back Dart CenterLine
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        ' Third shortening step, applied whatever the count.
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        If gbBDartHemInt = False Then BLDartPoint.Y = BLDartPoint.Y + FNDartLength
        ' Third back dart, another FBackDart beyond the second's right end. Continuing the side 0
        ' example, right -5 gives left -3, right -2, apex -2.5.
        Select Case udtStyle.NumBTorsoDarts
            Case eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                Select Case giBBodySide
                    Case 0
                        WaistLeftDart.X = WaistRightDart.X + FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                        'Waist Back Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                    Case 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        'Waist Back Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                End Select
                'Waist Back Side Dart Legs
                Call DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call DrawDartLeg(BUDartPoint, WaistRightDart)
                'Waist Back Side Dart CenterLine
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)

                If BLength = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = eGarmentType.Jumpsuit And udtStyle.ULength = 4 Then
                            Call DrawDartLeg(WaistRightDart, BLDartPoint)
                            Call DrawDartLeg(WaistLeftDart, BLDartPoint)
                            'Back Waist Dart CenterLine
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = BLDartPoint.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Waist Back Side Dart Legs
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            'Waist Back Side Dart CenterLine
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistLeftDart.Y
                            Call DrawDartCenter(dpP0, WaistDartCenter)
                        End If
                    Else
                        'Back Dart Legs
                        Call DrawDartLeg(BLDartPoint, WaistLeftDart)
                        Call DrawDartLeg(BLDartPoint, WaistRightDart)
                        'Back Dart CenterLine
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        If gbBDartHemInt = False Then BLDartPoint.Y = BLDartPoint.Y + FNDartLength
        ' Fourth back dart, only for four darts. With the gap of 1 and width 1, a previous right
        ' end of -4 gives left -3 and right -2.
        Select Case udtStyle.NumBTorsoDarts
            Case eNumBTorsoDarts.Four
                Select Case giBBodySide
                    Case 0
                        WaistLeftDart.X = WaistRightDart.X + FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                        'Waist Back Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X + 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X - 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                    Case 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        'Waist Back Side Dart
                        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                        gdpRightDartInt2.X = WaistDartCenter.X - 0.25
                        gdpRightDartInt2.Y = CbHem.Y
                        gdpLeftDartInt2.X = WaistDartCenter.X + 0.25
                        gdpLeftDartInt2.Y = CbHem.Y
                        WaistDartCenter.Y = CbHem.Y
                End Select
                'Waist Back Side Dart Legs
                Call DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call DrawDartLeg(BUDartPoint, WaistRightDart)
                'Waist Back Side Dart CenterLine
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)
                If BLength = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = eGarmentType.Jumpsuit And udtStyle.ULength = 4 Then
                            Call DrawDartLeg(WaistRightDart, BLDartPoint)
                            Call DrawDartLeg(WaistLeftDart, BLDartPoint)
                            'Back Waist Dart CenterLine
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = BLDartPoint.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Waist Back Side Dart Legs
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            'Waist Back Side Dart CenterLine
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistLeftDart.Y
                            Call DrawDartCenter(dpP0, WaistDartCenter)
                        End If
                    Else
                        'Back Dart Legs
                        Call DrawDartLeg(BLDartPoint, WaistLeftDart)
                        Call DrawDartLeg(BLDartPoint, WaistRightDart)
                        'Back Dart CenterLine
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        ' Reached on every non-pleated back path, so the caller continues on layer 104 with
        ' colUBack.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

    End Sub

    ''' <summary>
    ''' Front pleat version of SheathFrontWaistDarts. It uses the same dart ends and hem logic, but
    ''' the legs run parallel from points offset half the pleat width from the apex instead of
    ''' meeting at it. No layer is selected at the end.
    ''' </summary>
    Friend Sub SheathFrontWaistPleats()
        Dim FNDartLength As Double, FDartaAdj As Double    'Front Dart Length And Adjustment
        Dim FdpP3 As Point2d
        Dim FDartDistance As Double
        Dim BLength As Boolean

        gbFDartHemInt = False

        ' Here every Dress and Tunic gets long pleat lines; types not listed keep BLength False
        ' and FDartaAdj 0.
        Select Case giGarmentType
            Case eGarmentType.Dress, eGarmentType.Tunic
                BLength = True
                FDartaAdj = 0
            Case eGarmentType.Jumpsuit
                If udtStyle.ULength = 4 Or udtStyle.ULength = 0 Then BLength = True
                Select Case udtStyle.ULength
                    Case eULength.Blouson
                        FDartaAdj = -udtSetting.Blousing
                    Case eULength.Bloused
                        FDartaAdj = -udtSetting.RaiseWaist
                    Case 4
                        FDartaAdj = 0
                End Select
            Case eGarmentType.Overall
                If udtStyle.ULength = 0 Then BLength = True
                Select Case udtStyle.ULength
                    Case eULength.Blouson
                        FDartaAdj = -udtSetting.Blousing
                    Case eULength.Bloused
                        FDartaAdj = -udtSetting.RaiseWaist
                    Case Else   'Above Or At Waist
                        FDartaAdj = 0
                End Select
        End Select

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Waist Front Side Third Point
        Select Case giFBodySide
            ' Side points for this body side. With FHip 10 the waist side is at -9.25 on side 0 or
            ' 9.25 on side 1, and the hip side at -10 or 10 at -HipDepth.
            Case 0
                FSideWaist.X = -(FHip - 0.75)
                FSideWaist.Y = FrontFinLength
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                FSideWaist.X = FHip - 0.75
                FSideWaist.Y = FrontFinLength
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select

        ' Dress Shirt fixes the pleat width at 0.5; other styles use the torso-dart width.
        Select Case udtStyleText.UStyle
            Case "Dress Shirt"
                FWDart = 0.5
            Case Else
                FWDart = GetFrontDartWidth(FWaist, FHip)
        End Select
        If FWDart < 0.125 Then FWDart = 0.25

        'Waist Front Side Hem Point
        FSideHem.X = -FHip
        FSideHem.Y = SideFrontFinLength
        'Waist - Front C.L. Hem Point
        CfHem.X = 0
        CfHem.Y = FrontFinLength

        ' Waist ends sit at the FDartaAdj level; both body sides place them symmetrically about
        ' FUDartPoint.X.
        WaistLeftDart.Y = FDartaAdj
        WaistRightDart.Y = FDartaAdj

        Select Case giFBodySide
            Case 0
                WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
                WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            Case 1
                WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
                WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
        End Select

        ' With giGarmentType 3 and ULength 4, the hem crossing depends on FWaistStyle; otherwise
        ' it depends on BLength and the fin length.
        If giGarmentType = 3 And udtStyle.ULength = 4 Then
            Select Case udtStyle.FWaistStyle
                Case 1  'Straight
                    If CfHem.Y > -udtSetting.LFDartLength Then
                        FLDartPoint.Y = CfHem.Y + 0.5
                        gbFDartHemInt = True
                    End If
                Case 2, 3
                    'Front Section Front Waist Dart Hem Point
                    Call GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
                    If gbFDartHemInt = True Then FLDartPoint.Y = FDartPt.Y + 0.5
            End Select
        Else
            ' There is no Overall exception here: any long-pleat type is cut at the hem when
            ' CfHem.Y is above -LFDartLength.
            If BLength = True Then       'Long Front Darts
                If CfHem.Y > -udtSetting.LFDartLength Then
                    gbFDartHemInt = True
                Else
                    gbFDartHemInt = False
                End If
            End If
        End If
        'Waist Front Pleats
        FDartDistance = Math.Abs(WaistLeftDart.X - WaistRightDart.X)
        ' FDartDistance equals the gap between the waist ends, and legs start half of it either
        ' side of the apex X. With apex X -3 and width 1, the legs start at -2.5 and -3.5,
        ' directly above the waist ends, so each leg is vertical.
        Select Case udtStyle.FDarts
            Case eDarts.Plain, eDarts.Raw
                'Do Nothing
            Case Else
                'Front Waist Dart Legs
                FdpP3.X = FUDartPoint.X + (FDartDistance / 2)
                FdpP3.Y = FUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = FUDartPoint.X - (FDartDistance / 2)
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
                If BLength = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            ' Jumpsuit hem case: each leg drops straight down from its waist end
                            ' to the lifted lower Y.
                            FdpP3.X = WaistRightDart.X
                            FdpP3.Y = FLDartPoint.Y
                            Call DrawDartLeg(WaistRightDart, FdpP3)
                            FdpP3.X = WaistLeftDart.X
                            FdpP3.Y = FLDartPoint.Y
                            Call DrawDartLeg(WaistLeftDart, FdpP3)
                            'Front Waist Dart CenterLine
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FdpP3.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Front Dart Intersection
                            Call FindInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, gdpRightDartInt1)
                            Call FindInt(WaistLeftDart, FLDartPoint, CfHem, FSideHem, gdpLeftDartInt1)
                            gdpLeftDartInt1.Y = gdpRightDartInt1.Y
                            'Front Dart Legs
                            FdpP3.X = FLDartPoint.X + (FDartDistance / 2)
                            ' Lower leg ends take FindInt's Y but an X half the width from
                            ' FLDartPoint.X, so the legs stay parallel instead of following
                            ' FindInt's X.
                            FdpP3.Y = gdpRightDartInt1.Y
                            Call DrawDartLeg(WaistRightDart, FdpP3)
                            FdpP3.X = FLDartPoint.X - (FDartDistance / 2)
                            FdpP3.Y = gdpLeftDartInt1.Y
                            Call DrawDartLeg(WaistLeftDart, FdpP3)
                            'Front Dart CenterLine
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = gdpRightDartInt1.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        End If
                    Else
                        ' OR ############ Front Dart Legs ########
                        FdpP3.X = FLDartPoint.X + (FDartDistance / 2)
                        ' Without a hem cut, legs run between the waist ends and points half the
                        ' width either side of FLDartPoint.
                        FdpP3.Y = FLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistRightDart)
                        FdpP3.X = FLDartPoint.X - (FDartDistance / 2)
                        FdpP3.Y = FLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistLeftDart)
                        'Front Waist Dart CenterLine
                        dpP0.X = FUDartPoint.X
                        dpP0.Y = WaistRightDart.Y
                        Call DrawDartCenter(dpP0, FLDartPoint)
                    End If
                End If
        End Select

        ' Same layer-102 rule as the dart Sub. No later SetLayer runs in this Sub, so the layer
        ' chosen here is still active when it returns.
        Select Case giGarmentType
            Case eGarmentType.Jumpsuit, eGarmentType.Overall
                If udtStyle.ULength <> 4 Then
                    Select Case udtStyle.FDarts
                        Case eDarts.None
                        Case eDarts.Plain, eDarts.Raw
                            gActiveCAD.SetLayer(-1, 102)
                            gActiveCAD.SetColor(-1, colUSFront)
                    End Select
                End If
        End Select

        'Waist Front Side Pleats
        Select Case udtStyle.NumFTorsoDarts
            ' Same step and shortening table as the dart Sub.
            Case 2
                'Two Dart Leg Lines
                FDartaAdj = 2.25
                FNDartLength = 1
            Case 3
                'Three Dart Leg Lines
                FDartaAdj = 1.75
                FNDartLength = 0.75
            Case 4
                'Four Dart Leg Lines
                FDartaAdj = 1.25
                FNDartLength = 0.5
        End Select
        ' Apex lowered, and the lower point raised unless cut at the hem.
        FUDartPoint.Y = FUDartPoint.Y - FNDartLength
        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + FNDartLength
        End If
        Select Case udtStyle.NumFTorsoDarts
            ' Second pleat. Ends, apex and lower point step FDartaAdj as the darts do. The hem
            ' ends gdpLeftDartInt2 and gdpRightDartInt2 are the center pleat's Int1 ends moved by
            ' the same step; those Int1 values come from FindInt above when that branch ran.
            Case eNumFTorsoDarts.Two, eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                Select Case giFBodySide
                    Case 0
                        WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                        WaistRightDart.X = WaistRightDart.X - FDartaAdj
                        FUDartPoint.X = FLDartPoint.X - FDartaAdj
                        FLDartPoint.X = FUDartPoint.X
                        gdpLeftDartInt2.X = gdpLeftDartInt1.X - FDartaAdj
                        gdpRightDartInt2.X = gdpRightDartInt1.X - FDartaAdj
                    Case 1
                        WaistLeftDart.X = WaistLeftDart.X + FDartaAdj
                        WaistRightDart.X = WaistRightDart.X + FDartaAdj
                        FUDartPoint.X = FLDartPoint.X + FDartaAdj
                        FLDartPoint.X = FLDartPoint.X + FDartaAdj
                        'New Dart Settings for Left Sides
                        gdpLeftDartInt2.X = gdpLeftDartInt1.X + FDartaAdj
                        gdpRightDartInt2.X = gdpRightDartInt1.X + FDartaAdj
                End Select
                ' Hem ends keep the Int1 Y, so side pleats stop at the same level as the center
                ' pleat.
                gdpLeftDartInt2.Y = gdpLeftDartInt1.Y
                gdpRightDartInt2.Y = gdpRightDartInt1.Y
                'Two Dart Legs
                FdpP3.X = FUDartPoint.X + (FDartDistance / 2)
                FdpP3.Y = FUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = FUDartPoint.X - (FDartDistance / 2)
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
                ' Same three long-pleat shapes; in the hem-cut case the legs go straight to the
                ' Int2 ends.
                If BLength = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            FdpP3.X = WaistRightDart.X
                            FdpP3.Y = FLDartPoint.Y
                            Call DrawDartLeg(WaistRightDart, FdpP3)
                            FdpP3.X = WaistLeftDart.X
                            FdpP3.Y = FLDartPoint.Y
                            Call DrawDartLeg(WaistLeftDart, FdpP3)
                            'Front Waist Dart CenterLine
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FdpP3.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Waist Front Side Dart Legs
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            'Front Dart CenterLine
                            Call LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            ' Center line from the apex to the point LocateMid derives from the
                            ' two hem ends.
                            Call DrawDartCenter(FUDartPoint, WaistDartCenter)
                        End If
                    Else
                        'Front Dart Legs
                        FdpP3.X = FLDartPoint.X + (FDartDistance / 2)
                        FdpP3.Y = FLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistRightDart)
                        FdpP3.X = FLDartPoint.X - (FDartDistance / 2)
                        FdpP3.Y = FLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistLeftDart)
                        'Front Dart CenterLine
                        Call DrawDartCenter(FUDartPoint, FLDartPoint)
                    End If
                End If
        End Select

        ' Third shortening step, applied whatever the count.
        FUDartPoint.Y = FUDartPoint.Y - FNDartLength
        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + FNDartLength
        End If

        Select Case udtStyle.NumFTorsoDarts
            ' Third pleat. Int2 is moved from its own previous value, so the hem ends build up the
            ' step as the waist ends do. With step 1.75, Int1 ends -2.75 and -3.25 become -4.5 and
            ' -5 for the second pleat and -6.25 and -6.75 for the third.
            Case eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                Select Case giFBodySide
                    Case 0
                        WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                        WaistRightDart.X = WaistRightDart.X - FDartaAdj
                        FUDartPoint.X = FLDartPoint.X - FDartaAdj
                        FLDartPoint.X = FUDartPoint.X
                        gdpLeftDartInt2.X = gdpLeftDartInt2.X - FDartaAdj
                        gdpRightDartInt2.X = gdpRightDartInt2.X - FDartaAdj
                    Case 1
                        WaistLeftDart.X = WaistLeftDart.X + FDartaAdj
                        WaistRightDart.X = WaistRightDart.X + FDartaAdj
                        FUDartPoint.X = FLDartPoint.X + FDartaAdj
                        FLDartPoint.X = FLDartPoint.X + FDartaAdj
                        'New Dart Settings for Left Sides
                        gdpLeftDartInt2.X = gdpLeftDartInt2.X + FDartaAdj
                        gdpRightDartInt2.X = gdpRightDartInt2.X + FDartaAdj
                End Select
                'Two Dart Legs
                FdpP3.X = FUDartPoint.X + (FDartDistance / 2)
                FdpP3.Y = FUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = FUDartPoint.X - (FDartDistance / 2)
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
                If BLength = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            FdpP3.X = WaistRightDart.X
                            FdpP3.Y = FLDartPoint.Y
                            Call DrawDartLeg(WaistRightDart, FdpP3)
                            FdpP3.X = WaistLeftDart.X
                            FdpP3.Y = FLDartPoint.Y
                            Call DrawDartLeg(WaistLeftDart, FdpP3)
                            'Front Waist Dart CenterLine
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FdpP3.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Waist Front Side Dart Legs
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            'Front Dart CenterLine
                            Call LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            Call DrawDartCenter(FUDartPoint, WaistDartCenter)
                        End If
                    Else
                        'Front Dart Legs
                        FdpP3.X = FLDartPoint.X + (FDartDistance / 2)
                        FdpP3.Y = FLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistRightDart)
                        FdpP3.X = FLDartPoint.X - (FDartDistance / 2)
                        FdpP3.Y = FLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistLeftDart)
                        'Front Dart CenterLine
                        Call DrawDartCenter(FUDartPoint, FLDartPoint)
                    End If
                End If
        End Select

        ' Fourth shortening step.
        FUDartPoint.Y = FUDartPoint.Y - FNDartLength
        If gbFDartHemInt = False Then
            FLDartPoint.Y = FLDartPoint.Y + FNDartLength
        End If
        Select Case udtStyle.NumFTorsoDarts
            ' Fourth pleat, only for four; every point moves one more step of 1.25.
            Case eNumFTorsoDarts.Four
                Select Case giFBodySide
                    Case 0
                        WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                        WaistRightDart.X = WaistRightDart.X - FDartaAdj
                        FUDartPoint.X = FLDartPoint.X - FDartaAdj
                        FLDartPoint.X = FUDartPoint.X
                        gdpLeftDartInt2.X = gdpLeftDartInt2.X - FDartaAdj
                        gdpRightDartInt2.X = gdpRightDartInt2.X - FDartaAdj
                    Case 1
                        WaistLeftDart.X = WaistLeftDart.X + FDartaAdj
                        WaistRightDart.X = WaistRightDart.X + FDartaAdj
                        FUDartPoint.X = FLDartPoint.X + FDartaAdj
                        FLDartPoint.X = FLDartPoint.X + FDartaAdj
                        'New Dart Settings for Left Sides
                        gdpLeftDartInt2.X = gdpLeftDartInt2.X + FDartaAdj
                        gdpRightDartInt2.X = gdpRightDartInt2.X + FDartaAdj
                End Select
                'Two Dart Legs
                FdpP3.X = FUDartPoint.X + (FDartDistance / 2)
                FdpP3.Y = FUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = FUDartPoint.X - (FDartDistance / 2)
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
                If BLength = True Then
                    If gbFDartHemInt = True Then
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            FdpP3.X = WaistRightDart.X
                            FdpP3.Y = FLDartPoint.Y
                            Call DrawDartLeg(WaistRightDart, FdpP3)
                            FdpP3.X = WaistLeftDart.X
                            FdpP3.Y = FLDartPoint.Y
                            Call DrawDartLeg(WaistLeftDart, FdpP3)
                            'Front Waist Dart CenterLine
                            dpP0.X = FUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = FUDartPoint.X
                            dpP1.Y = FdpP3.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Waist Front Side Dart Legs
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            'Front Dart CenterLine
                            Call LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            Call DrawDartCenter(FUDartPoint, WaistDartCenter)
                        End If
                    Else
                        'Front Dart Legs
                        FdpP3.X = FLDartPoint.X + (FDartDistance / 2)
                        FdpP3.Y = FLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistRightDart)
                        FdpP3.X = FLDartPoint.X - (FDartDistance / 2)
                        FdpP3.Y = FLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistLeftDart)
                        'Front Dart CenterLine
                        Call DrawDartCenter(FUDartPoint, FLDartPoint)
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Back pleat counterpart of SheathBackWaistDarts. It uses the back dart width and ends,
    ''' parallel pleat legs and the back gap rule for side pleats. No layer is selected at the end.
    ''' </summary>
    Friend Sub SheathBackWaistPleats()
        Dim FNDartLength As Double, BackDart As Double     'Back Dart Length And Adjustment
        Dim FBackDart As Double, FPleatDistance As Double
        Dim BLength As Boolean
        Dim FdpP3 As Point2d

        gbBDartHemInt = False
        ' BackDart holds the Y of the waist ends here, as FDartaAdj does in the front Subs.
        Select Case giGarmentType
            Case eGarmentType.Dress, eGarmentType.Tunic
                BLength = True
                BackDart = 0
            Case eGarmentType.Jumpsuit
                If udtStyle.ULength = 4 Or udtStyle.ULength = 0 Then BLength = True
                Select Case udtStyle.ULength
                    Case eULength.Blouson
                        BackDart = -udtSetting.Blousing
                    Case eULength.Bloused
                        BackDart = -udtSetting.RaiseWaist
                    Case 4
                        BackDart = 0
                End Select
            Case eGarmentType.Overall
                If udtStyle.ULength = 0 Then BLength = True
                Select Case udtStyle.ULength
                    Case eULength.Blouson
                        BackDart = -udtSetting.Blousing
                    Case eULength.Bloused
                        BackDart = -udtSetting.RaiseWaist
                    Case Else   'Above Or At Waist
                        BackDart = 0
                End Select
        End Select

        ' Cb-based starting value, replaced by the gap table whenever side pleats are drawn.
        FBackDart = udtMeas.Cb * 0.44
        Call GetSkirtFinLength(BackFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        ' A Shaped center back adds 1 to the back waist and so narrows the pleat.
        If udtStyleText.CbBackStyle = "Shaped" Then BWaist = BWaist + 1

        ' Width from GetBackDartWidth with no Dress Shirt override, floored to 0.25 when under
        ' 0.125.
        BWDart = GetBackDartWidth(BWaist, BHip)

        If BWDart < 0.125 Then BWDart = 0.25
        'Waist - Back Side Hem Point
        BSideHem.X = -(gdBodyWidth - BHip)
        BSideHem.Y = SideBackFinLength
        'Waist - Back C.L. Hem Point
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        WaistLeftDart.Y = BackDart
        WaistRightDart.Y = BackDart
        ' Side 0 puts the left end at the smaller X; side 1 swaps them.
        Select Case giBBodySide
            Case 0
                WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
                WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
            Case 1
                WaistLeftDart.X = BUDartPoint.X + (BWDart / 2)
                WaistRightDart.X = BUDartPoint.X - (BWDart / 2)
        End Select

        ' With giGarmentType 3 and ULength 4, the hem crossing depends on BWaistStyle; otherwise
        ' it depends on BLength and the fin length.
        If giGarmentType = 3 And udtStyle.ULength = 4 Then
            Select Case udtStyle.BWaistStyle
                Case 1  'Straight
                    If CbHem.Y > -udtSetting.LBDartLength Then
                        BLDartPoint.Y = CbHem.Y + 0.5
                        gbBDartHemInt = True
                    End If
                Case 2, 3
                    'Back Section Front Waist Dart Hem Point
                    Call GetBackDartPointHemInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, BDartPt)
                    If gbBDartHemInt = True Then BLDartPoint.Y = BDartPt.Y + 0.5
            End Select
        Else
            If BLength = True Then       'Long Back Darts
                If CbHem.Y > -udtSetting.LBDartLength Then
                    gbBDartHemInt = True
                Else
                    gbBDartHemInt = False
                End If
            End If
        End If

        'Waist Back Side Pleats
        FPleatDistance = Math.Abs(WaistRightDart.X - WaistLeftDart.X)
        ' FPleatDistance is the gap between the two waist ends. Parallel legs start half of it
        ' either side of the apex X, and Plain or Raw skip the center pleat.
        Select Case udtStyle.BDarts
            Case eDarts.Plain, eDarts.Raw
                'Do Nothing
            Case Else
                'Back Waist Dart Legs
                FdpP3.X = BUDartPoint.X + (FPleatDistance / 2)
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = BUDartPoint.X - (FPleatDistance / 2)
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                'Back Waist Dart CenterLine
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)
                ' Same three long-pleat shapes as on the front.
                If BLength = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            FdpP3.X = WaistRightDart.X
                            FdpP3.Y = BLDartPoint.Y
                            Call DrawDartLeg(WaistRightDart, FdpP3)
                            FdpP3.X = WaistLeftDart.X
                            FdpP3.Y = BLDartPoint.Y
                            Call DrawDartLeg(WaistLeftDart, FdpP3)
                            Call LocateMid(gdpRightDartInt1, gdpLeftDartInt1, WaistDartCenter)
                            'Back Waist Dart CenterLine
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = FdpP3.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Back Dart Intersection
                            Call FindInt(WaistRightDart, BLDartPoint, CbHem, BSideHem, gdpRightDartInt1)
                            Call FindInt(WaistLeftDart, BLDartPoint, CbHem, BSideHem, gdpLeftDartInt1)
                            ' Both cut ends share the right crossing's Y.
                            gdpLeftDartInt1.Y = gdpRightDartInt1.Y
                            'Back Dart Legs
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt1)
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt1)
                            'Back Dart CenterLine
                            Call LocateMid(gdpRightDartInt1, gdpLeftDartInt1, WaistDartCenter)
                            ' Center line from the apex to the point derived from the two cut
                            ' ends.
                            Call DrawDartCenter(BUDartPoint, WaistDartCenter)
                        End If
                    Else
                        'Back Dart Legs
                        FdpP3.X = BLDartPoint.X + (FPleatDistance / 2)
                        ' Without a hem cut, legs run from points half the width either side of
                        ' BLDartPoint to the waist ends.
                        FdpP3.Y = BLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistRightDart)
                        FdpP3.X = BLDartPoint.X - (FPleatDistance / 2)
                        FdpP3.Y = BLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistLeftDart)
                        'Back Dart CenterLine
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        ' Layer 105 with colUSBack for Plain or Raw back pleats on jumpsuits and overalls whose
        ' ULength is not 4; it stays active after return.
        Select Case giGarmentType
            Case eGarmentType.Jumpsuit, eGarmentType.Overall
                If udtStyle.ULength <> 4 Then
                    Select Case udtStyle.BDarts
                        Case eDarts.None
                        Case eDarts.Plain, eDarts.Raw
                            gActiveCAD.SetLayer(-1, 105)
                            gActiveCAD.SetColor(-1, colUSBack)
                    End Select
                End If
        End Select

        'Waist Back Side Pleats
        Select Case udtStyle.NumBTorsoDarts
            ' Same gap and shortening table as the back dart Sub.
            Case 2
                'Two Dart Leg Lines
                FBackDart = 2
                FNDartLength = 1
            Case 3
                'Three Dart Leg Lines
                FBackDart = 1.5
                FNDartLength = 0.75
            Case 4
                'Four Dart Leg Lines
                FBackDart = 1
                FNDartLength = 0.5
        End Select
        ' Apex lowered, and the lower point raised unless cut at the hem.
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        If gbBDartHemInt = False Then BLDartPoint.Y = BLDartPoint.Y + FNDartLength
        Select Case udtStyle.NumBTorsoDarts
            ' Second back pleat, placed by the back gap rule. On side 1 the hem ends are also set
            ' FBackDart plus BWDart toward -X from the center pleat's Int1 ends; side 0 leaves
            ' gdpLeftDartInt2 and gdpRightDartInt2 as they were.
            Case eNumBTorsoDarts.Two, eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                Select Case giBBodySide
                    Case 0
                        WaistLeftDart.X = WaistRightDart.X + FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                    Case 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        ' The new left hem end comes from the right Int1 end and the new right
                        ' from the left one. With Int1 right 8.25, left 8.75, gap 2 and width 1,
                        ' Int2 left is 5.25 and right 5.75.
                        gdpLeftDartInt2.X = gdpRightDartInt1.X - FBackDart - BWDart
                        gdpRightDartInt2.X = gdpLeftDartInt1.X - FBackDart - BWDart
                End Select
                'Waist Back Side Dart Legs
                FdpP3.X = BUDartPoint.X - (FPleatDistance / 2)
                ' Parallel legs start half the pleat width either side of the shifted apex, at the
                ' apex Y.
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                FdpP3.X = BUDartPoint.X + (FPleatDistance / 2)
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                'Waist Back Side Dart CenterLine
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)

                ' Long-pleat branches as for the center pleat, using this pleat's points.
                If BLength = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            FdpP3.X = WaistRightDart.X
                            FdpP3.Y = BLDartPoint.Y
                            Call DrawDartLeg(WaistRightDart, FdpP3)
                            FdpP3.X = WaistLeftDart.X
                            FdpP3.Y = BLDartPoint.Y
                            Call DrawDartLeg(WaistLeftDart, FdpP3)
                            Call LocateMid(gdpRightDartInt1, gdpLeftDartInt1, WaistDartCenter)
                            'Back Waist Dart CenterLine
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = FdpP3.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Waist Back Side Dart Legs
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            'Waist Back Side Dart CenterLine
                            Call LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            ' Center line from the shifted apex to the point derived from the two
                            ' Int2 ends.
                            Call DrawDartCenter(BUDartPoint, WaistDartCenter)
                        End If
                    Else
                        'Back Dart Legs
                        FdpP3.X = BLDartPoint.X - (FPleatDistance / 2)
                        FdpP3.Y = BLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistLeftDart)
                        FdpP3.X = BLDartPoint.X + (FPleatDistance / 2)
                        FdpP3.Y = BLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistRightDart)
                        'Back Dart CenterLine
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        ' Third shortening step, applied whatever the count.
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        If gbBDartHemInt = False Then BLDartPoint.Y = BLDartPoint.Y + FNDartLength
        ' Third back pleat, another gap beyond the second's right end.
        Select Case udtStyle.NumBTorsoDarts
            Case eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                Select Case giBBodySide
                    Case 0
                        WaistLeftDart.X = WaistRightDart.X + FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                    Case 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        ' Computed from the Int1 ends with the same offset as for the second
                        ' pleat, not from the previous Int2 values.
                        gdpLeftDartInt2.X = gdpRightDartInt1.X - FBackDart - BWDart
                        gdpRightDartInt2.X = gdpLeftDartInt1.X - FBackDart - BWDart
                End Select
                'Waist Back Side Dart Legs
                FdpP3.X = BUDartPoint.X - (FPleatDistance / 2)
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                FdpP3.X = BUDartPoint.X + (FPleatDistance / 2)
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                'Waist Back Side Dart CenterLine
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)

                If BLength = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            FdpP3.X = WaistRightDart.X
                            FdpP3.Y = BLDartPoint.Y
                            Call DrawDartLeg(WaistRightDart, FdpP3)
                            FdpP3.X = WaistLeftDart.X
                            FdpP3.Y = BLDartPoint.Y
                            Call DrawDartLeg(WaistLeftDart, FdpP3)
                            Call LocateMid(gdpRightDartInt1, gdpLeftDartInt1, WaistDartCenter)
                            ' Back Waist Dart CenterLine
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = FdpP3.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Waist Back Side Dart Legs
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            'Waist Back Side Dart CenterLine
                            Call LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            Call DrawDartCenter(BUDartPoint, WaistDartCenter)
                        End If
                    Else
                        'Back Dart Legs
                        FdpP3.X = BLDartPoint.X - (FPleatDistance / 2)
                        FdpP3.Y = BLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistLeftDart)
                        FdpP3.X = BLDartPoint.X + (FPleatDistance / 2)
                        FdpP3.Y = BLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistRightDart)
                        'Back Dart CenterLine
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

        ' Fourth shortening step.
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        If gbBDartHemInt = False Then BLDartPoint.Y = BLDartPoint.Y + FNDartLength
        ' Fourth back pleat, only for four darts.
        Select Case udtStyle.NumBTorsoDarts
            Case eNumBTorsoDarts.Four
                Select Case giBBodySide
                    Case 0
                        WaistLeftDart.X = WaistRightDart.X + FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                    Case 1
                        WaistLeftDart.X = WaistRightDart.X - BWDart - FBackDart
                        WaistRightDart.X = WaistLeftDart.X + BWDart
                        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                        BLDartPoint.X = BUDartPoint.X
                        gdpLeftDartInt2.X = gdpRightDartInt1.X - FBackDart - BWDart
                        gdpRightDartInt2.X = gdpLeftDartInt1.X - FBackDart - BWDart
                End Select
                'Waist Back Side Dart Legs
                FdpP3.X = BUDartPoint.X - (FPleatDistance / 2)
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                FdpP3.X = BUDartPoint.X + (FPleatDistance / 2)
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                'Waist Back Side Dart CenterLine
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)
                If BLength = True Then
                    If gbBDartHemInt = True Then
                        If giGarmentType = 3 And udtStyle.ULength = 4 Then
                            FdpP3.X = WaistRightDart.X
                            FdpP3.Y = BLDartPoint.Y
                            Call DrawDartLeg(WaistRightDart, FdpP3)
                            FdpP3.X = WaistLeftDart.X
                            FdpP3.Y = BLDartPoint.Y
                            Call DrawDartLeg(WaistLeftDart, FdpP3)
                            Call LocateMid(gdpRightDartInt1, gdpLeftDartInt1, WaistDartCenter)
                            ' Back Waist Dart CenterLine
                            dpP0.X = BUDartPoint.X
                            dpP0.Y = WaistRightDart.Y
                            dpP1.X = BUDartPoint.X
                            dpP1.Y = FdpP3.Y
                            Call DrawDartLeg(dpP0, dpP1)
                        Else
                            'Waist Back Side Dart Legs
                            Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                            Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)
                            'Waist Back Side Dart CenterLine
                            Call LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                            Call DrawDartCenter(BUDartPoint, WaistDartCenter)
                        End If
                    Else
                        'Back Dart Legs
                        FdpP3.X = BLDartPoint.X - (FPleatDistance / 2)
                        FdpP3.Y = BLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistLeftDart)
                        FdpP3.X = BLDartPoint.X + (FPleatDistance / 2)
                        FdpP3.Y = BLDartPoint.Y
                        Call DrawDartLeg(FdpP3, WaistRightDart)
                        'Back Dart CenterLine
                        dpP0.X = BUDartPoint.X
                        dpP0.Y = WaistLeftDart.Y
                        Call DrawDartCenter(dpP0, BLDartPoint)
                    End If
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Draws a single front waist dart whose left leg is pivoted by -dAngle about the apex. It then
    ''' draws the waist line from center front to the right dart end and from the left end to the
    ''' FSideWaist parameter. Their total goes into gdFStWaistLen and the right end X into
    ''' gdpEmpireFRDart.
    ''' </summary>
    Friend Sub SheathFrontDartsForWaistDresses(ByVal dAngle As Double, ByVal FSideWaist As Point2d)
        Dim FdpP0 As Point2d

        ' Cleared so only GetFrontDartPointHemInt below can set it.
        gbFDartHemInt = False
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        ' The whole front excess goes into one dart: hip less 0.75 minus waist. FHip 10 and FWaist
        ' 7.5 give 1.75; FHip 8 and FWaist 7.5 give -0.25, which is replaced by 0.25.
        FWDart = FHip - 0.75 - FWaist
        If FWDart < 0.125 Then FWDart = 0.25

        ' Ends straddle the apex X at the front fin length level.
        WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
        WaistRightDart.Y = FrontFinLength
        'Waist Front Side Hem Point
        FSideHem.X = -FHip
        FSideHem.Y = SideFrontFinLength
        'Waist - Front C.L. Hem Point
        CfHem.X = 0
        CfHem.Y = FrontFinLength
        'Front Section Front Waist Dart Hem Point
        Call GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
        ' When the helper reports a hem crossing, the lower point sits 0.5 above it.
        If gbFDartHemInt = True Then FLDartPoint.Y = FDartPt.Y + 0.5
        If gbFDartHemInt = True Then
            ' After CalcFrontDartHemInt, the left waist end and gdpLeftDartInt1 are pivoted about
            ' FUDartPoint by -dAngle. Each keeps the distance from the apex that LINELENGTH
            ' measured.
            Call CalcFrontDartHemInt(CfHem, FSideWaist, FSideHip, FSideHem, WaistRightDart, WaistLeftDart, FLDartPoint)
            '################## Rotate To Back Part of Front Panel To Adjust To Seam Lines #######################
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
            LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt1)
            LinePt(FUDartPoint, gdpLeftDartInt1, LegLength, -dAngle, gdpLeftDartInt1)
            '#######################################################################################################
        Else
            ' Without a hem crossing, the right hem end lies straight below FLDartPoint at the fin
            ' length. Its pivoted copy goes into gdpLeftDartInt1 while gdpRightDartInt1 stays
            ' unpivoted, and FLDartPoint and the left waist end are pivoted too.
            gdpRightDartInt1.X = FLDartPoint.X
            gdpRightDartInt1.Y = FrontFinLength
            LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
            LinePt(FUDartPoint, FLDartPoint, LegLength, -dAngle, FLDartPoint)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength
            LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt1)
            LinePt(FUDartPoint, gdpRightDartInt1, LegLength, -dAngle, gdpLeftDartInt1)
        End If
        ' Upper legs run from the apex to both waist ends, the left one already pivoted.
        Call DrawWaistDartLeg(FUDartPoint, WaistRightDart)
        Call DrawWaistDartLeg(FUDartPoint, WaistLeftDart)
        ' FdpP0 is derived from the two ends and passed with them and the apex to
        ' TrueWaistDartEnd.
        LocateMid(WaistRightDart, WaistLeftDart, FdpP0)
        Call TrueWaistDartEnd(FUDartPoint, FdpP0, WaistRightDart, WaistLeftDart)
        ' Waist line from center front (X 0), at the right end's Y, to the right dart end; its
        ' length is the first part of the total.
        dpP0.X = 0
        dpP0.Y = WaistRightDart.Y
        Call AddLineBP(dpP0, WaistRightDart)

        LegLength = LINELENGTH(dpP0, WaistRightDart)

        'Waist Front Dart Side Line
        Call AddLineBP(WaistLeftDart, FSideWaist)
        ' Waist length without the dart: center front to right end plus left end to side. A right
        ' end at X -2.5 level with X 0 gives 2.5, and 4 from the left end to the side makes 6.5.
        gdFStWaistLen = LINELENGTH(WaistLeftDart, FSideWaist) + LegLength

        ' Only X is stored; JumpsuitFrontWaistDarts reads gdpEmpireFRDart when ULength is Empire.
        gdpEmpireFRDart.X = WaistRightDart.X

    End Sub

    ''' <summary>
    ''' Draws the negative-X front waist dart with its left leg pivoted by -dAngle about the apex.
    ''' For two to four torso darts it adds one side dart pivoted about a point built from bust
    ''' measurements. When SeamAll is positive it adds seam-allowance outlines, found by offsetting
    ''' each leg and intersecting the offsets.
    ''' </summary>
    Friend Sub SheathFrontDartsForWaist(ByVal dAngle As Double)
        Dim HDart As Boolean
        Dim dpP3 As Point2d

        HDart = False
        gbFDartHemInt = False
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Waist Front Side Third Point
        Select Case giFBodySide
            ' Side points at waist level 0 for this Sub; the hip point lies HipDepth below.
            Case 0
                FSideWaist.X = -(FHip - 0.75)
                FSideWaist.Y = 0
                FSideHip.X = -FHip
                FSideHip.Y = -udtSetting.HipDepth
            Case 1
                FSideWaist.X = FHip - 0.75
                FSideWaist.Y = 0
                FSideHip.X = FHip
                FSideHip.Y = -udtSetting.HipDepth
        End Select

        ' Width per dart. NumFTorsoDarts is a Double divisor here, so 0 gives infinity or NaN
        ' rather than an error, and the floor below only catches a negative infinity. FHip 10,
        ' FWaist 7 and two darts give (10 - 0.75 - 7) / 2 = 1.125.
        FWDart = (FHip - 0.75 - FWaist) / udtStyle.NumFTorsoDarts
        If FWDart < 0.125 Then FWDart = 0.25
        ' Ends FWDart apart around the apex at Y 0.
        WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
        WaistRightDart.Y = 0

        'Waist Front Side Hem Point
        FSideHem.X = -FHip
        FSideHem.Y = SideFrontFinLength
        'Waist - Front C.L. Hem Point
        CfHem.X = 0
        CfHem.Y = FrontFinLength
        'Front Section Front Waist Dart Hem Point
        Call GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
        ' A hem crossing lifts the lower point 0.5 above the crossing found by the helper.
        If gbFDartHemInt = True Then FLDartPoint.Y = FDartPt.Y + 0.5
        If gbFDartHemInt = True Then
            ' Hem case: the right leg is drawn unpivoted to gdpRightDartInt1, while the left end
            ' and gdpLeftDartInt1 are pivoted before their leg is drawn.
            Call CalcFrontDartHemInt(CfHem, FSideWaist, FSideHip, FSideHem, WaistRightDart, WaistLeftDart, FLDartPoint)
            '################## Rotate To Back Part of Front Panel To Adjust To Seam Lines #######################
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
            LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt1)
            LinePt(FUDartPoint, gdpLeftDartInt1, LegLength, -dAngle, gdpLeftDartInt1)
            '#######################################################################################################
            Call DrawDartLeg(WaistRightDart, gdpRightDartInt1)
            Call DrawWaistDartLeg(WaistLeftDart, gdpLeftDartInt1)
        Else
            ' Without a hem crossing, the right leg and a vertical segment down to the fin length
            ' are drawn before pivoting. After pivoting, the left leg and the segment from the
            ' pivoted hem point back to FLDartPoint are drawn.
            Call DrawWaistDartLeg(FLDartPoint, WaistRightDart)
            gdpRightDartInt1.X = FLDartPoint.X
            gdpRightDartInt1.Y = FrontFinLength
            Call DrawWaistDartLeg(FLDartPoint, gdpRightDartInt1)
            LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
            LinePt(FUDartPoint, FLDartPoint, LegLength, -dAngle, FLDartPoint)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
            Call DrawWaistDartLeg(FLDartPoint, WaistLeftDart)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength
            LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt1)
            LinePt(FUDartPoint, gdpRightDartInt1, LegLength, -dAngle, gdpLeftDartInt1)
            Call DrawWaistDartLeg(gdpLeftDartInt1, FLDartPoint)
        End If

        ' Upper legs from the apex to both waist ends, the left one already pivoted.
        Call DrawWaistDartLeg(FUDartPoint, WaistRightDart)
        Call DrawWaistDartLeg(FUDartPoint, WaistLeftDart)

        ' For two to four torso darts only one extra dart is drawn here, 2.25 toward -X, and it
        ' pivots about dpP3 instead of the apex.
        Select Case udtStyle.NumFTorsoDarts
            Case eNumFTorsoDarts.Two, eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                WaistLeftDart.X = FUDartPoint.X - (FWDart / 2) - 2.25
                WaistLeftDart.Y = 0
                WaistRightDart.X = FUDartPoint.X + (FWDart / 2) - 2.25
                WaistRightDart.Y = 0
                'Store Bust Point & Bust Depth
                dpP3.X = -udtMeas.BustPoint
                ' dpP3 is built from udtMeas BustPoint, Cb and BustDepth and from UFDartLength;
                ' its X is negated to sit on the negative-X side.
                dpP3.Y = udtMeas.Cb + 1 - udtMeas.BustDepth - udtSetting.UFDartLength
                'First Dart Leg
                FUDartPoint.X = dpP3.X - 2.25
                ' The extra apex starts 2.25 left of and 1 below dpP3 and is itself pivoted by
                ' -dAngle about dpP3.
                FUDartPoint.Y = dpP3.Y - 1
                FLDartPoint.X = FUDartPoint.X

                LegLength = LINELENGTH(FUDartPoint, dpP3)
                'Pivot About Bust Point
                LinePt(dpP3, FUDartPoint, LegLength, -dAngle, FUDartPoint)
                ' Hem-crossing case: the waist ends and gdpRightDartInt2 and gdpLeftDartInt2 are
                ' pivoted about dpP3. This Sub does not assign the Int2 globals before this point,
                ' so they are read as they stand on entry.
                If gbFDartHemInt = True Then
                    LegLength = LINELENGTH(dpP3, WaistRightDart)
                    'Right Dart Intersection
                    LinePt(dpP3, WaistRightDart, LegLength, -dAngle, WaistRightDart)
                    LegLength = LINELENGTH(dpP3, gdpRightDartInt2)
                    LinePt(dpP3, gdpRightDartInt2, LegLength, -dAngle, gdpRightDartInt2)
                    Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)

                    LegLength = LINELENGTH(dpP3, WaistLeftDart)
                    LinePt(dpP3, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
                    LegLength = LINELENGTH(dpP3, gdpLeftDartInt2)
                    LinePt(dpP3, gdpLeftDartInt2, LegLength, -dAngle, gdpLeftDartInt2)
                    Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                    Call LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                    'Front Dart CenterLine
                    Call DrawDartCenter(FUDartPoint, WaistDartCenter)
                Else
                    ' Without a hem crossing, the right end, lower point and left end are pivoted
                    ' about dpP3, and the legs meet at the pivoted lower point.
                    LegLength = LINELENGTH(dpP3, WaistRightDart)
                    LinePt(dpP3, WaistRightDart, LegLength, -dAngle, WaistRightDart)
                    LegLength = LINELENGTH(dpP3, FLDartPoint)
                    LinePt(dpP3, FLDartPoint, LegLength, -dAngle, FLDartPoint)
                    Call DrawDartLeg(FLDartPoint, WaistRightDart)

                    LegLength = LINELENGTH(dpP3, WaistLeftDart)
                    LinePt(dpP3, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
                    Call DrawDartLeg(FLDartPoint, WaistLeftDart)
                    'Front Dart CenterLine
                    Call DrawDartCenter(FUDartPoint, FLDartPoint)
                End If
                ' Upper legs of the extra dart from its pivoted apex.
                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
        End Select

        ' GetFrontDartPoint restores the center dart's points, and the ends are rebuilt unpivoted,
        ' before the seam outlines are computed.
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
        WaistRightDart.Y = 0

        ' Seam outlines only for a positive SeamAll. Each leg is offset by taking points SeamAll
        ' in from both ends with Locate and swinging them SeamAll at plus or minus gdRAngle with
        ' LinePt. Int2 is where the right and left upper offsets meet.
        If udtSetting.SeamAll > 0 Then
            Call Locate(WaistRightDart, FUDartPoint, udtSetting.SeamAll, P0)
            Call Locate(FUDartPoint, WaistRightDart, udtSetting.SeamAll, P1)
            Call LinePt(WaistRightDart, P0, udtSetting.SeamAll, gdRAngle, P0)
            Call LinePt(FUDartPoint, P1, udtSetting.SeamAll, -gdRAngle, P1)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            ' dpP0 is a pivoted copy of the left end, so WaistLeftDart itself stays unpivoted
            ' until the branch below.
            LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, dpP0)
            Call Locate(dpP0, FUDartPoint, udtSetting.SeamAll, P2)
            Call Locate(FUDartPoint, dpP0, udtSetting.SeamAll, P3)
            Call LinePt(dpP0, P2, udtSetting.SeamAll, -gdRAngle, P2)
            Call LinePt(FUDartPoint, P3, udtSetting.SeamAll, gdRAngle, P3)
            Call FindInt(P0, P1, P2, P3, Int2)
            ' When the hem lies above the dart's lower end, lower legs head toward a point
            ' LFDartLength below the waist and stop on the horizontal line from X 0 to -FHip at
            ' the fin length. P0 and P1 are reused for that line only after Int2 was found from
            ' their offset values.
            If FrontFinLength > -udtSetting.LFDartLength Then
                dpP1.X = FUDartPoint.X
                dpP1.Y = -udtSetting.LFDartLength
                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = FrontFinLength
                Call FindInt(WaistRightDart, dpP1, P0, P1, WaistDartCenter)
                ' WaistDartCenter here holds the right leg's crossing with that line; its offset
                ' P4-P5 is drawn.
                Call Locate(WaistRightDart, WaistDartCenter, udtSetting.SeamAll, P4)
                Call Locate(WaistDartCenter, WaistRightDart, udtSetting.SeamAll, P5)
                Call LinePt(WaistRightDart, P4, udtSetting.SeamAll, -gdRAngle, P4)
                Call LinePt(WaistDartCenter, P5, udtSetting.SeamAll, gdRAngle, P5)
                Call DrawWaistDartLeg(P4, P5)

                dpP1.X = FUDartPoint.X
                dpP1.Y = -udtSetting.LFDartLength
                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = FrontFinLength
                ' The left lower leg's crossing is found before pivoting; the left end and the
                ' crossing are then both pivoted by -dAngle about the apex.
                Call FindInt(WaistLeftDart, dpP1, P0, P1, WaistDartCenter)
                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                'WaistLeftDart Rotate About FUDartPoint
                LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
                LegLength = LINELENGTH(FUDartPoint, WaistDartCenter)
                LinePt(FUDartPoint, WaistDartCenter, LegLength, -dAngle, WaistDartCenter)
                Call Locate(WaistLeftDart, WaistDartCenter, udtSetting.SeamAll, P6)
                Call Locate(WaistDartCenter, WaistLeftDart, udtSetting.SeamAll, P7)
                Call LinePt(WaistLeftDart, P6, udtSetting.SeamAll, gdRAngle, P6)
                Call LinePt(WaistDartCenter, P7, udtSetting.SeamAll, -gdRAngle, P7)
                Call DrawWaistDartLeg(P6, P7)
                '################# Obtain Intersections ###################################################
                Call FindInt(P0, P1, P4, P5, Int3)
                ' Int3 intersects the hem line with the right lower offset, and Int4 the left
                ' upper and lower offsets; the lines drawn join P4 and Int4 to Int2.
                Call FindInt(P2, P3, P6, P7, Int4)
                '##########################################################################################
                Call DrawWaistDartLeg(P4, Int2)
                Call DrawWaistDartLeg(Int4, Int2)
            Else
                ' Short-dart case: lower offsets follow the legs from the waist ends to
                ' FLDartPoint, the left ones after pivoting. Int3 and Int4 are where upper and
                ' lower offsets meet on each side.
                Call Locate(WaistRightDart, FLDartPoint, udtSetting.SeamAll, P4)
                Call Locate(FLDartPoint, WaistRightDart, udtSetting.SeamAll, P5)
                Call LinePt(WaistRightDart, P4, udtSetting.SeamAll, -gdRAngle, P4)
                Call LinePt(FLDartPoint, P5, udtSetting.SeamAll, gdRAngle, P5)

                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                'WaistLeftDart Rotate About FUDartPoint
                LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
                LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
                LinePt(FUDartPoint, FLDartPoint, LegLength, -dAngle, FLDartPoint)
                Call Locate(WaistLeftDart, FLDartPoint, udtSetting.SeamAll, P6)
                Call Locate(FLDartPoint, WaistLeftDart, udtSetting.SeamAll, P7)
                Call LinePt(WaistLeftDart, P6, udtSetting.SeamAll, gdRAngle, P6)
                Call LinePt(FLDartPoint, P7, udtSetting.SeamAll, -gdRAngle, P7)
                '################## Obtain Intersections ##############################################
                Call FindInt(P0, P1, P4, P5, Int3)
                Call FindInt(P2, P3, P6, P7, Int4)
                '#######################################################################################
                Call DrawWaistDartLeg(Int3, Int2)
                ' The outline joins Int2 to Int3 and Int4, and each of those to its lower offset
                ' end.
                Call DrawWaistDartLeg(Int3, P5)
                Call DrawWaistDartLeg(Int4, P7)
                Call DrawWaistDartLeg(Int4, Int2)
                ' Closing piece: the pivoted fin-length point below the apex is stepped SeamAll
                ' toward P0, swung by -gdRAngle and joined to P7. On the right, the point SeamAll
                ' left of the apex X at fin length is joined to P5.
                dpP0.X = FUDartPoint.X
                dpP0.Y = FrontFinLength
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, -dAngle, dpP0)
                Call Locate(dpP0, P0, udtSetting.SeamAll, P0)
                Call LinePt(dpP0, P0, udtSetting.SeamAll, -gdRAngle, P0)
                Call DrawWaistDartLeg(P0, P7)
                dpP0.X = FUDartPoint.X - udtSetting.SeamAll
                dpP0.Y = FrontFinLength
                Call DrawWaistDartLeg(dpP0, P5)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Mirror of SheathFrontDartsForWaist for the positive-X half. Pivots use +dAngle, the seam
    ''' offsets swap the sign of gdRAngle, and only exactly two torso darts produce an extra dart.
    ''' </summary>
    Friend Sub SheathRightFrontDartsForWaist(ByVal dAngle As Double)
        Dim HDart As Boolean

        HDart = False
        gbFDartHemInt = False
        Select Case giGarmentType
            Case eGarmentType.Dress, eGarmentType.Tunic
                HDart = True
            Case eGarmentType.Jumpsuit
                If udtStyle.ULength = 4 Then HDart = True
            Case eGarmentType.Overall
                If udtStyle.ULength = 0 Then HDart = True
        End Select

        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, 0)
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Waist Front Side Third Point
        FSideWaist.X = FHip - 0.75
        ' Side points on the positive-X side, with the waist point at the fin length rather than
        ' 0.
        FSideWaist.Y = FrontFinLength
        FSideHip.X = FHip
        FSideHip.Y = -udtSetting.HipDepth
        ' Per-dart width with NumFTorsoDarts as a Double divisor, as in the left-side Sub.
        FWDart = (FHip - 0.75 - FWaist) / udtStyle.NumFTorsoDarts
        If FWDart < 0.125 Then FWDart = 0.25
        ' Ends mirror the left-side Sub: here WaistLeftDart is at the larger X.
        WaistLeftDart.X = FUDartPoint.X + (FWDart / 2)
        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.X = FUDartPoint.X - (FWDart / 2)
        WaistRightDart.Y = FrontFinLength
        'Waist Front Side Hem Point
        FSideHem.X = FHip
        FSideHem.Y = SideFrontFinLength
        'Waist - Front C.L. Hem Point
        CfHem.X = 0
        CfHem.Y = FrontFinLength
        'Front Section Front Waist Dart Hem Point
        Call GetFrontDartPointHemInt(WaistRightDart, FLDartPoint, CfHem, FSideHem, FDartPt)
        If gbFDartHemInt = True Then FLDartPoint.Y = FDartPt.Y + 0.5
        If gbFDartHemInt = True Then
            ' The right leg is drawn unpivoted to gdpRightDartInt1; the left end and
            ' gdpLeftDartInt1 pivot by +dAngle before their leg is drawn.
            Call CalcFrontDartHemInt(CfHem, FSideWaist, FSideHip, FSideHem, WaistRightDart, WaistLeftDart, FLDartPoint)
            Call DrawDartLeg(WaistRightDart, gdpRightDartInt1)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
            LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt1)
            LinePt(FUDartPoint, gdpLeftDartInt1, LegLength, dAngle, gdpLeftDartInt1)
            Call DrawWaistDartLeg(WaistLeftDart, gdpLeftDartInt1)
        Else
            ' Without a hem crossing, the same sequence as the left-side Sub is run with +dAngle.
            Call DrawWaistDartLeg(FLDartPoint, WaistRightDart)
            gdpRightDartInt1.X = FLDartPoint.X
            gdpRightDartInt1.Y = FrontFinLength
            Call DrawWaistDartLeg(FLDartPoint, gdpRightDartInt1)
            LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
            LinePt(FUDartPoint, FLDartPoint, LegLength, dAngle, FLDartPoint)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
            Call DrawWaistDartLeg(FLDartPoint, WaistLeftDart)
            dpP0.X = FUDartPoint.X
            dpP0.Y = FrontFinLength
            LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt1)
            LinePt(FUDartPoint, gdpRightDartInt1, LegLength, dAngle, gdpLeftDartInt1)
            Call DrawWaistDartLeg(gdpLeftDartInt1, FLDartPoint)
        End If
        ' Only for exactly two torso darts. Both body-side cases put the ends 2.25 toward +X, at
        ' the same positions.
        If udtStyle.NumFTorsoDarts = 2 Then
            Select Case giFBodySide
                Case 0
                    WaistRightDart.X = FUDartPoint.X - (FWDart / 2) + 2.25
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.X = FUDartPoint.X + (FWDart / 2) + 2.25
                    WaistLeftDart.Y = FrontFinLength
                Case 1
                    WaistRightDart.X = FUDartPoint.X - (FWDart / 2) + 2.25
                    WaistRightDart.Y = FrontFinLength
                    WaistLeftDart.X = FUDartPoint.X + (FWDart / 2) + 2.25
                    WaistLeftDart.Y = FrontFinLength
            End Select
            FUDartPoint.X = FUDartPoint.X + 2.25
            ' The extra apex sits 2.25 right of the center apex and UFDartLength plus 1 lower, and
            ' its lower point at -LFDartLength.
            FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength - 1
            FLDartPoint.X = FUDartPoint.X
            FLDartPoint.Y = -udtSetting.LFDartLength
            LegLength = LINELENGTH(FUDartPoint, FUDartPoint)
            LinePt(FUDartPoint, FUDartPoint, LegLength, dAngle, FUDartPoint)
            ' When the hem is above -LFDartLength, the pivoted legs end at gdpRightDartInt2 and
            ' gdpLeftDartInt2 as they stand on entry; otherwise they end at the pivoted
            ' FLDartPoint.
            If FrontFinLength > -udtSetting.LFDartLength Then
                LegLength = LINELENGTH(FUDartPoint, WaistRightDart)
                LinePt(FUDartPoint, WaistRightDart, LegLength, dAngle, WaistRightDart)
                LegLength = LINELENGTH(FUDartPoint, gdpRightDartInt2)
                LinePt(FUDartPoint, gdpRightDartInt2, LegLength, dAngle, gdpRightDartInt2)
                Call DrawDartLeg(WaistRightDart, gdpRightDartInt2)

                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
                LegLength = LINELENGTH(FUDartPoint, gdpLeftDartInt2)
                LinePt(FUDartPoint, gdpLeftDartInt2, LegLength, dAngle, gdpLeftDartInt2)
                Call DrawDartLeg(WaistLeftDart, gdpLeftDartInt2)
                Call LocateMid(gdpRightDartInt2, gdpLeftDartInt2, WaistDartCenter)
                'Front Dart CenterLine
                Call DrawDartLeg(FUDartPoint, WaistDartCenter)
            Else
                LegLength = LINELENGTH(FUDartPoint, WaistRightDart)
                LinePt(FUDartPoint, WaistRightDart, LegLength, dAngle, WaistRightDart)
                LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
                LinePt(FUDartPoint, FLDartPoint, LegLength, dAngle, FLDartPoint)
                Call DrawDartLeg(FLDartPoint, WaistRightDart)

                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
                Call DrawDartLeg(FLDartPoint, WaistLeftDart)
                'Front Dart CenterLine
                Call DrawDartLeg(FUDartPoint, FLDartPoint)
            End If
        End If

        ' Upper legs from the current apex to both current ends.
        Call DrawDartLeg(FUDartPoint, WaistRightDart)
        Call DrawDartLeg(FUDartPoint, WaistLeftDart)
        ' Restores the center dart's points and unpivoted ends before the seam outlines.
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)

        WaistLeftDart.X = FUDartPoint.X + (FWDart / 2)
        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.X = FUDartPoint.X - (FWDart / 2)
        WaistRightDart.Y = FrontFinLength

        ' Seam outlines as in the left-side Sub, with the signs of dAngle and gdRAngle reversed.
        If udtSetting.SeamAll > 0 Then
            Call Locate(WaistRightDart, FUDartPoint, udtSetting.SeamAll, P0)
            Call Locate(FUDartPoint, WaistRightDart, udtSetting.SeamAll, P1)
            Call LinePt(WaistRightDart, P0, udtSetting.SeamAll, -gdRAngle, P0)
            Call LinePt(FUDartPoint, P1, udtSetting.SeamAll, gdRAngle, P1)
            LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
            LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, dpP0)
            Call Locate(dpP0, FUDartPoint, udtSetting.SeamAll, P2)
            Call Locate(FUDartPoint, dpP0, udtSetting.SeamAll, P3)
            Call LinePt(dpP0, P2, udtSetting.SeamAll, gdRAngle, P2)
            Call LinePt(FUDartPoint, P3, udtSetting.SeamAll, -gdRAngle, P3)
            Call FindInt(P0, P1, P2, P3, Int2)
            ' The hem-line case again uses P0 and P1 as the line from X 0 to -FHip at the fin
            ' length, after Int2 was found.
            If FrontFinLength > -udtSetting.LFDartLength Then
                dpP1.X = FUDartPoint.X
                dpP1.Y = -udtSetting.LFDartLength
                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = FrontFinLength
                Call FindInt(WaistRightDart, dpP1, P0, P1, WaistDartCenter)
                Call Locate(WaistRightDart, WaistDartCenter, udtSetting.SeamAll, P4)
                Call Locate(WaistDartCenter, WaistRightDart, udtSetting.SeamAll, P5)
                Call LinePt(WaistRightDart, P4, udtSetting.SeamAll, gdRAngle, P4)
                Call LinePt(WaistDartCenter, P5, udtSetting.SeamAll, -gdRAngle, P5)
                Call DrawWaistDartLeg(P4, P5)

                dpP1.X = FUDartPoint.X
                dpP1.Y = -udtSetting.LFDartLength
                P0.X = 0
                P0.Y = FrontFinLength
                P1.X = -FHip
                P1.Y = FrontFinLength
                Call FindInt(WaistLeftDart, dpP1, P0, P1, WaistDartCenter)
                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                'WaistLeftDart Rotate About FUDartPoint
                LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
                LegLength = LINELENGTH(FUDartPoint, WaistDartCenter)
                LinePt(FUDartPoint, WaistDartCenter, LegLength, dAngle, WaistDartCenter)
                Call Locate(WaistLeftDart, WaistDartCenter, udtSetting.SeamAll, P6)
                Call Locate(WaistDartCenter, WaistLeftDart, udtSetting.SeamAll, P7)
                Call LinePt(WaistLeftDart, P6, udtSetting.SeamAll, -gdRAngle, P6)
                Call LinePt(WaistDartCenter, P7, udtSetting.SeamAll, gdRAngle, P7)
                Call DrawWaistDartLeg(P6, P7)
                '################# Obtain Intersections ###################################################
                Call FindInt(P0, P1, P4, P5, Int3)
                Call FindInt(P2, P3, P6, P7, Int4)
                '##########################################################################################
                Call DrawWaistDartLeg(P4, Int2)
                Call DrawWaistDartLeg(Int4, Int2)
            Else
                ' Short-dart case, mirrored.
                Call Locate(WaistRightDart, FLDartPoint, udtSetting.SeamAll, P4)
                Call Locate(FLDartPoint, WaistRightDart, udtSetting.SeamAll, P5)
                Call LinePt(WaistRightDart, P4, udtSetting.SeamAll, gdRAngle, P4)
                Call LinePt(FLDartPoint, P5, udtSetting.SeamAll, -gdRAngle, P5)

                LegLength = LINELENGTH(FUDartPoint, WaistLeftDart)
                'WaistLeftDart Rotate About FUDartPoint
                LinePt(FUDartPoint, WaistLeftDart, LegLength, dAngle, WaistLeftDart)
                LegLength = LINELENGTH(FUDartPoint, FLDartPoint)
                LinePt(FUDartPoint, FLDartPoint, LegLength, dAngle, FLDartPoint)
                Call Locate(WaistLeftDart, FLDartPoint, udtSetting.SeamAll, P6)
                Call Locate(FLDartPoint, WaistLeftDart, udtSetting.SeamAll, P7)
                Call LinePt(WaistLeftDart, P6, udtSetting.SeamAll, -gdRAngle, P6)
                Call LinePt(FLDartPoint, P7, udtSetting.SeamAll, gdRAngle, P7)
                '################## Obtain Intersections ##############################################
                Call FindInt(P0, P1, P4, P5, Int3)
                Call FindInt(P2, P3, P6, P7, Int4)
                '#######################################################################################
                Call DrawWaistDartLeg(Int3, Int2)
                Call DrawWaistDartLeg(Int3, P5)
                Call DrawWaistDartLeg(Int4, P7)
                Call DrawWaistDartLeg(Int4, Int2)
                ' Closing piece on this side: the fin-length point SeamAll right of the apex X is
                ' joined to P5.
                dpP0.X = FUDartPoint.X
                dpP0.Y = FrontFinLength
                LegLength = LINELENGTH(FUDartPoint, dpP0)
                LinePt(FUDartPoint, dpP0, LegLength, dAngle, dpP0)
                Call Locate(dpP0, P0, udtSetting.SeamAll, P0)
                Call LinePt(dpP0, P0, udtSetting.SeamAll, gdRAngle, P0)
                Call DrawWaistDartLeg(P0, P7)
                dpP0.X = FUDartPoint.X + udtSetting.SeamAll
                dpP0.Y = FrontFinLength
                Call DrawWaistDartLeg(dpP0, P5)
            End If
        End If

    End Sub

    ''' <summary>
    ''' Draws peplum front darts on waist ends given by the caller: the center dart from a lowered
    ''' apex, then side darts each FDartaAdj further toward -X and shorter. FUDartPoint, FWaist and
    ''' FHip are parameters that hide the module fields. WaistRightDart and WaistLeftDart are ByRef,
    ''' so after return the caller holds the ends of the last dart drawn.
    ''' </summary>
    Friend Sub PeplumFrontWaistDarts(ByVal FUDartPoint As Point2d, ByVal FWaist As Double, ByVal FHip As Double, _
                ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim FNDartLength As Double, FDartaAdj As Double    'Front Dart Length And Adjustment

        ' Pleated styles go to PeplumFrontWaistPleats with the same arguments, so the ByRef ends
        ' are updated there instead.
        If udtStyle.FWaistPleats Then
            PeplumFrontWaistPleats(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)

            Exit Sub
        End If
        ' GetDressWaistLength supplies FrontFinLength, which becomes the lower end of each center
        ' line.
        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        FWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X)
        If FWDart < 0.125 Then FWDart = 0.25
        ' The apex is lowered by UFDartLength from the given point; FLDartPoint shares its X at
        ' the front fin length.
        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = FrontFinLength
        ' Plain and Raw skip the center dart; all other values draw it.
        Select Case udtStyle.FDarts
            Case eDarts.Plain, eDarts.Raw
                'Do Nothing
            Case Else
                'Front Waist Dart Legs
                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
                'Front Waist Dart CenterLine
                Call DrawDartCenter(FUDartPoint, FLDartPoint)
        End Select
        'Waist Front Side Darts
        Select Case udtStyle.NumFTorsoDarts
            ' Same step and shortening table as the sheath front darts.
            Case 2
                'Two Dart Leg Lines
                FDartaAdj = 2.25
                FNDartLength = 1
            Case 3
                'Three Dart Leg Lines
                FDartaAdj = 1.75
                FNDartLength = 0.75
            Case 4
                'Four Dart Leg Lines
                FDartaAdj = 1.25
                FNDartLength = 0.5
        End Select
        Select Case udtStyle.NumFTorsoDarts
            ' There is no body-side switch here; side darts always step toward -X. With step 2.25,
            ' ends -3.5 and -2.5 become -5.75 and -4.75, and the apex drops by 1.
            Case eNumFTorsoDarts.Two, eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                WaistRightDart.X = WaistRightDart.X - FDartaAdj
                FUDartPoint.X = FUDartPoint.X - FDartaAdj
                FUDartPoint.Y = FUDartPoint.Y - FNDartLength
                FLDartPoint.X = FUDartPoint.X
                'Two Dart Legs
                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
                'Front Waist Dart CenterLine
                Call DrawDartCenter(FUDartPoint, FLDartPoint)
        End Select
        ' Third dart for three or four. With step 1.75 and center ends -3.5 and -2.5, this dart
        ' spans -7 to -6.
        Select Case udtStyle.NumFTorsoDarts
            Case eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                WaistRightDart.X = WaistRightDart.X - FDartaAdj
                FUDartPoint.X = FUDartPoint.X - FDartaAdj
                FUDartPoint.Y = FUDartPoint.Y - FNDartLength
                FLDartPoint.X = FUDartPoint.X
                'Two Dart Legs
                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
                'Front Waist Dart CenterLine
                Call DrawDartCenter(FUDartPoint, FLDartPoint)
        End Select
        ' Fourth dart only for four, one more step of 1.25 and 0.5 lower.
        Select Case udtStyle.NumFTorsoDarts
            Case eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                WaistRightDart.X = WaistRightDart.X - FDartaAdj
                FUDartPoint.X = FUDartPoint.X - FDartaAdj
                FUDartPoint.Y = FUDartPoint.Y - FNDartLength
                FLDartPoint.X = FUDartPoint.X
                'Two Dart Legs
                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
                'Front Waist Dart CenterLine
                Call DrawDartCenter(FUDartPoint, FLDartPoint)
        End Select

    End Sub

    ''' <summary>
    ''' Peplum back darts. It refreshes BUDartPoint with GetBackDartPoint and sends pleated styles
    ''' to PeplumBackWaistPleats with that point. Otherwise it draws the center dart on the caller's
    ''' ends, moved to the back fin length, and steps side darts toward +X by the back gap rule. The
    ''' ByRef ends return holding the last dart.
    ''' </summary>
    Friend Sub PeplumBackWaistDarts(ByVal BWaist As Double, ByVal BHip As Double, _
                ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim FNDartLength As Double, FBackDart As Double    'Back Dart Length And Adjustment

        ' Runs before the pleat check, so the pleat Sub also receives the refreshed point.
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        If udtStyle.BWaistPleats Then
            PeplumBackWaistPleats(BUDartPoint, BWaist, BHip, WaistRightDart, WaistLeftDart)

            Exit Sub
        End If
        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        ' Width is the gap between the given ends, floored to 0.25 when under 0.125.
        BWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X)
        If BWDart < 0.125 Then BWDart = 0.25
        BUDartPoint.Y = BUDartPoint.Y - udtSetting.UBDartLength
        ' The center line ends and both waist ends move to the back fin length.
        BLDartPoint.Y = BackFinLength
        WaistLeftDart.Y = BackFinLength
        WaistRightDart.Y = BackFinLength
        Select Case udtStyle.BDarts
            Case eDarts.Plain, eDarts.Raw
                'Do Nothing
            Case Else
                'Back Waist Dart Legs
                Call DrawDartLeg(BUDartPoint, WaistRightDart)
                Call DrawDartLeg(BUDartPoint, WaistLeftDart)
                'Back Waist Dart CenterLine
                Call DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select
        'Waist Back Side Darts
        Select Case udtStyle.NumBTorsoDarts
            ' Gaps of 2, 1.5 or 1 between darts, shortening 1, 0.75 or 0.5.
            Case 2
                'Two Dart Leg Lines
                FBackDart = 2
                FNDartLength = 1
            Case 3
                'Three Dart Leg Lines
                FBackDart = 1.5
                FNDartLength = 0.75
            Case 4
                'Four Dart Leg Lines
                FBackDart = 1
                FNDartLength = 0.5
        End Select
        ' Only the apex moves down; BLDartPoint keeps the fin length, so every center line ends at
        ' the same level.
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        Select Case udtStyle.NumBTorsoDarts
            ' Side darts start FBackDart beyond the previous right end: right -8, gap 2 and width
            ' 1 give left -6, right -5, apex X -5.5.
            Case eNumBTorsoDarts.Two, eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FBackDart
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                'Two Dart Leg Lines
                Call DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call DrawDartLeg(BUDartPoint, WaistRightDart)
                'Back Waist Dart CenterLine
                Call DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select
        ' Third dart for three or four, again measured from the previous right end.
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        Select Case udtStyle.NumBTorsoDarts
            Case eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FBackDart
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                'Two Dart Leg Lines
                Call DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call DrawDartLeg(BUDartPoint, WaistRightDart)
                'Back Waist Dart CenterLine
                Call DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select
        ' Fourth dart only for four.
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        Select Case udtStyle.NumBTorsoDarts
            Case eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FBackDart
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                'Two Dart Leg Lines
                Call DrawDartLeg(BUDartPoint, WaistLeftDart)
                Call DrawDartLeg(BUDartPoint, WaistRightDart)
                'Back Waist Dart CenterLine
                Call DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select

    End Sub

    ''' <summary>
    ''' Lining version of the front darts. It recentres the caller's ends on the given apex and
    ''' draws the center dart, then exactly one extra dart 2.25 toward -X and 1 shorter, regardless
    ''' of NumFTorsoDarts.
    ''' </summary>
    Friend Sub PeplumLiningFrontWaistDarts(ByVal FUDartPoint As Point2d, ByVal FWaist As Double, ByVal FHip As Double, _
                ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim FNDartLength As Double, FDartaAdj As Double    'Front Dart Length And Adjustment

        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        ' Width is the gap between the given ends, floored when under 0.125. The ends are then
        ' rebuilt symmetrically about FUDartPoint.X, keeping the caller's Y: ends -4 and -2.8 with
        ' apex X -3 give width 1.2 and new ends -3.6 and -2.4.
        FWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X) / 1
        If FWDart < 0.125 Then FWDart = 0.25
        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = FrontFinLength
        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
        WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)

        Select Case udtStyle.FDarts
            Case eDarts.Plain, eDarts.Raw
                'Do Nothing
            Case Else
                'Front Waist Dart Legs
                Call DrawDartLeg(FUDartPoint, WaistRightDart)
                Call DrawDartLeg(FUDartPoint, WaistLeftDart)
                'Front Waist Dart CenterLine
                Call DrawDartCenter(FUDartPoint, FLDartPoint)
        End Select

        'Waist Front Side Darts
        '=========Front Line (Additional) ============
        FDartaAdj = 2.25
        ' The extra dart in that example spans -5.85 to -4.65; the ByRef ends return with these
        ' values.
        FNDartLength = 1
        WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
        WaistRightDart.X = WaistRightDart.X - FDartaAdj
        FUDartPoint.X = FUDartPoint.X - FDartaAdj
        FUDartPoint.Y = FUDartPoint.Y - FNDartLength
        FLDartPoint.X = FUDartPoint.X
        'Two Dart Legs
        Call DrawDartLeg(FUDartPoint, WaistRightDart)
        Call DrawDartLeg(FUDartPoint, WaistLeftDart)
        'Front Waist Dart CenterLine
        Call DrawDartCenter(FUDartPoint, FLDartPoint)

    End Sub

    ''' <summary>
    ''' Lining version of the back darts. It recentres the ends on BUDartPoint with the right end at
    ''' the smaller X and draws the center dart. Then it adds one extra dart whose left end lies 2
    ''' plus the width beyond the center's right end.
    ''' </summary>
    Friend Sub PeplumLiningBackWaistDarts(ByVal BWaist As Double, ByVal BHip As Double, _
                ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim FNDartLength As Double, FDartaAdj As Double    'Back Dart Length And Adjustment

        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        ' Width from the given ends, floored to 0.25 when under 0.125.
        BWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X) / 1
        If BWDart < 0.125 Then BWDart = 0.25
        BUDartPoint.Y = BUDartPoint.Y - udtSetting.UBDartLength
        BLDartPoint.Y = BackFinLength
        ' Right end at the smaller X; both ends and the center line's lower end move to the back
        ' fin length.
        WaistRightDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.X = BUDartPoint.X + (BWDart / 2)
        WaistLeftDart.Y = BackFinLength
        WaistRightDart.Y = BackFinLength
        Select Case udtStyle.BDarts
            Case eDarts.Plain, eDarts.Raw
                'Do Nothing
            Case Else
                'Back Waist Dart Legs
                Call DrawDartLeg(BUDartPoint, WaistRightDart)
                Call DrawDartLeg(BUDartPoint, WaistLeftDart)
                'Back Waist Dart CenterLine
                Call DrawDartCenter(BUDartPoint, BLDartPoint)
        End Select
        'Waist Back Side Darts
        '=========Back Line (Additional) ============
        FDartaAdj = 2 + BWDart
        ' With apex X -6 and width 1, the center ends are right -6.5 and left -5.5. The extra dart
        ' then gets left -3.5, right -2.5 and apex X -3, leaving a gap of 2 after the center
        ' dart's left end.
        FNDartLength = 1
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        WaistLeftDart.X = WaistRightDart.X + FDartaAdj
        WaistRightDart.X = WaistLeftDart.X + BWDart
        BUDartPoint.X = WaistLeftDart.X + BWDart / 2
        BLDartPoint.X = WaistLeftDart.X + BWDart / 2
        'Back Dart Legs
        Call DrawDartLeg(BUDartPoint, WaistLeftDart)
        Call DrawDartLeg(BUDartPoint, WaistRightDart)
        'Back Waist Dart CenterLine
        Call DrawDartCenter(BUDartPoint, BLDartPoint)

    End Sub

    ''' <summary>
    ''' Peplum front pleats: parallel legs half the width either side of the apex, and side pleats
    ''' stepped toward -X. The caller's ends move to the front fin length only after the center
    ''' pleat is drawn, so that pleat uses the Y they arrived with.
    ''' </summary>
    Friend Sub PeplumFrontWaistPleats(ByVal FUDartPoint As Point2d, ByVal FWaist As Double, ByVal FHip As Double, _
                ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim FNDartLength As Double, FDartaAdj As Double    'Front Dart Length And Adjustment
        Dim FdpP3 As Point2d

        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength
        FLDartPoint.X = FUDartPoint.X
        FLDartPoint.Y = FrontFinLength
        ' Width is the gap between the given ends, floored to 0.25 when under 0.125.
        FWDart = Math.Abs(WaistLeftDart.X - WaistRightDart.X)
        If FWDart < 0.125 Then FWDart = 0.25
        Select Case udtStyle.FDarts
            Case eDarts.Plain, eDarts.Raw
                'Do Nothing
            Case Else
                'Front Waist Dart Legs
                FdpP3.X = FUDartPoint.X + (FWDart / 2)
                ' Legs start at the apex Y and are vertical when the given ends are centered on
                ' the apex X.
                FdpP3.Y = FUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = FUDartPoint.X - (FWDart / 2)
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
        End Select
        'Waist Front Side Pleats
        Select Case udtStyle.NumFTorsoDarts
            Case 2
                'Two Dart Leg Lines
                FDartaAdj = 2.25
                FNDartLength = 1
            Case 3
                'Three Dart Leg Lines
                FDartaAdj = 1.75
                FNDartLength = 0.75
            Case 4
                'Four Dart Leg Lines
                FDartaAdj = 1.25
                FNDartLength = 0.5
        End Select
        ' From here on both ends sit at FrontFinLength, and the ByRef ends return at that Y.
        WaistLeftDart.Y = FrontFinLength
        WaistRightDart.Y = FrontFinLength
        Select Case udtStyle.NumFTorsoDarts
            ' Second pleat: ends and apex step FDartaAdj toward -X and the apex drops by
            ' FNDartLength; ends -3.5 and -2.5 with step 2.25 become -5.75 and -4.75.
            Case eNumFTorsoDarts.Two, eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                WaistRightDart.X = WaistRightDart.X - FDartaAdj
                FUDartPoint.X = FUDartPoint.X - FDartaAdj
                FLDartPoint.X = FUDartPoint.X
                FUDartPoint.Y = FUDartPoint.Y - FNDartLength
                'Two Dart Legs
                FdpP3.X = FUDartPoint.X + (FWDart / 2)
                FdpP3.Y = FUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = FUDartPoint.X - (FWDart / 2)
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
        End Select
        ' Third pleat for three or four, one more step.
        Select Case udtStyle.NumFTorsoDarts
            Case eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                WaistRightDart.X = WaistRightDart.X - FDartaAdj
                FUDartPoint.X = FUDartPoint.X - FDartaAdj
                FUDartPoint.Y = FUDartPoint.Y - FNDartLength
                FLDartPoint.X = FUDartPoint.X
                'Two Dart Legs
                FdpP3.X = FUDartPoint.X + (FWDart / 2)
                FdpP3.Y = FUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = FUDartPoint.X - (FWDart / 2)
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
        End Select
        ' Fourth pleat only for four.
        Select Case udtStyle.NumFTorsoDarts
            Case eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartaAdj
                WaistRightDart.X = WaistRightDart.X - FDartaAdj
                FUDartPoint.X = FUDartPoint.X - FDartaAdj
                FUDartPoint.Y = FUDartPoint.Y - FNDartLength
                FLDartPoint.X = FUDartPoint.X
                'Two Dart Legs
                FdpP3.X = FUDartPoint.X + (FWDart / 2)
                FdpP3.Y = FUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = FUDartPoint.X - (FWDart / 2)
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                dpP1.X = FUDartPoint.X
                dpP1.Y = WaistRightDart.Y
                'Front Waist Dart CenterLine
                Call DrawDartLeg(FUDartPoint, dpP1)
        End Select

    End Sub

    ''' <summary>
    ''' Peplum back pleats. BUDartPoint is a parameter here and is lowered by UBDartLength, while
    ''' BLDartPoint is the module field. Side pleats follow the back gap rule toward +X, and the
    ''' ByRef ends return holding the last pleat.
    ''' </summary>
    Friend Sub PeplumBackWaistPleats(ByVal BUDartPoint As Point2d, ByVal BWaist As Double, ByVal BHip As Double, _
                ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d)
        Dim FNDartLength As Double, FDartaAdj As Double    'Back Dart Length And Adjustment
        Dim FdpP3 As Point2d

        Call GetDressWaistLength(FrontFinLength, BackFinLength)
        ' Apex lowered by UBDartLength; BLDartPoint takes the back fin length.
        BUDartPoint.Y = BUDartPoint.Y - udtSetting.UBDartLength
        BLDartPoint.Y = BackFinLength
        ' Width is the gap between the given ends, floored to 0.25 when under 0.125.
        BWDart = Math.Abs(WaistRightDart.X - WaistLeftDart.X)
        If BWDart < 0.125 Then BWDart = 0.25
        Select Case udtStyle.BDarts
            Case eDarts.Plain, eDarts.Raw
                'Do Nothing
            Case Else
                'Back Waist Dart Legs
                FdpP3.X = BUDartPoint.X + (BWDart / 2)
                ' Parallel legs start half the width either side of the apex X at the apex Y.
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = BUDartPoint.X - (BWDart / 2)
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                'Back Waist Dart CenterLine
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)
        End Select
        'Waist Back Side Pleats
        Select Case udtStyle.NumBTorsoDarts
            Case 2
                'Two Dart Leg Lines
                FDartaAdj = 2
                FNDartLength = 1
            Case 3
                'Three Dart Leg Lines
                FDartaAdj = 1.5
                FNDartLength = 0.75
            Case 4
                'Four Dart Leg Lines
                FDartaAdj = 1
                FNDartLength = 0.5
        End Select
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        ' Both ends move to the back fin length only after the center pleat, so that pleat uses
        ' the caller's Y.
        WaistLeftDart.Y = BackFinLength
        WaistRightDart.Y = BackFinLength
        Select Case udtStyle.NumBTorsoDarts
            ' The next pleat starts FDartaAdj beyond the previous right end: right -8, gap 2 and
            ' width 1 give left -6, right -5, apex X -5.5.
            Case eNumBTorsoDarts.Two, eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FDartaAdj
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                FdpP3.X = BUDartPoint.X + (BWDart / 2)
                FdpP3.Y = BUDartPoint.Y
                'Two Dart Leg Lines
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = BUDartPoint.X - (BWDart / 2)
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                'Back Waist Dart CenterLine
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)
        End Select
        ' Third pleat for three or four.
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        Select Case udtStyle.NumBTorsoDarts
            Case eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FDartaAdj
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                FdpP3.X = BUDartPoint.X + (BWDart / 2)
                FdpP3.Y = BUDartPoint.Y
                'Two Dart Leg Lines
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = BUDartPoint.X - (BWDart / 2)
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                'Back Waist Dart CenterLine
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)
        End Select
        ' Fourth pleat only for four.
        BUDartPoint.Y = BUDartPoint.Y - FNDartLength
        Select Case udtStyle.NumBTorsoDarts
            Case eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FDartaAdj
                WaistRightDart.X = WaistLeftDart.X + BWDart
                BUDartPoint.X = WaistLeftDart.X + BWDart / 2
                BLDartPoint.X = WaistLeftDart.X + BWDart / 2
                FdpP3.X = BUDartPoint.X + (BWDart / 2)
                FdpP3.Y = BUDartPoint.Y
                'Two Dart Leg Lines
                Call DrawDartLeg(FdpP3, WaistRightDart)
                FdpP3.X = BUDartPoint.X - (BWDart / 2)
                FdpP3.Y = BUDartPoint.Y
                Call DrawDartLeg(FdpP3, WaistLeftDart)
                'Back Waist Dart CenterLine
                dpP0.X = BUDartPoint.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(BUDartPoint, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Draws front waist darts at the SkirtFinLength level: a center dart with its apex
    ''' LFDartLength below that level, then up to three more darts stepped toward -X. Each further
    ''' apex sits 0.25 higher than the last, so the darts get shorter.
    ''' </summary>
    Friend Sub DressFrontWaistDarts()
        Dim FDartAdj As Double    'Front Dart Adjustment
        Dim FSkirtLength As Double

        ' Read before the pleat check; DressFrontWaistPleats reads the same setting itself.
        FSkirtLength = udtSetting.SkirtFinLength
        If udtStyle.FWaistPleats Then
            DressFrontWaistPleats()

            Exit Sub
        End If

        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Waist Front Side Third Point
        FSideWaist.X = -(FHip - 0.75)
        ' Side points stored relative to the skirt level, with the hip HipDepth below it.
        FSideWaist.Y = FSkirtLength
        FSideHip.X = -FHip
        FSideHip.Y = FSkirtLength - udtSetting.HipDepth
        'Store To Original Dart Width
        FDartAdj = GetFrontDartWidth(FWaist, FHip)
        ' GetFrontDartWidth runs first for the torso-dart width and also writes FWDart.
        ' GetFrontWaistDartWidth then overwrites FWDart with the waist-dart width, so the order of
        ' these two calls matters.
        FWDart = GetFrontWaistDartWidth(FWaist, FHip)
        If FWDart < 0.125 Then FWDart = 0.25
        ' The right end sits where a centered torso dart would end, and the waist dart reaches
        ' FWDart to the left of it. Apex X -3, torso width 1.2 and waist width 0.8 give right -2.4
        ' and left -3.2.
        WaistRightDart.X = FUDartPoint.X + (FDartAdj / 2)
        WaistLeftDart.X = WaistRightDart.X - FWDart
        'Waist Front Side Dart Legs
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        WaistLeftDart.Y = FSkirtLength
        WaistRightDart.Y = FSkirtLength
        ' Apex LFDartLength below the skirt level: level 20 and length 5 give 15.
        WaistDartCenter.Y = FSkirtLength - udtSetting.LFDartLength
        Call DrawDartLeg(WaistDartCenter, WaistRightDart)
        Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
        'Waist Front Side Dart CenterLine
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        Call DrawDartCenter(dpP0, WaistDartCenter)

        ' FDartAdj is reused as the step between darts: 2.25, 1.75 or 1.25 for two, three or four
        ' waist darts.
        Select Case udtStyle.NumFWaistDarts
            Case 2
                'Two Dart Leg Lines
                FDartAdj = 2.25
            Case 3
                'Three Dart Leg Lines
                FDartAdj = 1.75
            Case 4
                'Four Dart Leg Lines
                FDartAdj = 1.25
        End Select
        Select Case udtStyle.NumFWaistDarts
            ' Counts are compared with the torso-dart enum values. The second dart's apex is 0.25
            ' higher, 15.25 in the example; the third uses 0.5 and the fourth 0.75.
            Case eNumFTorsoDarts.Two, eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                WaistRightDart.X = WaistRightDart.X - FDartAdj
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LFDartLength + 0.25
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                'Waist Front Side Dart CenterLine
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP1, WaistDartCenter)
        End Select
        ' Third dart, another step toward -X with its apex 0.5 above the base level.
        Select Case udtStyle.NumFWaistDarts
            Case eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                WaistRightDart.X = WaistRightDart.X - FDartAdj
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LFDartLength + 0.5
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                'Waist Front Side Dart CenterLine
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP1, WaistDartCenter)
        End Select
        ' Fourth dart, apex 0.75 above the base level.
        Select Case udtStyle.NumFWaistDarts
            Case eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                WaistRightDart.X = WaistRightDart.X - FDartAdj
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LFDartLength + 0.75
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                'Waist Front Side Dart CenterLine
                dpP1.X = WaistDartCenter.X
                dpP1.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP1, WaistDartCenter)
        End Select

    End Sub

    ''' <summary>
    ''' Draws back waist darts at the SkirtFinLength level. The center dart is placed at
    ''' BTorsoDartPosition from gdBodyWidth, and further darts follow the back gap rule toward +X,
    ''' each apex 0.25 higher than the last.
    ''' </summary>
    Friend Sub DressBackWaistDarts()
        Dim FBackDart As Double    'Back Dart Adjustment
        Dim FSkirtLength As Double

        FSkirtLength = udtSetting.SkirtFinLength
        If udtStyle.BWaistPleats Then
            DressBackWaistPleats()

            Exit Sub
        End If

        'Waist - Back Pivot Front Point
        FBackDart = udtMeas.Cb * 0.44
        ' FBackDart starts from Cb and is replaced by the gap table before any side dart uses it.
        Call GetEmpireFinLength(0, CbWaistPt.Y)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Store To Original Dart Width
        BWDart = GetBackWaistDartWidth(BWaist, BHip)
        ' Width from GetBackWaistDartWidth, floored to 0.25 when under 0.125.
        If BWDart < 0.125 Then BWDart = 0.25
        ' Ends straddle -(gdBodyWidth - BTorsoDartPosition), with the left one nearer X 0. Body
        ' width 20, position 4 and width 1 give left -15.5 and right -16.5. The apex takes
        ' BUDartPoint.X, which need not equal that center.
        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition - (BWDart / 2))
        WaistLeftDart.Y = FSkirtLength
        WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition + (BWDart / 2))
        WaistRightDart.Y = FSkirtLength
        ' The apex lies LBDartLength below the skirt level.
        WaistDartCenter.X = BUDartPoint.X
        WaistDartCenter.Y = FSkirtLength - udtSetting.LBDartLength

        'Waist Back Side Dart Legs
        Call DrawDartLeg(WaistDartCenter, WaistRightDart)
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistLeftDart.Y
        Call DrawDartCenter(dpP0, WaistDartCenter)
        Call DrawDartLeg(WaistDartCenter, WaistLeftDart)

        ' Gaps of 2, 1.5 or 1 for two, three or four waist darts; other counts keep the Cb-based
        ' value and no side dart is drawn.
        Select Case udtStyle.NumBWaistDarts
            Case 2
                FBackDart = 2   'Two Dart Leg Lines
            Case 3
                FBackDart = 1.5
            Case 4
                FBackDart = 1
        End Select

        'Waist Back Side Dart Legs
        Select Case udtStyle.NumBWaistDarts
            ' Each further dart begins FBackDart beyond the previous right end. From right -16.5
            ' with gap 2 and width 1 the next spans -14.5 to -13.5, its apex 0.25 above the base.
            Case eNumBTorsoDarts.Two, eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FBackDart
                WaistRightDart.X = WaistLeftDart.X + BWDart
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LBDartLength + 0.25
                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)

                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select

        ' Third dart, apex 0.5 above the base level.
        Select Case udtStyle.NumBWaistDarts
            Case eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FBackDart
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LBDartLength + 0.5
                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                'Waist Back Side Dart CenterLine
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        ' Fourth dart, apex 0.75 above the base level.
        Select Case udtStyle.NumBWaistDarts
            Case eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FBackDart
                WaistRightDart.X = WaistLeftDart.X + BWDart
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LBDartLength + 0.75
                Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                'Waist Back Side Dart CenterLine
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistLeftDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select

    End Sub

    ''' <summary>
    ''' Pleat version of DressFrontWaistDarts with the same widths and positions. Each pleat is two
    ''' vertical lines from the waist ends down to the apex level, plus a center line.
    ''' </summary>
    Friend Sub DressFrontWaistPleats()
        Dim FDartAdj As Double    'Front Dart Adjustment
        Dim FSkirtLength As Double

        ' The skirt level is read here because the dart Sub's copy is not passed in.
        FSkirtLength = udtSetting.SkirtFinLength
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Waist Front Side Third Point
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = FSkirtLength
        FSideHip.X = -FHip
        FSideHip.Y = FSkirtLength - udtSetting.HipDepth
        'Store To Original Dart Width
        FDartAdj = GetFrontDartWidth(FWaist, FHip)
        ' The same order as the dart Sub: FWDart ends up holding the waist-dart width.
        FWDart = GetFrontWaistDartWidth(FWaist, FHip)
        If FWDart < 0.125 Then FWDart = 0.25
        WaistRightDart.X = FUDartPoint.X + (FDartAdj / 2)
        WaistLeftDart.X = WaistRightDart.X - FWDart
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        WaistLeftDart.Y = FSkirtLength
        WaistRightDart.Y = FSkirtLength
        WaistDartCenter.Y = FSkirtLength - udtSetting.LFDartLength
        'Waist Front Side Dart Legs
        dpP0.X = WaistRightDart.X
        ' Each leg drops vertically from its waist end to the apex Y, so the two legs stay
        ' parallel.
        dpP0.Y = WaistDartCenter.Y
        Call DrawDartLeg(dpP0, WaistRightDart)
        dpP0.X = WaistLeftDart.X
        dpP0.Y = WaistDartCenter.Y
        Call DrawDartLeg(dpP0, WaistLeftDart)
        'Waist Front Side Dart CenterLine
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        Call DrawDartCenter(dpP0, WaistDartCenter)

        ' Same steps as the dart Sub: 2.25, 1.75 or 1.25.
        Select Case udtStyle.NumFWaistDarts
            Case 2
                'Two Dart Leg Lines
                FDartAdj = 2.25
            Case 3
                'Three Dart Leg Lines
                FDartAdj = 1.75
            Case 4
                'Four Dart Leg Lines
                FDartAdj = 1.25
        End Select
        Select Case udtStyle.NumFWaistDarts
            ' Second pleat, one step toward -X, with its lower Y 0.25 above the base.
            Case eNumFTorsoDarts.Two, eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                WaistRightDart.X = WaistRightDart.X - FDartAdj
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LFDartLength + 0.25
                'Waist Front Side Dart Legs
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistLeftDart)
                'Waist Front Side Dart CenterLine
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        Select Case udtStyle.NumFWaistDarts
            ' Third pleat, lower Y 0.5 above the base.
            Case eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                WaistRightDart.X = WaistRightDart.X - FDartAdj
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LFDartLength + 0.5
                'Waist Front Side Dart Legs
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistLeftDart)
                'Waist Front Side Dart CenterLine
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select
        Select Case udtStyle.NumFWaistDarts
            ' Fourth pleat, lower Y 0.75 above the base.
            Case eNumFTorsoDarts.Four
                WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                WaistRightDart.X = WaistRightDart.X - FDartAdj
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LFDartLength + 0.75
                'Waist Front Side Dart Legs
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistLeftDart)
                'Waist Front Side Dart CenterLine
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select

    End Sub

    ''' <summary>
    ''' Pleat version of DressBackWaistDarts with the same ends, gaps and shortening, but vertical
    ''' legs from each waist end to the apex level.
    ''' </summary>
    Friend Sub DressBackWaistPleats()
        Dim FBackDart As Double    'Back Dart Adjustment
        Dim FSkirtLength As Double

        FSkirtLength = udtSetting.SkirtFinLength
        'Waist - Back Pivot Front Point
        FBackDart = udtMeas.Cb * 0.44
        ' Refreshes the back points and measurements before sizing.
        Call GetEmpireFinLength(0, CbWaistPt.Y)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Store To Original Dart Width
        BWDart = GetBackWaistDartWidth(BWaist, BHip)
        If BWDart < 0.125 Then BWDart = 0.25
        ' Same placement as the dart Sub: the ends straddle -(gdBodyWidth - BTorsoDartPosition),
        ' with the left end nearer X 0.
        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition - (BWDart / 2))
        WaistLeftDart.Y = FSkirtLength
        WaistRightDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition + (BWDart / 2))
        WaistRightDart.Y = FSkirtLength
        WaistDartCenter.X = BUDartPoint.X
        WaistDartCenter.Y = FSkirtLength - udtSetting.LBDartLength
        'Waist Back Side Dart Legs
        dpP0.X = WaistRightDart.X
        ' Vertical legs from the apex level up to each waist end.
        dpP0.Y = WaistDartCenter.Y
        Call DrawDartLeg(dpP0, WaistRightDart)
        dpP0.X = WaistLeftDart.X
        dpP0.Y = WaistDartCenter.Y
        Call DrawDartLeg(dpP0, WaistLeftDart)
        dpP0.X = WaistDartCenter.X
        dpP0.Y = WaistRightDart.Y
        Call DrawDartCenter(dpP0, WaistDartCenter)

        ' Gap table as in the dart Sub.
        Select Case udtStyle.NumBWaistDarts
            Case 2
                FBackDart = 2   'Two Dart Leg Lines
            Case 3
                FBackDart = 1.5
            Case 4
                FBackDart = 1
        End Select

        'Waist Back Side Dart Legs
        Select Case udtStyle.NumBWaistDarts
            ' Second pleat FBackDart beyond the previous right end, lower Y 0.25 above the base.
            Case eNumBTorsoDarts.Two, eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FBackDart
                WaistRightDart.X = WaistLeftDart.X + BWDart
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LBDartLength + 0.25

                'Waist Back Side Dart Legs
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select

        ' Third pleat, lower Y 0.5 above the base.
        Select Case udtStyle.NumBWaistDarts
            Case eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FBackDart
                WaistRightDart.X = WaistLeftDart.X + BWDart
                WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LBDartLength + 0.5

                'Waist Back Side Dart Legs
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistLeftDart)
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select

        ' Fourth pleat, lower Y 0.75 above the base.
        Select Case udtStyle.NumBWaistDarts
            Case eNumBTorsoDarts.Four
                WaistLeftDart.X = WaistRightDart.X + FBackDart
                WaistRightDart.X = WaistLeftDart.X + BWDart
                LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                WaistDartCenter.Y = FSkirtLength - udtSetting.LBDartLength + 0.75

                'Waist Back Side Dart Legs
                dpP0.X = WaistRightDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistRightDart)
                dpP0.X = WaistLeftDart.X
                dpP0.Y = WaistDartCenter.Y
                Call DrawDartLeg(dpP0, WaistLeftDart)
                'Waist Back Side Dart CenterLine
                dpP0.X = WaistDartCenter.X
                dpP0.Y = WaistRightDart.Y
                Call DrawDartCenter(dpP0, WaistDartCenter)
        End Select

    End Sub

    ''' <summary>
    ''' Jumpsuit front waist darts at the level CfWaistPt.Y. ULength 0 suppresses the center and
    ''' side darts drawn here. Empire adds legs from the waist ends to the stored gdpEmpireFRDart
    ''' and gdpEmpireFLDart points, offset by CfWaistPt.Y.
    ''' </summary>
    Friend Sub JumpsuitFrontWaistDarts(ByVal CfWaistPt As Point2d)
        Dim FDartAdj As Double    'Front Dart Adjustment

        ' Pleated styles are drawn by JumpsuitFrontWaistPleats with the same waist point.
        If udtStyle.FWaistPleats Then
            JumpsuitFrontWaistPleats(CfWaistPt)

            Exit Sub
        End If
        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Waist Front Side Third Point
        FSideWaist.X = -(FHip - 0.75)
        ' Side points relative to the given waist level, with the hip HipDepth below it.
        FSideWaist.Y = CfWaistPt.Y
        FSideHip.X = -FHip
        FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth

        ' Width straight from GetFrontDartWidth, which already turns a negative result into 0.25.
        FWDart = GetFrontDartWidth(FWaist, FHip)

        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
        WaistLeftDart.X = WaistRightDart.X - FWDart
        'Waist Front Side Dart Legs
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)

        ' Ends sit at the given waist level; the apex lies LFDartLength below it.
        WaistLeftDart.Y = CfWaistPt.Y
        WaistRightDart.Y = CfWaistPt.Y
        WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength

        'Waist Front Side Dart CenterLine
        If Not (udtStyle.ULength = 0) Then
            ' Legs and center line for every ULength except 0.
            Call DrawDartLeg(WaistDartCenter, WaistRightDart)
            Call DrawDartLeg(WaistDartCenter, WaistLeftDart)

            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistRightDart.Y
            Call DrawDartCenter(dpP0, WaistDartCenter)
        End If

        ''Front Dart To Empire Line
        If udtStyle.ULength = eULength.Empire Then
            ' Empire legs run from each waist end to the stored Empire dart point shifted by
            ' CfWaistPt.Y. The center line ends at the left Empire point's shifted Y.
            dpP0.X = gdpEmpireFRDart.X
            dpP0.Y = gdpEmpireFRDart.Y + CfWaistPt.Y
            Call DrawDartLeg(WaistRightDart, dpP0)
            dpP0.X = gdpEmpireFLDart.X
            dpP0.Y = gdpEmpireFLDart.Y + CfWaistPt.Y
            Call DrawDartLeg(WaistLeftDart, dpP0)
            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistRightDart.Y
            dpP1.X = WaistDartCenter.X
            dpP1.Y = gdpEmpireFLDart.Y + CfWaistPt.Y
            Call DrawDartCenter(dpP0, dpP1)
        End If

        ' Side darts step 2.25, 1.75 or 1.25 toward -X, each apex 0.25 higher than the last.
        If Not (udtStyle.ULength = 0) Then
            'Waist Front Side Darts
            Select Case udtStyle.NumFTorsoDarts
                Case 2
                    'Two Dart Leg Lines
                    FDartAdj = 2.25
                Case 3
                    'Three Dart Leg Lines
                    FDartAdj = 1.75
                Case 4
                    'Four Dart Leg Lines
                    FDartAdj = 1.25
            End Select
            ' Second dart: one step toward -X, apex 0.25 above the base.
            Select Case udtStyle.NumFTorsoDarts
                Case eNumFTorsoDarts.Two, eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                    WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                    WaistRightDart.X = WaistRightDart.X - FDartAdj
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.25
                    Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                    Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                    'Waist Front Side Dart CenterLine
                    dpP1.X = WaistDartCenter.X
                    dpP1.Y = WaistRightDart.Y
                    Call DrawDartCenter(dpP1, WaistDartCenter)
            End Select
            Select Case udtStyle.NumFTorsoDarts
                Case eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                    WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                    WaistRightDart.X = WaistRightDart.X - FDartAdj
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.5
                    Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                    Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                    'Waist Front Side Dart CenterLine
                    dpP1.X = WaistDartCenter.X
                    dpP1.Y = WaistRightDart.Y
                    Call DrawDartCenter(dpP1, WaistDartCenter)
            End Select
            Select Case udtStyle.NumFTorsoDarts
                Case eNumFTorsoDarts.Four
                    WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                    WaistRightDart.X = WaistRightDart.X - FDartAdj
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.75
                    Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                    Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                    'Waist Front Side Dart CenterLine
                    dpP1.X = WaistDartCenter.X
                    dpP1.Y = WaistRightDart.Y
                    Call DrawDartCenter(dpP1, WaistDartCenter)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Jumpsuit back waist darts at the level CbWaistPt.Y, following the same ULength 0 and Empire
    ''' rules as the front, with side darts stepped toward +X by the back gap rule.
    ''' </summary>
    Friend Sub JumpsuitBackWaistDarts(ByVal CbWaistPt As Point2d)
        Dim FBackDart As Double    'Back Dart Adjustment

        ' Pleated styles go to JumpsuitBackWaistPleats.
        If udtStyle.BWaistPleats Then
            JumpsuitBackWaistPleats(CbWaistPt)

            Exit Sub
        End If

        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        ' Width straight from GetBackDartWidth.
        BWDart = GetBackDartWidth(BWaist, BHip)
        ' The left end is at the smaller X, and the dart extends BWDart toward +X.
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = CbWaistPt.Y
        WaistRightDart.X = WaistLeftDart.X + BWDart
        WaistRightDart.Y = CbWaistPt.Y
        'Waist Back Side Dart Legs
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)

        ' The apex lies LBDartLength below the waist level.
        WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength
        'Waist Back Side Dart CenterLine
        If Not (udtStyle.ULength = 0) Then
            Call DrawDartLeg(WaistDartCenter, WaistRightDart)
            Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistLeftDart.Y
            Call DrawDartCenter(dpP0, WaistDartCenter)
        End If

        ' Empire legs end at the stored back Empire points shifted by CbWaistPt.Y.
        If udtStyle.ULength = eULength.Empire Then
            dpP0.X = gdpEmpireBRDart.X
            dpP0.Y = gdpEmpireBRDart.Y + CbWaistPt.Y
            Call DrawDartLeg(WaistRightDart, dpP0)
            dpP0.X = gdpEmpireBLDart.X
            dpP0.Y = gdpEmpireBLDart.Y + CbWaistPt.Y
            Call DrawDartLeg(WaistLeftDart, dpP0)
            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistRightDart.Y
            dpP1.X = WaistDartCenter.X
            dpP1.Y = gdpEmpireBLDart.Y + CbWaistPt.Y
            Call DrawDartCenter(dpP0, dpP1)
        End If

        ' The gap table runs even for ULength 0, but the side darts below are drawn only when
        ' ULength is not 0.
        Select Case udtStyle.NumBTorsoDarts
            Case 2
                'Two Dart Leg Lines
                FBackDart = 2
            Case 3
                'Three Dart Leg Lines
                FBackDart = 1.5
            Case 4
                'Four Dart Leg Lines
                FBackDart = 1
        End Select
        ' Each further dart begins FBackDart beyond the previous right end, its apex 0.25, 0.5 and
        ' 0.75 above the base.
        If Not (udtStyle.ULength = 0) Then
            'Waist Back Side Darts
            Select Case udtStyle.NumBTorsoDarts
                Case eNumBTorsoDarts.Two, eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                    WaistLeftDart.X = WaistRightDart.X + FBackDart
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.25
                    Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                    Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                    'Waist Back Side Dart CenterLine
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistLeftDart.Y
                    Call DrawDartCenter(dpP0, WaistDartCenter)
            End Select
            Select Case udtStyle.NumBTorsoDarts
                Case eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                    WaistLeftDart.X = WaistRightDart.X + FBackDart
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.5
                    Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                    Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                    'Waist Back Side Dart CenterLine
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistLeftDart.Y
                    Call DrawDartCenter(dpP0, WaistDartCenter)
            End Select
            Select Case udtStyle.NumBTorsoDarts
                Case eNumBTorsoDarts.Four
                    WaistLeftDart.X = WaistRightDart.X + FBackDart
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.75
                    Call DrawDartLeg(WaistDartCenter, WaistLeftDart)
                    Call DrawDartLeg(WaistDartCenter, WaistRightDart)
                    'Waist Back Side Dart CenterLine
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistLeftDart.Y
                    Call DrawDartCenter(dpP0, WaistDartCenter)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Jumpsuit front pleats at the level CfWaistPt.Y: vertical legs from each waist end to the
    ''' apex level, for every ULength except 0, and side pleats stepped toward -X.
    ''' </summary>
    Friend Sub JumpsuitFrontWaistPleats(ByVal CfWaistPt As Point2d)
        Dim FDartAdj As Double    'Front Dart Adjustment

        Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Waist Front Side Third Point
        FSideWaist.X = -(FHip - 0.75)
        FSideWaist.Y = CfWaistPt.Y
        FSideHip.X = -FHip
        FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth

        ' Width straight from GetFrontDartWidth.
        FWDart = GetFrontDartWidth(FWaist, FHip)

        WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
        WaistLeftDart.X = WaistRightDart.X - FWDart
        'Waist Front Side Dart Legs
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        WaistLeftDart.Y = CfWaistPt.Y
        WaistRightDart.Y = CfWaistPt.Y
        WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength
        ' ULength 0 draws nothing in this Sub.
        If Not (udtStyle.ULength = 0) Then
            dpP0.X = WaistRightDart.X
            dpP0.Y = WaistDartCenter.Y
            Call DrawDartLeg(dpP0, WaistRightDart)
            dpP0.X = WaistLeftDart.X
            dpP0.Y = WaistDartCenter.Y
            Call DrawDartLeg(dpP0, WaistLeftDart)

            'Waist Front Side Dart CenterLine
            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistRightDart.Y
            Call DrawDartCenter(dpP0, WaistDartCenter)
            'Waist Front Side Pleats
            Select Case udtStyle.NumFTorsoDarts
                Case 2
                    'Two Dart Leg Lines
                    FDartAdj = 2.25
                Case 3
                    'Three Dart Leg Lines
                    FDartAdj = 1.75
                Case 4
                    'Four Dart Leg Lines
                    FDartAdj = 1.25
            End Select
            ' Second pleat, one step toward -X, with its lower Y 0.25 above the base.
            Select Case udtStyle.NumFTorsoDarts
                Case eNumFTorsoDarts.Two, eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                    WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                    WaistRightDart.X = WaistRightDart.X - FDartAdj
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.25

                    'Waist Front Side Dart Legs
                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y

                    Call DrawDartLeg(dpP0, WaistLeftDart)
                    'Waist Front Side Dart CenterLine
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call DrawDartCenter(dpP0, WaistDartCenter)
            End Select
            Select Case udtStyle.NumFTorsoDarts
                Case eNumFTorsoDarts.Three, eNumFTorsoDarts.Four
                    WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                    WaistRightDart.X = WaistRightDart.X - FDartAdj
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.5
                    'Waist Front Side Dart Legs
                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call DrawDartLeg(dpP0, WaistLeftDart)
                    'Waist Front Side Dart CenterLine
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call DrawDartCenter(dpP0, WaistDartCenter)
            End Select

            Select Case udtStyle.NumFTorsoDarts
                Case eNumFTorsoDarts.Four
                    WaistLeftDart.X = WaistLeftDart.X - FDartAdj
                    WaistRightDart.X = WaistRightDart.X - FDartAdj
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CfWaistPt.Y - udtSetting.LFDartLength + 0.75

                    'Waist Front Side Dart Legs
                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call DrawDartLeg(dpP0, WaistLeftDart)
                    'Waist Front Side Dart CenterLine
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call DrawDartCenter(dpP0, WaistDartCenter)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Jumpsuit back pleats at the level CbWaistPt.Y: vertical legs, side pleats placed by the back
    ''' gap rule, nothing drawn for ULength 0.
    ''' </summary>
    Friend Sub JumpsuitBackWaistPleats(ByVal CbWaistPt As Point2d)
        Dim FBackDart As Double    'Back Dart Adjustment

        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        'Store To Original Dart Width
        BWDart = GetBackDartWidth(BWaist, BHip)
        ' Width floored to 0.25 when under 0.125.
        If BWDart < 0.125 Then BWDart = 0.25
        ' The pleat starts at -(gdBodyWidth - BTorsoDartPosition) and extends BWDart toward +X.
        WaistLeftDart.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistLeftDart.Y = CbWaistPt.Y
        WaistRightDart.X = WaistLeftDart.X + BWDart
        WaistRightDart.Y = CbWaistPt.Y
        'Waist Back Side Dart Legs
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength
        ' Legs, center line and side pleats only for ULength other than 0.
        If Not (udtStyle.ULength = 0) Then
            dpP0.X = WaistRightDart.X
            dpP0.Y = WaistDartCenter.Y
            Call DrawDartLeg(dpP0, WaistRightDart)
            dpP0.X = WaistLeftDart.X
            dpP0.Y = WaistDartCenter.Y
            Call DrawDartLeg(dpP0, WaistLeftDart)
            'Waist Back Side Dart CenterLine
            dpP0.X = WaistDartCenter.X
            dpP0.Y = WaistRightDart.Y
            Call DrawDartCenter(dpP0, WaistDartCenter)

            ' Gaps of 2, 1.5 or 1; each later pleat begins that far beyond the previous right end.
            Select Case udtStyle.NumBTorsoDarts
                Case 2
                    'Two Dart Leg Lines
                    FBackDart = 2
                Case 3
                    'Three Dart Leg Lines
                    FBackDart = 1.5
                Case 4
                    'Four Dart Leg Lines
                    FBackDart = 1
            End Select
            'Waist Back Side Darts
            Select Case udtStyle.NumBTorsoDarts
                Case eNumBTorsoDarts.Two, eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                    WaistLeftDart.X = WaistRightDart.X + FBackDart
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.25
                    'Waist Back Side Dart Legs
                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call DrawDartLeg(dpP0, WaistLeftDart)
                    'Waist Back Side Dart CenterLine
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call DrawDartCenter(dpP0, WaistDartCenter)
            End Select
            Select Case udtStyle.NumBTorsoDarts
                Case eNumBTorsoDarts.Three, eNumBTorsoDarts.Four
                    WaistLeftDart.X = WaistRightDart.X + FBackDart
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    WaistDartCenter.X = WaistLeftDart.X + BWDart / 2
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.5
                    'Waist Back Side Dart Legs
                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call DrawDartLeg(dpP0, WaistLeftDart)
                    'Waist Back Side Dart CenterLine
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call DrawDartCenter(dpP0, WaistDartCenter)
            End Select

            Select Case udtStyle.NumBTorsoDarts
                Case eNumBTorsoDarts.Four
                    WaistLeftDart.X = WaistRightDart.X + FBackDart
                    WaistRightDart.X = WaistLeftDart.X + BWDart
                    LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
                    WaistDartCenter.Y = CbWaistPt.Y - udtSetting.LBDartLength + 0.75
                    'Waist Back Side Dart Legs
                    dpP0.X = WaistRightDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call DrawDartLeg(dpP0, WaistRightDart)
                    dpP0.X = WaistLeftDart.X
                    dpP0.Y = WaistDartCenter.Y
                    Call DrawDartLeg(dpP0, WaistLeftDart)
                    'Waist Back Side Dart CenterLine
                    dpP0.X = WaistDartCenter.X
                    dpP0.Y = WaistRightDart.Y
                    Call DrawDartCenter(dpP0, WaistDartCenter)
            End Select
        End If

    End Sub

    ''' <summary>
    ''' Returns the width of one front torso dart: hip less ease minus waist, split over
    ''' NumFTorsoDarts. WaistFit 2 uses an ease of 1, every other fit 0.75. The result is also
    ''' stored in the module field FWDart, so a count outside 0 to 4 returns whatever FWDart held
    ''' before the call.
    ''' </summary>
    Friend Function GetFrontDartWidth(ByVal FWaist As Double, ByVal FHip As Double) As Double

        ' FHip 10, FWaist 7 and two darts give (9 - 7) / 2 = 1 for fit 2 and (9.25 - 7) / 2 =
        ' 1.125 otherwise.
        Select Case udtStyle.WaistFit
            Case 2
                Select Case udtStyle.NumFTorsoDarts
                    Case 0
                        FWDart = 0
                    Case 1
                        FWDart = (FHip - 1) - FWaist
                    Case 2
                        FWDart = ((FHip - 1) - FWaist) / 2
                    Case 3
                        FWDart = ((FHip - 1) - FWaist) / 3
                    Case 4
                        FWDart = ((FHip - 1) - FWaist) / 4
                End Select
            Case Else    '.75 inch ease
                Select Case udtStyle.NumFTorsoDarts
                    Case 0
                        FWDart = 0
                    Case 1
                        FWDart = (FHip - 0.75) - FWaist
                    Case 2
                        FWDart = ((FHip - 0.75) - FWaist) / 2
                    Case 3
                        FWDart = ((FHip - 0.75) - FWaist) / 3
                    Case 4
                        FWDart = ((FHip - 0.75) - FWaist) / 4
                End Select
        End Select
        ' Only negative widths become 0.25; the 0 of the no-dart case passes through. FHip 9,
        ' FWaist 9 and one dart give 8.25 - 9 = -0.75, returned as 0.25.
        If FWDart < 0 Then FWDart = 0.25

        Return FWDart

    End Function

    ''' <summary>
    ''' Back counterpart of GetFrontDartWidth, driven by NumBTorsoDarts and storing its result in
    ''' the module field BWDart.
    ''' </summary>
    Friend Function GetBackDartWidth(ByVal BWaist As Double, ByVal BHip As Double) As Double

        ' BHip 9, BWaist 6 and three darts give (8 - 6) / 3 ≈ 0.667 for fit 2 and (8.25 - 6) / 3 =
        ' 0.75 otherwise.
        Select Case udtStyle.WaistFit
            Case 2
                Select Case udtStyle.NumBTorsoDarts
                    Case 0
                        BWDart = 0
                    Case 1
                        BWDart = (BHip - 1) - BWaist
                    Case 2
                        BWDart = ((BHip - 1) - BWaist) / 2
                    Case 3
                        BWDart = ((BHip - 1) - BWaist) / 3
                    Case 4
                        BWDart = ((BHip - 1) - BWaist) / 4
                End Select
            Case Else    '.75 inch ease
                Select Case udtStyle.NumBTorsoDarts
                    Case 0
                        BWDart = 0
                    Case 1
                        BWDart = (BHip - 0.75) - BWaist
                    Case 2
                        BWDart = ((BHip - 0.75) - BWaist) / 2
                    Case 3
                        BWDart = ((BHip - 0.75) - BWaist) / 3
                    Case 4
                        BWDart = ((BHip - 0.75) - BWaist) / 4
                End Select
        End Select
        ' Only negative widths become 0.25; 0 for no darts is returned as is.
        If BWDart < 0 Then BWDart = 0.25

        Return BWDart

    End Function

    ''' <summary>
    ''' Width of one front waist dart, driven by NumFWaistDarts with a fixed ease of 0.75 and stored
    ''' in FWDart. The ByRef parameters are only read.
    ''' </summary>
    Friend Function GetFrontWaistDartWidth(ByRef FWaist As Double, ByRef FHip As Double) As Double

        ' FHip 10, FWaist 8 and two waist darts give (9.25 - 8) / 2 = 0.625.
        Select Case udtStyle.NumFWaistDarts
            Case 0
                FWDart = 0
            Case 1
                FWDart = (FHip - 0.75) - FWaist
            Case 2
                FWDart = ((FHip - 0.75) - FWaist) / 2
            Case 3
                FWDart = ((FHip - 0.75) - FWaist) / 3
            Case 4
                FWDart = ((FHip - 0.75) - FWaist) / 4
        End Select
        ' Negative widths become 0.25; 0 passes through.
        If FWDart < 0 Then FWDart = 0.25

        Return FWDart

    End Function

    ''' <summary>
    ''' Back counterpart driven by NumBWaistDarts with a fixed ease of 0.75, storing its result in
    ''' BWDart; the ByRef parameters are only read.
    ''' </summary>
    Friend Function GetBackWaistDartWidth(ByRef BWaist As Double, ByRef BHip As Double) As Double

        ' BHip 8, BWaist 6 and one dart give 7.25 - 6 = 1.25; a count outside 0 to 4 returns the
        ' previous BWDart.
        Select Case udtStyle.NumBWaistDarts
            Case 0
                BWDart = 0
            Case 1
                BWDart = (BHip - 0.75) - BWaist
            Case 2
                BWDart = ((BHip - 0.75) - BWaist) / 2
            Case 3
                BWDart = ((BHip - 0.75) - BWaist) / 3
            Case 4
                BWDart = ((BHip - 0.75) - BWaist) / 4
        End Select
        ' Negative widths become 0.25; 0 passes through.
        If BWDart < 0 Then BWDart = 0.25

        Return BWDart

    End Function

End Module
