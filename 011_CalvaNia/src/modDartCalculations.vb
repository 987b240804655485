''' <summary>
''' Computes the dart geometry of bodice, sheath, blouse and empire pattern pieces. It turns body
''' measurements and style settings into chest, waist and hip quarter widths, places bust, waist,
''' shoulder, neckline, armscye and empire darts by swinging points about dart points, and trues
''' dart ends by drawing their legs and centres. Results leave through ByRef point arguments and
''' through globals such as gdpFSideWaist, the gdpEmpire points and gdpBShoulderDtPt. Many methods
''' share the module-level scratch fields declared here, so a result can depend on what an earlier
''' call left in FChest, BWaist, Depth, FArmDepth or FHip.
''' </summary>
Module modDartCalculations
    ''' <summary>
    ''' Module-level working values shared by every method here. Several methods write them as side
    ''' effects: GetHip writes FChest and BChest, GetChest writes FHip and BHip, and
    ''' CalcWaistDartAngle writes FChest, BChest, FWaist, BWaist, Depth and Cwd. Because of this,
    ''' the order of calls decides what later methods read.
    ''' </summary>
    Dim BWDart As Double
    Dim lReturnVal As Long
    Dim Distance As Double
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim FArmDepth As Point2d
    Dim BChest As Double
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim FChest As Double
    ''' <summary>
    ''' Recomputed by most front methods, usually as two thirds of Cf; the knit bust dart uses Cb /
    ''' 2 instead.
    ''' </summary>
    Dim Depth As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim DartLength As Double
    Dim FSideWaist As Point2d
    Dim FWaistToSide As Double
    Dim BWaistDart As Double
    Dim Cwd As Double
    Dim dAngle As Double
    Dim MidShlth As Point2d
    Dim LegLength As Double
    Dim BShLth As Double
    Dim NewBShldArm As Point2d
    Dim Int1 As Point2d
    ''' <summary>
    ''' P0 to P4, like dpP0 to dpP2, are scratch points overwritten by almost every method, so a
    ''' value in them should be read only within the method that set it.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim FWDart As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim SideTopLength As Double
    Dim SideBottomLength As Double
    ''' <summary>
    ''' Bust cup adjustment as last loaded by BustCupAdjustment. The side bust dart methods raise
    ''' SideTop and the arm depth reference by twice this value and lengthen both dart legs by half
    ''' of it.
    ''' </summary>
    Dim BustAdj As Double


#Region "Sweeper dart calulations"
    ''' <summary>
    ''' Places the front empire waist dart legs and the front side waist point at the finished
    ''' length FrontFinLength. It then publishes them to gdpFSideWaist, gdpEmpireFRDart and
    ''' gdpEmpireFLDart, mirrored in X when giFBodySide is 1. The incoming FSideWaist is read as a
    ''' point on the side seam and then overwritten with the result.
    ''' </summary>
    Friend Sub CalcEmpireFrontDarts(SideBottom As Point2d, FUDartPoint As Point2d, FrontFinLength As Double, FWaist As Double, FHip As Double, ByRef FSideWaist As Point2d)


        Dim CfWaist As New Point2d
        ' Module-level FWDart receives the full front dart width; each leg sits half of it either
        ' side of FUDartPoint. A width of 0 or less collapses both legs onto the dart point's X.
        FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)

        CfWaist.X = 0
        CfWaist.Y = FrontFinLength
        dpP0.X = -20
        dpP0.Y = FrontFinLength
        ' Intersects the side seam line, from SideBottom through the incoming FSideWaist, with the
        ' horizontal at FrontFinLength (CfWaist to a point 20 units left). This puts the side
        ' waist point on the finished length line.
        FindInt(SideBottom, FSideWaist, CfWaist, dpP0, FSideWaist)


        If FWDart > 0 Then
            ' The legs start on the Y = 0 line, e.g. FUDartPoint.X = -4 with FWDart 1 gives legs
            ' at -4.5 and -3.5.
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0
            If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                ' For ULength 2 or 3, each leg is moved FrontFinLength from its Y = 0 position
                ' along the line toward FUDartPoint, so the legs slant toward the dart point
                ' instead of staying vertical.
                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If
        Else
            WaistLeftDart.X = FUDartPoint.X
            WaistRightDart.X = FUDartPoint.X
        End If

        Select Case giGarmentType
            ' Garment type 20 gets per-style handling. For the sari classic-type and katori
            ' styles, a second line BeltWidth short of FrontFinLength is also measured.
            Case 20
                Select Case udtStyleText.UStyle
                    Case "Sari Blouse Overlapped"
                        'Issue 3736
                        FSideWaist.X = -FWaist
                        ' The overlapped style resets the side waist to (-FWaist, 0) and walks it
                        ' FrontFinLength toward the module-level FArmDepth. Its side seam
                        ' therefore follows the line to that arm depth rather than the
                        ' intersection found above.
                        FSideWaist.Y = 0
                        Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
                    Case "Sari Blouse Classic", "Sari Blouse Three Dart", "Sari Blouse Four Dart", "Sari Blouse Halter", "Katori Blouse Single", "Katori Blouse Double"

                        ' These styles recompute the legs from Y = 0 whatever ULength is and
                        ' whether or not FWDart was positive, so a zero width still gives two
                        ' coincident legs.
                        WaistLeftDart.X = FUDartPoint.X - FWDart / 2
                        WaistLeftDart.Y = 0
                        WaistRightDart.X = FUDartPoint.X + FWDart / 2
                        WaistRightDart.Y = 0

                        ' Belt-level points: P2 is the side seam at FrontFinLength - BeltWidth,
                        ' and P0 and P1 are the right and left legs moved that distance toward
                        ' FUDartPoint.
                        CfWaist.X = 0
                        CfWaist.Y = FrontFinLength - udtSetting.BeltWidth
                        dpP0.X = -20
                        dpP0.Y = FrontFinLength - udtSetting.BeltWidth
                        FindInt(SideBottom, FSideWaist, CfWaist, dpP0, P2)

                        Locate(WaistRightDart, FUDartPoint, FrontFinLength - udtSetting.BeltWidth, P0)
                        Locate(WaistLeftDart, FUDartPoint, FrontFinLength - udtSetting.BeltWidth, P1)

                        Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                        Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)

                        dpP0.X = 0
                        dpP0.Y = P0.Y
                        ' gdEmpireFWaistLen adds the run from centre front (X = 0 at P0's height)
                        ' to the right leg and the run from the side point P2 to the left leg, so
                        ' the dart opening between P0 and P1 is left out. Example: P0 at X = -3,
                        ' P1 at -4.5 and P2 at -9, all at one height, give 3 + 4.5 = 7.5.
                        gdEmpireFWaistLen = LINELENGTH(dpP0, P0) + LINELENGTH(P2, P1)
                    Case Else
                        ' A natural waist with no front torso darts puts the side waist straight
                        ' in by FWaist from centre front. Every other fit keeps the side seam
                        ' intersection found earlier.
                        Select Case udtStyle.WaistFit
                            Case WaistFit.NaturalWaist
                                If udtStyle.NumFTorsoDarts = 0 Then
                                    '3/26/07 TFS Issue 1997
                                    FSideWaist.X = -FWaist
                                End If
                        End Select
                End Select
            Case Else
                Select Case udtStyle.WaistFit
                    Case WaistFit.NaturalWaist
                        If udtStyle.NumFTorsoDarts = 0 Then
                            '3/26/07 TFS Issue 1997
                            FSideWaist.X = -FWaist
                        End If
                End Select
        End Select

        '   Flip the Dart Points for the Left Side Garment Pieces   2/26/07
        FSideWaist.Y = FrontFinLength
        ' Together with the side waist line just above, the dart legs are forced onto
        ' FrontFinLength, replacing whatever heights the Locate calls produced. Only X keeps the
        ' per-style result.
        WaistRightDart.Y = FrontFinLength
        WaistLeftDart.Y = FrontFinLength

        ' Body side 1 mirrors the X coordinates for the opposite garment piece. Any other side
        ' value leaves the globals as they were.
        Select Case giFBodySide
            Case 0
                gdpFSideWaist.X = FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y

                gdpEmpireFRDart.X = WaistRightDart.X
                gdpEmpireFRDart.Y = WaistRightDart.Y
                gdpEmpireFLDart.X = WaistLeftDart.X
                gdpEmpireFLDart.Y = WaistLeftDart.Y
            Case 1
                gdpFSideWaist.X = -FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y

                gdpEmpireFRDart.X = -WaistRightDart.X
                gdpEmpireFRDart.Y = WaistRightDart.Y
                gdpEmpireFLDart.X = -WaistLeftDart.X
                gdpEmpireFLDart.Y = WaistLeftDart.Y
        End Select
    End Sub
    ''' <summary>
    ''' Reduced form of the front empire calculation that only sets the side waist point. It is set
    ''' for the sari overlapped and pinafore styles or the natural-waist case, then published to
    ''' gdpFSideWaist with the same side mirroring. For garment types other than 20, the FSideWaist
    ''' passed in is published unchanged.
    ''' </summary>
    Friend Sub CalcSariFrontSideWaist(SideBottom As Point2d, FArmDepth As Point2d, FrontFinLength As Double, FWaist As Double, ByRef FSideWaist As Point2d)

        Select Case giGarmentType
            Case 20
                Select Case udtStyleText.UStyle
                    Case "Sari Blouse Overlapped", "Sari Blouse Pinafore"
                        'Issue 3736
                        FSideWaist.X = -FWaist
                        FSideWaist.Y = 0
                        Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
                    Case Else
                        Select Case udtStyle.WaistFit
                            Case WaistFit.NaturalWaist
                                If udtStyle.NumFTorsoDarts = 0 Then
                                    '3/26/07 TFS Issue 1997
                                    FSideWaist.X = -FWaist
                                End If
                        End Select
                End Select
        End Select

        Select Case giFBodySide
            Case 0
                gdpFSideWaist.X = FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y
            Case 1
                gdpFSideWaist.X = -FSideWaist.X
                gdpFSideWaist.Y = FSideWaist.Y
        End Select
    End Sub
    ''' <summary>
    ''' Back counterpart of CalcEmpireFrontDarts. Results go to gdpBSideWaist, gdpEmpireBRDart and
    ''' gdpEmpireBLDart with no mirroring by body side. The sari classic-type styles also set
    ''' gdEmpireBWaistLen and gdEmpireBDartWidth.
    ''' </summary>
    Friend Sub CalcEmpireBackDarts(BArmDepth As Point2d, BUDartPoint As Point2d, BackFinLength As Double, BWaist As Double, BHip As Double, ByRef BSideWaist As Point2d)
        Dim BWDart As Double = 0

        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        ' The back side waist starts at the hip quarter less 0.75, measured in from X =
        ' -gdBodyWidth. Example: gdBodyWidth 20 and BHip 9.5 give X = -(20 - 8.75) = -11.25.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength
        If (udtStyle.ULength = 2 Or udtStyle.ULength = 3) Then
            ' For ULength 2 or 3, the point moves BackFinLength along the line toward BArmDepth,
            ' matching how the dart legs are treated.
            Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
        End If

        If BWDart > 0 Then
            WaistLeftDart.X = BUDartPoint.X - BWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = BUDartPoint.X + BWDart / 2
            WaistRightDart.Y = 0
            If (udtStyle.ULength = 3 Or udtStyle.ULength = 2) Then
                Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
                Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
            End If
        Else
            WaistLeftDart.X = BUDartPoint.X
            WaistRightDart.X = BUDartPoint.X
        End If

        Select Case giGarmentType
            Case 20
                Select Case udtStyleText.UStyle
                    Case "Sari Blouse Overlapped", "Sari Blouse Pinafore"
                        ' The overlapped and pinafore styles use the waist quarter instead of the
                        ' hip-based width and walk up from Y = 0 toward BArmDepth.
                        BSideWaist.X = -(gdBodyWidth - BWaist)
                        BSideWaist.Y = 0
                        Locate(BSideWaist, BArmDepth, BackFinLength, BSideWaist)
                    Case "Sari Blouse Classic", "Sari Blouse Halter", "Katori Blouse Single", "Katori Blouse Double"
                        'Issue 3736
                        Select Case udtStyle.BNeckline
                            Case NECKLINE.BateauDeep, NECKLINE.Sweetheart, NECKLINE.Decollete, NECKLINE.BateauSweep
                                ' With these back necklines, the dart takes the whole hip-to-waist
                                ' difference in place of GetBackDartWidth. Example: BHip 9.5 and
                                ' BWaist 7 give 9.5 - 0.75 - 7 = 1.75.
                                BWDart = BHip - 0.75 - BWaist
                        End Select

                        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
                        WaistLeftDart.Y = 0
                        WaistRightDart.X = BUDartPoint.X + BWDart / 2
                        WaistRightDart.Y = 0

                        dpP0.X = -gdBodyWidth
                        dpP0.Y = BackFinLength - udtSetting.BeltWidth
                        dpP1.X = 0
                        dpP1.Y = BackFinLength - udtSetting.BeltWidth
                        dpP2.X = -(gdBodyWidth - (BHip - 0.75))
                        dpP2.Y = 0
                        ' P2 is where the side seam, from BArmDepth down to the hip-based side
                        ' point, crosses the belt line BackFinLength - BeltWidth, which runs from
                        ' X = -gdBodyWidth to X = 0.
                        FindInt(BArmDepth, dpP2, dpP0, dpP1, P2)

                        ' The pairing is the reverse of the front: P0 comes from the left leg and
                        ' P1 from the right.
                        Locate(WaistLeftDart, BUDartPoint, BackFinLength - udtSetting.BeltWidth, P0)
                        Locate(WaistRightDart, BUDartPoint, BackFinLength - udtSetting.BeltWidth, P1)

                        Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
                        Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)

                        dpP0.X = -gdBodyWidth
                        dpP0.Y = P0.Y
                        ' Back waist length at belt level is centre back (X = -gdBodyWidth) to P0,
                        ' plus P2 to P1, leaving out the dart opening.
                        gdEmpireBWaistLen = LINELENGTH(dpP0, P0) + LINELENGTH(P2, P1)

                        ' Measured after the legs were moved to BackFinLength, so this is the
                        ' opening at the finished length, not BWDart.
                        gdEmpireBDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)
                    Case Else
                        Select Case udtStyle.WaistFit
                            Case WaistFit.NaturalWaist
                                If udtStyle.NumBTorsoDarts = 0 Then
                                    '3/26/07 TFS Issue 1997
                                    BSideWaist.X = -(gdBodyWidth - BWaist)
                                End If
                        End Select
                End Select
            Case Else
                Select Case udtStyle.WaistFit
                    Case WaistFit.NaturalWaist
                        If udtStyle.NumBTorsoDarts = 0 Then
                            '3/26/07 TFS Issue 1997
                            BSideWaist.X = -(gdBodyWidth - BWaist)
                        End If
                End Select
        End Select

        ' Heights are forced to BackFinLength after every branch, as on the front.
        BSideWaist.Y = BackFinLength
        WaistRightDart.Y = BackFinLength
        WaistLeftDart.Y = BackFinLength


        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.Y = BSideWaist.Y

        gdpEmpireBRDart.X = WaistRightDart.X
        gdpEmpireBRDart.Y = WaistRightDart.Y
        gdpEmpireBLDart.X = WaistLeftDart.X
        gdpEmpireBLDart.Y = WaistLeftDart.Y
    End Sub
#End Region

#Region "Bust and Waist dart angle calculations "
    ''' <summary>
    ''' Reads the stored adjustment into BustAdj. The value is only as current as the last
    ''' DefaultBustCupAdjustment call or whatever else set udtSetting.BustCupAdj.
    ''' </summary>
    Friend Sub BustCupAdjustment(ByRef BustAdj As Double)

        '    Bust cup adjustment
        BustAdj = udtSetting.BustCupAdj

    End Sub
    Friend Sub DefaultBustCupAdjustment(ByRef BustAdj As Double)

        '    Bust cup adjustment
        '11/26/01  Bp-Up - Bmin.  Bmin varies depending on body type
        Dim BrasizeDiff As Integer = 0
        Dim Bminimum As Double = 0

        Bminimum = udtMeas.UnderBust + 4
        ' CInt rounds to the nearest whole number with ties going to the even number, so a
        ' difference of 2.5 becomes 2 and 3.5 becomes 4.
        BrasizeDiff = CInt(udtMeas.ChestCir - Bminimum)

        ' Differences from -1 to 2 use fixed values. Every other value, including differences
        ' below -1, uses the linear rule. Example: ChestCir 38 and UnderBust 30 give 38 - 34 = 4,
        ' so (4 - 2) * 0.375 / 2 = 0.375; a difference of -3 gives -0.9375.
        Select Case BrasizeDiff
            Case -1
                BustAdj = -0.375
            Case 0
                BustAdj = -0.25
            Case 1
                BustAdj = -0.1875
            Case 2
                BustAdj = 0
            Case Else
                '6/13/03 changed to three-eights-inch increments
                BustAdj = (BrasizeDiff - 2) * 0.375 / 2
        End Select

        ' Stores the result so that BustCupAdjustment, which the side bust dart methods call,
        ' returns it later.
        udtSetting.BustCupAdj = BustAdj

    End Sub
    ''' <summary>
    ''' Builds a waist dart from the bust point dpU2 and returns its opening angle. Besides the
    ''' three ByRef results, it overwrites the module fields Depth, BChest, FChest, BWaist, FWaist,
    ''' Cwd, BWaistDart, FSideWaist, FWaistToSide, DartLength and P0, which the calling dart methods
    ''' go on to read.
    ''' </summary>
    Friend Sub CalcWaistDartAngle(ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d,
                                    ByRef WaistDartAngle As Double)
        'calculates the angle of the waistline darts.
        'Modify waistdart angle calculations for changes to sweeper darts.

        Dim Chestcircum As Double = 0
        Dim WaistCircum As Double = 0
        Dim DartDist As Double = 0
        Dim FTotDart As Double = 0
        Dim ChestCir2 As Double = 0
        Dim dpU2 As New Point2d


        Chestcircum = udtMeas.ChestCir + udtSetting.ChestEase
        WaistCircum = udtMeas.WaistCir + udtSetting.WaistEase

        ' Keeps the eased waist at least 6 below the eased chest. Example: chest 38 + ease 2 = 40
        ' with an eased waist of 36 is cut to 34.
        If WaistCircum > Chestcircum - 6 Then WaistCircum = Chestcircum - 6

        '12/18/01  TFS Issue 1024
        Depth = udtMeas.Cf / 3 * 2
        ChestCir2 = udtMeas.ChestCir / 2
        ' BChest treats underbust + 4 as the chest for the back, and FChest adds the whole
        ' difference between the eased full chest quarter and that back quarter. Example: ChestCir
        ' 36, ease 2 and UnderBust 30 give BChest 8.5, FTotDart 9.5 - 8.5 = 1 and FChest 10.5.
        BChest = (udtMeas.UnderBust + 4) / 4
        'Front chest total dart is the difference between the total back dart and one-eighth of the full bust circumference.
        FTotDart = (Chestcircum / 4) - BChest
        FChest = (Chestcircum / 4) + FTotDart
        ' Waist quarters are shifted 3/8 toward the front: an eased waist of 28 gives BWaist 6.625
        ' and FWaist 7.375.
        BWaist = (WaistCircum / 4) - 3 / 8
        FWaist = (WaistCircum / 4) + 3 / 8
        Cwd = CWDart(WaistCircum)
        ' DartDist is two thirds of Cf plus 1, less half of Cb; the side waist height is 3/8 below
        ' that.
        DartDist = Depth + 1 - udtMeas.Cb / 2
        ' dpU2 is the bust point: X = -BustPoint, Y = Cf + 2.75 - BustDepth.
        dpU2.X = -(udtMeas.BustPoint)
        dpU2.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth
        If Cwd >= udtMeas.BustPoint Then Cwd = dpU2.X - 1 / 8
        BWaistDart = GetSheathBackDartWidth()
        ' The side waist sits in from centre front by half the chest circumference, less the back
        ' waist quarter and the back dart width.
        FSideWaist.X = -(ChestCir2 - BWaist - BWaistDart)
        FSideWaist.Y = DartDist - 3 / 8
        FWaistToSide = FWaist - Cwd
        ' The right leg stays on Y = 0 at Cwd from centre front, and the dart length is measured
        ' from the bust point to this leg.
        WaistRightDart.X = -Cwd
        WaistRightDart.Y = 0
        DartLength = LINELENGTH(dpU2, WaistRightDart)
        ' P0 is FWaistToSide (front waist quarter less Cwd) from the side waist toward the right
        ' leg. The left leg is placed toward P0 at the right leg's distance from the bust point,
        ' so both legs are equal. The returned angle is taken at dpU2 between the two legs.
        Locate(FSideWaist, WaistRightDart, FWaistToSide, P0)
        Locate(dpU2, P0, DartLength, WaistLeftDart)
        WaistDartAngle = CalcAngle(dpU2, WaistLeftDart, WaistRightDart)

    End Sub
#End Region

#Region "   Dart Calculations  "

    ''' <summary>
    ''' Side bust dart for knit sheath fronts. It builds a dart from the bust point to the side
    ''' seam, moves half the waist dart angle into it, trues the dart centre and end, and shifts the
    ''' arm depth by Armdrop. All seven points are ByRef results, and FArmDepth and FSideWaist here
    ''' are parameters that hide the module fields of the same names.
    ''' </summary>
    Friend Sub CalcSheathSideBustDartKnits(ByRef DartPoint As Point2d, ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d)

        Dim DartAngle As Double = 0
        Dim FWaist As Double = 0
        Dim RLength As Double = 0
        Dim FShldArm As New Point2d


        ' GetChest, GetWaist and GetHip load the quarter widths; GetHip also recomputes the module
        ' FChest and BChest the same way GetChest did.
        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

        ' The arm depth point sits FChest left of centre front, at half of Cb.
        Depth = udtMeas.Cb / 2
        'A0 is the point at scye
        FArmDepth.X = -FChest
        FArmDepth.Y = Depth
        '7/7/07 TFS Issue 2148 - Was point FArmDepth, not FSideWaist.  This is why the face side is not correct for a right side garment and large FSideWaist value.

        'C0 is the intersection of the bust dart with the side seam
        FSideWaist.X = -FWaist
        FSideWaist.Y = 0
        '2/27/07   All points for the Left Garment Should be Flipped/Reflected when calculated


        DartPoint.X = -udtMeas.BustPoint
        ' The dart point is the bust point raised by BustAdj; this knit version uses Cb + 1 where
        ' the woven versions use Cf + 2.75.
        DartPoint.Y = udtMeas.Cb + 1 - udtMeas.BustDepth + BustAdj

        ' FShldArm only serves as the reference for turning DartOverride into an angle.
        FShldArm.X = gdpFShldPt.X + 3 / 8 - udtSetting.FChestWidth
        FShldArm.Y = gdpFShldPt.Y - (gdpFShldPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
        ' CalcWaistDartAngle replaces the module FChest and BChest, so the later GetFrontSideWaist
        ' calls see its values rather than GetChest's. Only half of its angle is moved into the
        ' side dart.
        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, DartAngle)
        DartAngle = DartAngle / 2
        ' dpP1, one unit left of the dart point, gives a horizontal through it. SideTop is where
        ' that horizontal meets the side seam from FArmDepth to FSideWaist.
        dpP1.X = DartPoint.X - 1
        dpP1.Y = DartPoint.Y
        'Side top intersection at underbust dart
        FindInt(FArmDepth, FSideWaist, DartPoint, dpP1, SideTop)

        DartLength = LINELENGTH(DartPoint, SideTop)
        ' SideBottom is SideTop swung about DartPoint by the half angle at the same distance. The
        ' module left waist leg and the side waist swing by the same angle, carrying the waist
        ' shaping into the side dart.
        LinePt(DartPoint, SideTop, DartLength, DartAngle, SideBottom)
        LegLength = LINELENGTH(WaistLeftDart, DartPoint)
        LinePt(DartPoint, WaistLeftDart, LegLength, DartAngle, WaistLeftDart)
        LegLength = LINELENGTH(FSideWaist, DartPoint)
        LinePt(DartPoint, FSideWaist, LegLength, DartAngle, FSideWaist)
        ' Raising SideTop by 2 * BustAdj and then setting both legs to DartLength + BustAdj / 2
        ' enlarges the dart for a larger cup. Example: BustAdj 0.375 raises SideTop 0.75 and adds
        ' 0.1875 to each leg; a negative BustAdj works the other way.
        SideTop.Y = SideTop.Y + BustAdj * 2
        Locate(DartPoint, SideTop, DartLength + BustAdj / 2, SideTop)
        Locate(DartPoint, SideBottom, DartLength + BustAdj / 2, SideBottom)

        Select Case udtStyle.FDarts
            Case FrontDartsKnits.twoDarts
                '2/11/08 TFS Issue J1359 - Move Hip point.
                GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
                '3/7/07 TFS Issue 2140 Determine position of the Side Waist Point (FSideWaist).
                SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                ' Distance is 2, or half the gap when the gap is under 2. Example: a gap of 1.5
                ' gives 0.75, and a gap of 3 gives 2.
                If (SideBottomLength < 2.0#) Then
                    Distance = SideBottomLength / 2
                Else
                    Distance = 2
                End If

                '2/27/08  TFS Issue J1359 reverse the rotation direction for the right side dart on the left garment
                '5/27/08  TFS Issue A1764 correct drawing the right leg on the left front using second with a left dart.
                DartAngle = CalcAngle(DartPoint, SideTop, SideBottom)
                ' SideBottom is put Distance from the side waist along the line to its old
                ' position. SideTop is then rebuilt from it using the angle measured before the
                ' move, so the opening is kept.
                Locate(FSideWaist, SideBottom, Distance, SideBottom)
                LegLength = LINELENGTH(SideBottom, DartPoint)
                LinePt(DartPoint, SideBottom, LegLength, -DartAngle, SideTop)
        End Select
        'Issue J327 - align top and bottom of dart to the same baseline.
        SideBottom.Y = SideBottom.Y - FSideWaist.Y

        ' The side bottom height was just made relative to the side waist. The side waist is now
        ' rebuilt on Y = 0 from GetFrontSideWaist and stays there for the rest of the method.
        GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

        '3/15/07 TFS Issue 1814
        dAngle = CalcAngle(DartPoint, SideTop, SideBottom)

        ' dpP0 is the arm depth raised by 2 * BustAdj. Swinging it by the dart angle gives P0, and
        ' the new SideBottom is where the lower leg line meets the line from P0 to the side waist.
        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + BustAdj * 2

        LegLength = LINELENGTH(dpP0, DartPoint)
        LinePt(DartPoint, dpP0, LegLength, dAngle, P0)

        FindInt(DartPoint, SideBottom, P0, FSideWaist, SideBottom)

        '3/26/07  TFS Issue 1997
        If udtStyle.WaistFit = WaistFit.Straight Then
            ' A straight fit takes SideBottom's X for the side waist, so the seam below the dart
            ' runs vertically down to Y = 0.
            FSideWaist.X = SideBottom.X
        End If
        '7/10/09 TFS Issue A2963
        If Not udtSetting.DartOverride = 0 Then
            ' DartOverride, doubled, is turned into an angle by INCHtoRAD using FShldArm as
            ' reference, and SideTop is swung back by it. RLength is kept for the same swing of
            ' FArmDepth at the end; it stays 0 when there is no override.
            RLength = INCHtoRAD(DartPoint, FShldArm, udtSetting.DartOverride * 2)
            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -RLength, SideTop)
        End If
        '   3/7/07 TFS Issue 2140   Move side bottom over to side waist.

        LegLength = LINELENGTH(DartPoint, SideBottom)
        ' SideTop is re-placed at SideBottom's distance from DartPoint so both legs have equal
        ' length.
        Locate(DartPoint, SideTop, LegLength, SideTop)


        '   6/09/08 TFS Issue J1017 Reduce width of dart on shorter lengths.
        ' Never move point beyond 1/2 original distance.
        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
        ' When less than 2.5 remains between SideBottom and the side waist, both legs turn by the
        ' same quarter angle. The dart keeps its opening and swings as a whole.
        If SideBottomLength < 2.5 Then
            DartAngle = CalcAngle(DartPoint, SideTop, SideBottom)

            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -DartAngle / 4, SideTop)

            LegLength = LINELENGTH(DartPoint, SideBottom)
            LinePt(DartPoint, SideBottom, LegLength, -DartAngle / 4, SideBottom)

        End If

        ' The dart centre starts at the midpoint of the opening.
        LocateMid(SideTop, SideBottom, SideDartCenter)

        ' Trueing: dAngle is the angle at SideBottom between DartPoint and FSideWaist. A line from
        ' SideBottom built with PI - dAngle is intersected with the line from DartPoint through
        ' the midpoint, moving the centre to where the folded dart meets the seam.
        dAngle = CalcAngle(SideBottom, DartPoint, FSideWaist)

        LegLength = LINELENGTH(DartPoint, SideBottom)
        LinePt(SideBottom, DartPoint, LegLength, Math.PI - dAngle, P4)
        FindInt(DartPoint, SideDartCenter, SideBottom, P4, SideDartCenter)

        ' SideDartPt is UFDartLength from DartPoint toward the trued centre.
        Locate(DartPoint, SideDartCenter, udtSetting.UFDartLength, SideDartPt)
        ' The arm depth moves Armdrop along the line toward SideTop.
        Locate(FArmDepth, SideTop, udtSetting.Armdrop, FArmDepth)

        '12/11/09 TFS Issue A3770   If Override is 0, then this re-locates make the arm depth not match with other cutting programs.
        'Use RLength calculated for the DartOverride.
        If Not udtSetting.DartOverride = 0 Then
            LegLength = LINELENGTH(DartPoint, FArmDepth)
            LinePt(DartPoint, FArmDepth, LegLength, -RLength, FArmDepth)
        End If

    End Sub

    ''' <summary>
    ''' Sets up the back shoulder dart. It may shorten the back shoulder, works out how much longer
    ''' the back shoulder is than the front, sets gbBackShoulderDart, and places gdpBShoulderDtPt,
    ''' gdpLeftBackDt and gdpRightBackDt. It needs gdpBNeckPt, gdpBShldPt and gdFShLth set
    ''' beforehand.
    ''' </summary>
    Friend Sub CalcBackShoulderDarts()
        gbBackShoulderDart = False

        Select Case giGarmentType
            Case GarmentTypes.TSHIRT
                ' T-shirts always move the shoulder point 1/4 in +Y and set the back shoulder to
                ' the front shoulder plus 1/2. Other garments with one or no back dart do the same
                ' without the extra 1/2, and only when ShoulderLength is non-zero.
                gdpBShldPt.Y = gdpBShldPt.Y + 1 / 4
                Locate(gdpBNeckPt, gdpBShldPt, gdFShLth + 1 / 2, gdpBShldPt)
            Case Else
                Select Case udtStyle.BDarts
                    Case BackDartsKnits.oneDart, BackDartsKnits.noDart '   No Dart
                        If udtSetting.ShoulderLength <> 0 Then
                            gdpBShldPt.Y = gdpBShldPt.Y + 1 / 4
                            Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, gdpBShldPt)
                        End If
                End Select
        End Select

        LegLength = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        ' MidShlth is half the back shoulder plus ShoulderDartPos from the neck point. Example: a
        ' 5.5 shoulder with ShoulderDartPos 0.25 puts it 3 from the neck.
        LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
        Locate(gdpBNeckPt, gdpBShldPt, LegLength, MidShlth)
        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        ' gdBShldDiff is the excess of back over front shoulder. Example: 5.5 - 5 = 0.5 exceeds
        ' 0.24, giving a dart with each leg 0.25 from MidShlth.
        gdBShldDiff = BShLth - gdFShLth

        ' T-shirts with one or no back dart clear the difference outright. Other garments with one
        ' or no dart clear it only when ShoulderLength is set, since their shoulder was already
        ' matched to the front above.
        Select Case giGarmentType
            Case GarmentTypes.TSHIRT
                Select Case udtStyle.BDarts
                    Case BackDartsKnits.oneDart, BackDartsKnits.noDart '   No Dart
                        '   6/4/07  TFS Issue 2284
                        gdBShldDiff = 0
                    Case Else
                        If gdBShldDiff > 0.24 Then gbBackShoulderDart = True
                End Select
            Case Else
                Select Case udtStyle.BDarts
                    Case BackDartsKnits.oneDart, BackDartsKnits.noDart '   No Dart
                        If udtSetting.ShoulderLength <> 0 Then
                            gdBShldDiff = 0
                        Else
                            If gdBShldDiff > 0.24 Then gbBackShoulderDart = True
                        End If
                    Case Else
                        If gdBShldDiff > 0.24 Then gbBackShoulderDart = True
                End Select
        End Select


        dpP0.X = -gdBodyWidth
        dpP0.Y = 0
        ' The dart point is BShoulderDartLength from MidShlth toward (-gdBodyWidth, 0).
        Locate(MidShlth, dpP0, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
        Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
        ' The right leg is first set to the left leg's distance from the dart point, so the angle
        ' is measured between equal legs.
        LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
        Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
        Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)


        dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)

        LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)

        ' The shoulder point swung by the dart angle gives NewBShldArm. The left leg moves to
        ' where the neck-to-NewBShldArm line crosses the leg line, and the right leg is matched to
        ' the new length.
        LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)
        FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)
        'gdpRightBackDt is the same length from the center back as gdpLeftBackDt   7/7/04
        LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
        Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
    End Sub

    ''' <summary>
    ''' Moves the back shoulder dart into the back neckline. The dart is built at mid shoulder and
    ''' its angle measured, then the neck end and the legs are rebuilt from the neckline. Cb is
    ''' passed by value and lowered locally by BNeckDepth.
    ''' </summary>
    Friend Sub CalcBackNecklineDarts(ByRef DartPoint As Point2d, ByVal Cb As Double, ByRef BShoulderNeck As Point2d)

        Cb = Cb - udtSetting.BNeckDepth
        MidShlth = LocateMid1(gdpBNeckPt, gdpBShldPt)

        ' A ShoulderLength setting starts the difference at 0. Either way, anything at or below
        ' 1/4 is raised to 1/4 and gbBackShoulderDart ends up True. Example: back 5.1 and front 5
        ' give 0.1, which is raised to 0.25.
        If udtSetting.ShoulderLength <> 0 Then
            gdBShldDiff = 0
        Else
            BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
            gdBShldDiff = BShLth - gdFShLth
        End If
        'v.17.2 Feb '09
        If gdBShldDiff > 1 / 4 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 1 / 4
            gbBackShoulderDart = True
        End If

        If gbBackShoulderDart = False Then
            'Scoop-Across Cb neckline with no Shoulder dart
            BShoulderNeck.X = gdpBNeckPt.X
            BShoulderNeck.Y = gdpBNeckPt.Y
        Else
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Locate(MidShlth, dpP0, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBNeckPt)
            ' BShoulderNeck is the neck point swung about the dart point by minus the dart angle.
            LinePt(gdpBShoulderDtPt, gdpBNeckPt, LegLength, -dAngle, BShoulderNeck)
            ' Locate CB to left side of
            dpP0.X = -(gdBodyWidth - 0.5) + udtSetting.BNeckWidth
            dpP0.Y = Cb + udtSetting.BNeckHeight
            dpP1.X = -(gdBodyWidth - 0.75) + udtSetting.BNeckWidth
            dpP1.Y = Cb + udtSetting.BNeckHeight
            LocateMidArc(dpP0, dpP1, gdpBNeckPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            '4/21/08 TFS Issue J1213 consolidate multiple code.
            LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)
            P0 = LocateMid1(gdpLeftBackDt, gdpRightBackDt)
            ' The dart end is re-placed BShoulderDartLength from the midpoint of the legs toward
            ' the DartPoint argument.
            Locate(P0, DartPoint, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
        End If

    End Sub
    ''' <summary>
    ''' Moves the back shoulder dart to the centre back. The shoulder dart is built and trued as in
    ''' CalcBackShoulderDarts, with a fixed length of 3. Then gdpBNeckPt, the centre back neck
    ''' (gdpCbNeck) and a point 0.5 inside it (gdpBDartMidNeck) are swung by its angle, and the legs
    ''' are set at the dart point's height.
    ''' </summary>
    Friend Sub CalcBackCenterDarts(ByRef DartPoint As Point2d, ByVal Cb As Double, ByRef BShoulderNeck As Point2d)

        Cb = Cb - udtSetting.BNeckDepth
        MidShlth = LocateMid1(gdpBNeckPt, gdpBShldPt)

        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        ' The same 1/4 minimum as the neckline version applies, but with no ShoulderLength check.
        gdBShldDiff = BShLth - gdFShLth
        'v.17.2 Feb '09
        If gdBShldDiff >= 1 / 4 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 1 / 4
            gbBackShoulderDart = True
        End If

        If gbBackShoulderDart = False Then
            'Scoop-Across Cb neckline with no Shoulder dart
            BShoulderNeck.X = gdpBNeckPt.X
            BShoulderNeck.Y = gdpBNeckPt.Y
        Else
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Locate(MidShlth, dpP0, 3, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)

            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)
            FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            dAngle = CalcAngle(gdpBShoulderDtPt, gdpLeftBackDt, gdpRightBackDt)

            'v.18.2 Aug '10
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBNeckPt)
            ' gdpBNeckPt itself is replaced by its swung position, so later code sees the moved
            ' neck point.
            LinePt(gdpBShoulderDtPt, gdpBNeckPt, LegLength, dAngle, gdpBNeckPt)
            ' Locate CB to left side of
            dpP0.X = -gdBodyWidth
            dpP0.Y = Cb
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpCbNeck)

            ' Locate CB to left side of MidDartPoint
            dpP0.X = -(gdBodyWidth - 0.5)
            dpP0.Y = Cb
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpBDartMidNeck)

            dpP0.X = -gdBodyWidth
            dpP0.Y = gdpBShoulderDtPt.Y
            LegLength = LINELENGTH(gdpBShoulderDtPt, dpP0)
            ' The right leg is the centre back at dart-point height swung by the angle, and the
            ' left leg is that unswung centre back point, so the dart opens at the centre back.
            LinePt(gdpBShoulderDtPt, dpP0, LegLength, dAngle, gdpRightBackDt)
            gdpLeftBackDt.X = -gdBodyWidth
            gdpLeftBackDt.Y = gdpBShoulderDtPt.Y
        End If

    End Sub
    ''' <summary>
    ''' Moves the back shoulder dart into the armhole. After building and trueing the shoulder dart
    ''' with length 3, it swings the shoulder point by minus the dart angle. It then finds the left
    ''' leg on the armhole curve, makes the right leg the left leg swung by the angle, and places
    ''' the dart end BShoulderDartLength from the legs' midpoint.
    ''' </summary>
    Friend Sub CalcBackArmscyeDarts()

        MidShlth = LocateMid1(gdpBNeckPt, gdpBShldPt)
        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        gdBShldDiff = BShLth - gdFShLth

        'v.17.2 Add Feb '09
        If gdBShldDiff >= 1 / 4 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 1 / 4
            gbBackShoulderDart = True
        End If

        If gbBackShoulderDart Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Locate(MidShlth, dpP0, 3, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)
            FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)

            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            dAngle = CalcAngle(gdpBShoulderDtPt, gdpLeftBackDt, gdpRightBackDt)

            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            ' Swinging by -dAngle moves gdpBShldPt itself, closing the shoulder dart.
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, -dAngle, gdpBShldPt)

            ' dpP0 and dpP1 lie on the back chest width line at two heights below the moved
            ' shoulder, offset by BChestLevel and Armdrop. FindArcInt receives the horizontal from
            ' the dart point to X = 0 and the three points shoulder, dpP0 and dpP1. Its first
            ' result becomes the left leg, and P0 and lReturnVal take its other outputs.
            dpP0.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
            dpP0.Y = gdpBShldPt.Y - 5 + udtSetting.BChestLevel - udtSetting.Armdrop
            dpP1.X = gdpBShldPt.X - 0.5 + udtSetting.BChestWidth
            dpP1.Y = gdpBShldPt.Y - 6.5 + udtSetting.BChestLevel - udtSetting.Armdrop
            P0.X = 0
            P0.Y = gdpBShoulderDtPt.Y
            FindArcInt(gdpBShoulderDtPt, P0, gdpBShldPt, dpP0, dpP1, gdpLeftBackDt, P0, lReturnVal)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)

            'gdpRightBackDt is the same length from the center back as gdpLeftBackDt   7/7/04
            LinePt(gdpBShoulderDtPt, gdpLeftBackDt, LegLength, -dAngle, gdpRightBackDt)
            Dim ptMid As Point2d = LocateMid1(gdpLeftBackDt, gdpRightBackDt)
            Locate(ptMid, gdpBShoulderDtPt, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)
        End If
    End Sub
    ''' <summary>
    ''' Matches CalcBackArmscyeDarts up to swinging the shoulder point. Instead of placing armhole
    ''' legs, it swings the caller's ArmscyeTop by the same angle; ArmscyeBottom is not changed.
    ''' </summary>
    Friend Sub CalcBackArmscyePrincessDarts(ByRef ArmscyeTop As Point2d, ByRef ArmscyeBottom As Point2d)

        MidShlth = LocateMid1(gdpBNeckPt, gdpBShldPt)
        BShLth = LINELENGTH(gdpBNeckPt, gdpBShldPt)
        gdBShldDiff = BShLth - gdFShLth
        'v.17.2 Add Feb '09
        If gdBShldDiff >= 1 / 4 Then
            gbBackShoulderDart = True
        Else
            gdBShldDiff = 1 / 4
            gbBackShoulderDart = True
        End If

        If gbBackShoulderDart Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = 0
            Locate(MidShlth, dpP0, 3, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBNeckPt, gdBShldDiff / 2, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
            Locate(MidShlth, gdpBShldPt, gdBShldDiff / 2, gdpRightBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            dAngle = CalcAngle(gdpBShoulderDtPt, gdpRightBackDt, gdpLeftBackDt)

            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, dAngle, NewBShldArm)
            FindInt(gdpBNeckPt, NewBShldArm, gdpLeftBackDt, gdpBShoulderDtPt, gdpLeftBackDt)
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            'dpP1.x, dpP1.Y = new values to Locate after Rotate Shoulder dart
            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpLeftBackDt)
            Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)

            dAngle = CalcAngle(gdpBShoulderDtPt, gdpLeftBackDt, gdpRightBackDt)

            LegLength = LINELENGTH(gdpBShoulderDtPt, gdpBShldPt)
            LinePt(gdpBShoulderDtPt, gdpBShldPt, LegLength, -dAngle, gdpBShldPt)

            LegLength = LINELENGTH(gdpBShoulderDtPt, ArmscyeTop)
            LinePt(gdpBShoulderDtPt, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
        End If
    End Sub
    ''' <summary>
    ''' Looks up the centre front waist dart offset from the eased waist circumference in 1/8 steps,
    ''' with each range closed at its upper bound. Example: 27 and 28.5 both give 2.625, and 28.6
    ''' gives 2.75. Zero or anything up to 17.5 gives 1.625.
    ''' </summary>
    Friend Function CWDart(ByVal WaistCir As Double) As Double
        CWDart = 0

        If WaistCir = 0 Then CWDart = 0
        If WaistCir <= 17.5 Then CWDart = 1.625
        If WaistCir > 17.5 And WaistCir <= 19 Then CWDart = 1.75
        If WaistCir > 19 And WaistCir <= 21.5 Then CWDart = 1.875
        If WaistCir > 21.5 And WaistCir <= 22.5 Then CWDart = 2
        If WaistCir > 22.5 And WaistCir <= 23.5 Then CWDart = 2.125
        If WaistCir > 23.5 And WaistCir <= 24.5 Then CWDart = 2.25
        If WaistCir > 24.5 And WaistCir <= 25.5 Then CWDart = 2.375
        If WaistCir > 25.5 And WaistCir <= 26.5 Then CWDart = 2.5
        If WaistCir > 26.5 And WaistCir <= 28.5 Then CWDart = 2.625
        If WaistCir > 28.5 And WaistCir <= 30.5 Then CWDart = 2.75
        If WaistCir > 30.5 And WaistCir <= 32.5 Then CWDart = 2.875
        If WaistCir > 32.5 And WaistCir <= 34.5 Then CWDart = 3
        If WaistCir > 34.5 And WaistCir <= 36.5 Then CWDart = 3.125
        If WaistCir > 36.5 And WaistCir <= 38.5 Then CWDart = 3.25
        If WaistCir > 38.5 And WaistCir <= 40.5 Then CWDart = 3.375
        If WaistCir > 40.5 And WaistCir <= 42.5 Then CWDart = 3.5
        If WaistCir > 42.5 And WaistCir <= 44.5 Then CWDart = 3.625
        If WaistCir > 44.5 And WaistCir <= 46.5 Then CWDart = 3.75
        If WaistCir > 46.5 And WaistCir <= 48.5 Then CWDart = 3.875
        If WaistCir > 48.5 And WaistCir <= 50.5 Then CWDart = 4
        If WaistCir > 50.5 And WaistCir <= 52.5 Then CWDart = 4.125
        If WaistCir > 52.5 And WaistCir <= 54.5 Then CWDart = 4.25
        If WaistCir > 54.5 And WaistCir <= 56.5 Then CWDart = 4.375
        If WaistCir > 56.5 And WaistCir <= 58.5 Then CWDart = 4.5
        If WaistCir > 58.5 Then CWDart = 4.625

        'v.17.2 Add Feb '09  When WaistCir = 0 and  CWDart becomes = BustPoint which causes an unhandled exception when Cwd > BustPoint
        If CWDart >= udtMeas.BustPoint Then
            CWDart = udtMeas.BustPoint - 0.125
        End If

    End Function

#End Region

#Region "Get Chest, Hip, Waist"
    ''' <summary>
    ''' Fills the chest quarters, and as a side effect the module FHip and BHip, from eased
    ''' measurements times StretchReduction. It then moves width between front and back by the side
    ''' seam settings and publishes all four values to gdFrontChest, gdBackChest, gdFrontHip and
    ''' gdBackHip.
    ''' </summary>
    Friend Sub GetChest(ByRef FChest As Double, ByRef BChest As Double)

        ' A StretchReduction of 0 is written back into udtSetting as 1, so it stays 1 for every
        ' later call too.
        If udtSetting.StretchReduction = 0 Then udtSetting.StretchReduction = 1

        FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction


        ' A straight fit gives chest and hip the larger of the two values. Other fits rebuild
        ' BChest from underbust + 4 and add the full-bust excess, floored at 0, to FChest.
        ' Example: ChestCir 36, UnderBust 30 and ease 2 give BChest 9, excess 0.5 and FChest 10.
        Select Case udtStyle.WaistFit
            Case WaistFit.Straight
                '6/19/03 Think that this should really come from the Hip measurement since the Waist is not fitted.
                If FHip > FChest Then
                    FChest = FHip
                    BChest = BHip
                ElseIf FChest > FHip Then
                    FHip = FChest
                    BHip = BChest
                Else
                    FChest = FHip
                    BChest = BHip
                End If
            Case Else
                BChest = ((udtMeas.UnderBust + 4) + udtSetting.ChestEase) / 4
                Dim BrasSizeDiff As Double = (((udtMeas.ChestCir + udtSetting.ChestEase) / 4) - BChest)
                If BrasSizeDiff < 0 Then BrasSizeDiff = 0
                FChest = FChest + BrasSizeDiff
        End Select

        '   Alter Front Chest and Back Chest based on Position of Side Seam at Underarm Level
        If udtSetting.SideArmPoint > 0 Then
            ' Both branches have the same effect: SideArmPoint is added to the front and taken
            ' from the back, so the total stays the same. Example: 0.25 turns 10 and 9 into 10.25
            ' and 8.75.
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest + Math.Abs(udtSetting.SideArmPoint)
        End If

        '   Alter Front Hip and Back Hip based on Position of Side Seam at Hem Level
        If udtSetting.SideHipPoint > 0 Then
            ' SideHipPoint moves hip width between front and back the same way. Because this runs
            ' after the straight-fit equalising, a straight fit can still end with unequal front
            ' and back hips.
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip - udtSetting.SideHipPoint
        ElseIf udtSetting.SideHipPoint < 0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip + Math.Abs(udtSetting.SideHipPoint)
        End If

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip

    End Sub

    ''' <summary>
    ''' Only the waist quarters are set, and only half of SideWaistPoint moves between front and
    ''' back. Example: WaistCir 28 and ease 1 give 7.25 each; SideWaistPoint 0.5 makes FWaist 7.5
    ''' and BWaist 7. Nothing is published to globals.
    ''' </summary>
    Friend Sub GetWaist(ByRef FWaist As Double, ByRef BWaist As Double)

        If udtSetting.StretchReduction = 0 Then udtSetting.StretchReduction = 1

        FWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction
        BWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4) * udtSetting.StretchReduction

        '   Alter Front Waist and Back Waist based on Position of Side Seam at Waist Level
        If udtSetting.SideWaistPoint > 0 Then
            FWaist = FWaist + udtSetting.SideWaistPoint / 2
            BWaist = BWaist - udtSetting.SideWaistPoint / 2
        ElseIf udtSetting.SideWaistPoint < 0 Then
            FWaist = FWaist + udtSetting.SideWaistPoint / 2
            BWaist = BWaist + Math.Abs(udtSetting.SideWaistPoint / 2)
        End If

    End Sub
    ''' <summary>
    ''' Same computation as GetChest, but with FHip and BHip as the ByRef results and the chest
    ''' values written to the module FChest and BChest. It publishes the same four globals.
    ''' </summary>
    Friend Sub GetHip(ByRef FHip As Double, ByRef BHip As Double)

        Dim BrasSizeDiff As Double = 0

        If udtSetting.StretchReduction = 0 Then udtSetting.StretchReduction = 1

        FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction


        Select Case udtStyle.WaistFit
            Case WaistFit.Straight
                '6/19/03 Think that this should really come from the Hip measurement since the Waist is not fitted.
                If FHip > FChest Then
                    FChest = FHip
                    BChest = BHip
                ElseIf FChest > FHip Then
                    FHip = FChest
                    BHip = BChest
                Else
                    FChest = FHip
                    BChest = BHip
                End If
            Case Else
                BChest = ((udtMeas.UnderBust + 4) + udtSetting.ChestEase) / 4
                BrasSizeDiff = (((udtMeas.ChestCir + udtSetting.ChestEase) / 4) - BChest)
                If BrasSizeDiff < 0 Then BrasSizeDiff = 0
                FChest = FChest + BrasSizeDiff
        End Select

        '   Alter Front Chest and Back Chest based on Position of Side Seam at Underarm Level
        If udtSetting.SideArmPoint > 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest + Math.Abs(udtSetting.SideArmPoint)
        End If

        '   Alter Front Hip and Back Hip based on Position of Side Seam 
        ' at Hem Level or at the point intersecting the largest circumferance.
        If udtSetting.SideHipPoint > 0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip - udtSetting.SideHipPoint
        ElseIf udtSetting.SideHipPoint < 0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip + Math.Abs(udtSetting.SideHipPoint)
        End If

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip

    End Sub

    ''' <summary>
    ''' T-shirt variant with no underbust rebuild. The side seam shifts are applied before the
    ''' straight-fit equalising, so under a straight fit chest equals hip on each side. The back
    ''' copies whichever value the front comparison picked.
    ''' </summary>
    Friend Sub GetTShirtChest(ByRef FChest As Double, ByRef BChest As Double, ByRef FHip As Double, ByRef BHip As Double)

        If udtSetting.StretchReduction = 0 Then udtSetting.StretchReduction = 1

        FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        BChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) * udtSetting.StretchReduction
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) * udtSetting.StretchReduction

        '   Alter Front Chest and Back Chest based on Position of Side Seam at Underarm Level
        If udtSetting.SideArmPoint = 0 Then
            'no correction necessary
        ElseIf udtSetting.SideArmPoint > 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            FChest = FChest + udtSetting.SideArmPoint
            BChest = BChest + Math.Abs(udtSetting.SideArmPoint)
        End If

        '   Alter Front Hip and Back Hip based on Position of Side Seam at Hem Level
        ' or hip Line.depending on the Garment and style
        If udtSetting.SideHipPoint = 0 Then
            'no correction necessary
        ElseIf udtSetting.SideHipPoint > 0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip - udtSetting.SideHipPoint
        ElseIf udtSetting.SideHipPoint < 0 Then
            FHip = FHip + udtSetting.SideHipPoint
            BHip = BHip + Math.Abs(udtSetting.SideHipPoint)
        End If

        Select Case udtStyle.WaistFit
            Case WaistFit.Straight
                '6/19/03 Think that this should really come from the Hip measurement since the Waist is not fitted.
                If FChest > FHip Then
                    FHip = FChest
                    BHip = BChest
                ElseIf FHip > FChest Then
                    FChest = FHip
                    BChest = BHip
                Else
                    FHip = FChest
                    BHip = BChest
                End If
        End Select

        gdFrontChest = FChest
        gdBackChest = BChest
        gdFrontHip = FHip
        gdBackHip = BHip

    End Sub
#End Region


#Region "  Victorian  Dart Calculations  "
    '12/18/01 TFS Issue 1024
    Friend Function CalcSheathBackSideseam() As Double
        ' Returns the back side seam length from the arm depth to the hip side point, after
        ' swinging the arm depth about the back width point by half the side angle. It first runs
        ' CalcNeckline and CalcNeckShoulderPoints, and reads the module FArmDepth and BWaistDart
        ' as earlier calls left them.
        Dim totDart As Double = 0
        Dim PCoLenth As Double = 0

        CalcNeckline()
        CalcNeckShoulderPoints(BustAdj)

        Depth = udtMeas.Cf / 3 * 2
        BChest = ((udtMeas.UnderBust + 4) + udtSetting.ChestEase) / 4
        'Front chest total dart is the difference between the total back dart and one-eighth of the full bust circumference.
        totDart = (((udtMeas.ChestCir + udtSetting.ChestEase) / 4) - BChest)
        ' totDart is the full-bust excess over the underbust back quarter, floored at 0, and it is
        ' added whole to FChest.
        If totDart < 0 Then totDart = 0
        'Front chest total dart is the difference between the total back dart and one-eighth of the full bust circumference.
        FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) + totDart  'was just chest
        ' The waist is shifted 3/8 and the hip 1/2 toward the front. Example: an eased hip of 40
        ' gives FHip 10.5 and BHip 9.5.
        FWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4) + 3 / 8  'was just chest
        BWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4) - 3 / 8  'was just chest
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) + 1 / 2  'was just chest
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) - 1 / 2  'was just chest
        ' PCoLenth is half the eased chest, so X = -PCoLenth is the edge opposite centre front.
        ' Example: ChestCir 36 with ease 2 gives 19.
        PCoLenth = (udtMeas.ChestCir + udtSetting.ChestEase) / 2


        FSideWaist.X = -(PCoLenth - BWaistDart - BWaist)
        FSideWaist.Y = Depth + 1 - udtMeas.Cb / 2
        'FArmDepth is on the Scye line; bring it straight out this length
        LegLength = LINELENGTH(FArmDepth, FSideWaist)

        ' P1 is the arm depth swung about the side waist by gdRAngle. P0 is where the line from P1
        ' through the side waist meets the hip line Y = 0.
        LinePt(FSideWaist, FArmDepth, LegLength, gdRAngle, P1)
        ' Get intersection of X inches above the Horizontal line parallel to  H

        dpP0.X = -(PCoLenth - (BHip - 3 / 4))
        dpP0.Y = 0
        dpP1.X = -PCoLenth
        dpP1.Y = 0
        FindInt(dpP0, dpP1, P1, FSideWaist, P0)

        ' If that intersection falls beyond -PCoLenth, P1 is raised by 0.1 and the intersection is
        ' redone once.
        If P0.X < dpP1.X Then
            P1.Y = P1.Y + 0.1
            FindInt(dpP0, dpP1, P1, FSideWaist, P0)
        End If

        ' dpP0 is the back width point: half the back width less 1/2 in from the far edge, at 70%
        ' of the way from the shoulder height to Depth, less Armdrop. Example: shoulder Y 17 and
        ' Depth 10 give 17 - 4.9 = 12.1 before Armdrop. The angle there is halved before use.
        dpP0.X = -(PCoLenth - ((udtMeas.BWidth / 2) - 1 / 2))
        dpP0.Y = gdpBShldPt.Y - (((gdpBShldPt.Y - Depth) * 0.7)) - udtSetting.Armdrop
        dAngle = CalcAngle(dpP0, FSideWaist, P0)
        'Cut the angle in half for smaller dart rotation
        dAngle = dAngle / 2
        '3/26/07  TFS Issue 1974 - Problem when Natural Waist Fit
        dpP0.X = -(PCoLenth - ((udtMeas.BWidth / 2) - 1 / 2))
        dpP0.Y = gdpBShldPt.Y - (((gdpBShldPt.Y - Depth) * 0.7)) - udtSetting.Armdrop

        LegLength = LINELENGTH(dpP0, FArmDepth)
        ' End Issue 1974
        If -(PCoLenth - (BHip - (3 / 4))) >= FArmDepth.X Then
        Else
            ' The arm depth is swung about dpP0 by minus the half angle only when the hip side X
            ' lies left of it; otherwise it is kept.
            LinePt(dpP0, FArmDepth, LegLength, -dAngle, FArmDepth)
        End If

        dpP0.X = -(PCoLenth - (BHip - (3 / 4)))
        dpP0.Y = 0
        ' The result is the straight distance from the possibly moved arm depth to the hip side
        ' point at Y = 0.
        CalcSheathBackSideseam = LINELENGTH(FArmDepth, dpP0)

    End Function
    ''' <summary>
    ''' Follows the same steps as CalcBodiceSideBustDart, but every point parameter is ByVal, so the
    ''' dart points it computes stay inside the method. What persists is the module state it writes,
    ''' such as FArmDepth, FChest, BChest, BWaist, Depth, DartLength and SideBottomLength, plus
    ''' whatever the methods it calls publish.
    ''' </summary>
    Friend Sub CalcVictorianBodiceSideBustDart(ByVal WaistLeftDart As Point2d, ByVal WaistRightDart As Point2d, ByVal SideTop As Point2d, ByVal SideBottom As Point2d, ByVal FSideWaist As Point2d, ByVal ArmDepth As Point2d, ByVal SideDartCenter As Point2d, ByVal SideDartPt As Point2d, ByVal WaistDartCenter As Point2d, ByVal WaistDartPt As Point2d)


        Dim SideDartAngle As Double = 0         'angle used to rotate darts
        Dim WaistDartAngle As Double = 0
        Dim FWaist As Double = 0
        Dim RLength As Double = 0

        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        Depth = udtMeas.Cf / 3 * 2

        Dim SideDartPoint As New Point2d

        SideDartPoint.x = -udtMeas.BustPoint
        SideDartPoint.y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + BustAdj
        ' FHip is the module value GetChest just computed. The side waist starts at FHip - 3/4 and
        ' is flipped to positive X two lines below; e.g. FHip 10.5 ends at X = 9.75.
        FSideWaist.X = -(FHip - 3 / 4) '9/24/06
        FSideWaist.Y = Depth + 1 - udtMeas.Cb / 2

        Dim FSh1 As New Point2d

        FSh1.x = -(udtMeas.FWidth / 2 - 1 / 4) + udtSetting.FChestWidth
        ' FSh1 is the front chest width point halfway between Depth and Cf, with Y shifted by
        ' FChestLevel, minus Armdrop and plus 2 * BustAdj. It only serves as the DartOverride
        ' reference.
        FSh1.y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel - udtSetting.Armdrop + BustAdj * 2

        FArmDepth.x = -FChest
        FArmDepth.y = Depth

        'Flip the Dart Points for the Left Side Garment Pieces   2/26/07
        FSideWaist.X = -FSideWaist.X    '4/4/07
        FSideWaist.Y = FSideWaist.Y

        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, WaistDartAngle)
        ' Front dart styles 8, 9 and 12 always halve the waist dart angle. The others halve it
        ' unless the fit is natural waist or contour, which move the whole angle into the side
        ' dart.
        Select Case udtStyle.FDarts
            Case 8, 9, 12
                WaistDartAngle = WaistDartAngle / 2
            Case Else
                If udtStyle.WaistFit = WaistFit.NaturalWaist Or udtStyle.WaistFit = WaistFit.Contour Then     '7/20/11 TFS Issue 3440 
                Else
                    WaistDartAngle = WaistDartAngle / 2
                End If
        End Select


        '4/22/08  TFS Issue J1421
        ' Locate A0 on Fb to establish Front chest width

        If WaistLeftDart.X > WaistRightDart.X Then
            ' If the left leg has crossed to the right of the right leg, it is put 1/8 left of it
            ' so the legs stay in order.
            WaistLeftDart.X = WaistRightDart.X - 1 / 8
        End If

        'Determine the correct Side Waist Point and then continue to calculations
        dpP1.x = FSideWaist.X + 1 / 4
        dpP1.y = FSideWaist.Y
        dpP1.X = SideDartPoint.X - 1
        dpP1.Y = SideDartPoint.Y

        ' SideTop is where the horizontal through the bust point meets the line from FArmDepth to
        ' FSideWaist; DartLength is measured to it.
        FindInt(FArmDepth, FSideWaist, SideDartPoint, dpP1, SideTop)
        DartLength = LINELENGTH(SideDartPoint, SideTop)

        '7/10/09 TFS Issue A2965
        LinePt(SideDartPoint, SideTop, DartLength, WaistDartAngle, SideBottom)

        ' The left waist leg and the side waist are swung with the dart by the waist dart angle,
        ' moving that shaping into the side dart.
        LegLength = LINELENGTH(WaistLeftDart, SideDartPoint)
        LinePt(SideDartPoint, WaistLeftDart, LegLength, WaistDartAngle, WaistLeftDart)
        LegLength = LINELENGTH(FSideWaist, SideDartPoint)
        LinePt(SideDartPoint, FSideWaist, LegLength, WaistDartAngle, FSideWaist)
        SideTop.y = SideTop.y + (BustAdj * 2)
        Locate(SideDartPoint, SideTop, DartLength + BustAdj / 2, SideTop)
        Locate(SideDartPoint, SideBottom, DartLength + BustAdj / 2, SideBottom)

        dAngle = CalcAngle(SideDartPoint, SideTop, SideBottom)

        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + BustAdj * 2
        LegLength = LINELENGTH(dpP0, SideDartPoint)
        LinePt(SideDartPoint, dpP0, LegLength, dAngle, P0)
        ' SideBottom is re-found where its leg line crosses the line from the swung raised arm
        ' depth P0 to the side waist.
        FindInt(SideDartPoint, SideBottom, P0, FSideWaist, SideBottom)

        '7/10/09 TFS Issue A2963
        If Not udtSetting.DartOverride = 0 Then
            ' The override angle comes from INCHtoRAD with FSh1 as reference. RLength stays 0
            ' without an override and is reused for the final arm depth swing.
            RLength = INCHtoRAD(SideDartPoint, FSh1, udtSetting.DartOverride * 2)
            LegLength = LINELENGTH(SideDartPoint, SideTop)
            LinePt(SideDartPoint, SideTop, LegLength, -RLength, SideTop)
        End If
        LegLength = LINELENGTH(SideDartPoint, SideBottom)
        Locate(SideDartPoint, SideTop, LegLength, SideTop)

        Select Case udtStyle.FDarts
            Case FrontDartsWovens.twoDarts
                '2/11/08 TFS Issue J1359 - Move Hip point.
                '3/7/07 TFS Issue 2140 Determine position of the Side Waist Point (FSideWaist).
                SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                ' Two darts: SideBottom ends Distance from the side waist (2, or half the gap if
                ' the gap is under 2). SideTop is then rebuilt from it using the angle measured
                ' before the move.
                If (SideBottomLength < 2.0#) Then
                    Distance = SideBottomLength / 2
                Else
                    Distance = 2
                End If
                SideDartAngle = CalcAngle(SideDartPoint, SideTop, SideBottom)

                '3/7/07 TFS Issue 2140
                Locate(FSideWaist, SideBottom, Distance, SideBottom)

                LegLength = LINELENGTH(SideBottom, SideDartPoint)
                LinePt(SideDartPoint, SideBottom, LegLength, -SideDartAngle, SideTop)
        End Select

        ' 3/21/07 TFS Issue 2140  Increasing the darts verses the waist shrinks the waistline.
        ' 4/22/08 TFS Issue J1421  Put FSideWaist back to SideBottom
        If SideTop.Y < SideBottom.Y Then
            ' Keeps SideTop at least 1/8 above SideBottom in Y.
            SideTop.Y = SideBottom.Y + 0.125
        End If

        If udtStyle.WaistFit = WaistFit.Straight Then
            '3/26/07 TFS Issue 1997
            FSideWaist.X = SideBottom.X
        End If

        '   3/21/07 TFS Issue 2140  Must shorten neckline to prevent waist shrinkage.
        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)


        '6/09/08 TFS Issue J1017 Reduce width of dart on shorter lengths.
        Select Case udtStyle.FDarts
            ' For one dart with less than 2.5 between SideBottom and the side waist, both legs
            ' turn by half the dart angle in the same direction. The dart keeps its width and
            ' swings as a whole; the knit and sheath versions use a quarter instead.
            Case FrontDartsWovens.oneDart
                ' Never move point beyond 1/2 original distance.
                If SideBottomLength < 2.5 Then
                    SideDartAngle = CalcAngle(SideDartPoint, SideTop, SideBottom)

                    LegLength = LINELENGTH(SideDartPoint, SideTop)
                    LinePt(SideDartPoint, SideTop, LegLength, -SideDartAngle / 2, SideTop)

                    LegLength = LINELENGTH(SideDartPoint, SideBottom)
                    LinePt(SideDartPoint, SideBottom, LegLength, -SideDartAngle / 2, SideBottom)
                End If
        End Select


        SideDartCenter = LocateMid1(SideTop, SideBottom)

        dAngle = CalcAngle(SideBottom, SideDartPoint, FSideWaist)


        LegLength = LINELENGTH(SideDartPoint, SideBottom)
        LinePt(SideBottom, SideDartPoint, LegLength, Math.PI - dAngle, P4)
        FindInt(SideDartPoint, SideDartCenter, SideBottom, P4, SideDartCenter)

        Locate(SideDartPoint, SideDartCenter, udtSetting.UFDartLength, SideDartPt)

        ' Center of the Waist Dart  
        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
        'Total Waist Dart =  4" - 6"
        dpP0.x = 0
        dpP0.y = 0

        ' The waist dart centre is trued like the side dart centre, using the angle at the right
        ' leg between the bust point and the origin. Its end is then placed UFDartLength from the
        ' bust point.
        dAngle = CalcAngle(WaistRightDart, SideDartPoint, dpP0)

        LegLength = LINELENGTH(SideDartPoint, WaistRightDart)
        LinePt(WaistRightDart, SideDartPoint, LegLength, Math.PI - dAngle, P1)
        FindInt(SideDartPoint, WaistDartCenter, WaistRightDart, P1, WaistDartCenter)
        Locate(SideDartPoint, WaistDartCenter, udtSetting.UFDartLength, WaistDartPt)

        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + BustAdj * 2
        ' The arm depth, raised by 2 * BustAdj, is moved Armdrop toward SideTop. Unlike the sheath
        ' methods, this runs even when Armdrop is 0.
        Locate(dpP0, SideTop, udtSetting.Armdrop, FArmDepth)

        '7/10/09 TFS Issue A2963
        If Not udtSetting.DartOverride = 0 Then
            LegLength = LINELENGTH(SideDartPoint, FArmDepth)
            LinePt(SideDartPoint, FArmDepth, LegLength, -RLength, FArmDepth)
        End If

    End Sub
    ''' <summary>
    ''' Woven bodice side bust dart with a waist dart. It builds the side dart at the bust point
    ''' from the side seam and moves part or all of the waist dart angle into it. It then corrects
    ''' for bust cup, override and short side lengths, and trues both the side and waist dart
    ''' centres and ends. All ten points are ByRef results.
    ''' </summary>
    Friend Sub CalcBodiceSideBustDart(ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d, ByRef WaistDartCenter As Point2d, ByRef WaistDartPt As Point2d)

        Dim SideDartAngle As Double = 0         'angle used to rotate darts
        Dim WaistDartAngle As Double = 0
        Dim FWaist As Double = 0
        Dim RLength As Double = 0

        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)

        Depth = udtMeas.Cf / 3 * 2
        Dim SideDartPoint As New Point2d
        SideDartPoint.X = -udtMeas.BustPoint
        SideDartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + BustAdj

        FSideWaist.x = -(FHip - 3 / 4) '9/24/06
        FSideWaist.Y = Depth + 1 - udtMeas.Cb / 2

        '    A0 = existing point on the body 45o from shoulder
        Dim FSh1 As New Point2d
        FSh1.x = -(udtMeas.FWidth / 2 - 1 / 4) + udtSetting.FChestWidth
        FSh1.y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel - udtSetting.Armdrop + BustAdj * 2

        FArmDepth.x = -FChest
        FArmDepth.y = Depth

        'Flip the Dart Points for the Left Side Garment Pieces   2/26/07
        FSideWaist.X = -FSideWaist.X   '4/4/07
        FSideWaist.Y = FSideWaist.Y

        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, WaistDartAngle)

        Select Case udtStyle.FDarts
            Case 8, 9, 12
                WaistDartAngle = WaistDartAngle / 2
            Case Else
                If udtStyle.WaistFit = WaistFit.NaturalWaist Or udtStyle.WaistFit = WaistFit.Contour Then     '7/20/11 TFS Issue 3440 

                Else
                    WaistDartAngle = WaistDartAngle / 2 '3/26/07 TFS Issue 1997
                End If
        End Select


        '4/22/08  TFS Issue J1421
        ' Locate A0 on Fb to establish Front chest width

        If WaistLeftDart.X > WaistRightDart.X Then
            WaistLeftDart.X = WaistRightDart.X - 1 / 8
        End If

        '3/7/07 TFS Issue 2140     causes Remodeled darts to cross over.

        'Determine the correct Side waist Point and then continue to calculations
        dpP1.x = FSideWaist.X + 1 / 4
        dpP1.y = FSideWaist.Y
        '7/7/08  TFS Issue J1266 - Allow Victirian to Skip this step
        If udtStyleText.UStyle <> "Victorian" Then
            ' Except for the Victorian style, LocatePtArc re-places FSideWaist from the left waist
            ' leg, the point 1/4 to the side waist's right and the length FWaist - 3, before the
            ' side seam intersection is taken.
            LocatePtArc(WaistLeftDart, dpP1, FSideWaist, FWaist - 3, FSideWaist)
        End If

        '   7/7/08  TFS Issue J1266 -   A better way fix the problem seen when a fitted waist with two front darts causes the Side Waist 
        ' and the lower dart point to cross over resulting in a negative side dart length.

        dpP1.X = SideDartPoint.X - 1
        dpP1.Y = SideDartPoint.Y


        '9/7/07  TFS Issue 2464       
        FindInt(FArmDepth, FSideWaist, SideDartPoint, dpP1, SideTop)
        ' DartLength runs from the bust point to SideTop, and SideBottom is SideTop swung by the
        ' waist dart angle at that distance.
        DartLength = LINELENGTH(SideDartPoint, SideTop)

        '6/10/08 TFS Issue J1017
        '7/2/08    should never move the point any closer to the waist.
        LinePt(SideDartPoint, SideTop, DartLength, WaistDartAngle, SideBottom)

        LegLength = LINELENGTH(WaistLeftDart, SideDartPoint)
        LinePt(SideDartPoint, WaistLeftDart, LegLength, WaistDartAngle, WaistLeftDart)
        LegLength = LINELENGTH(FSideWaist, SideDartPoint)
        LinePt(SideDartPoint, FSideWaist, LegLength, WaistDartAngle, FSideWaist)
        ' Bust cup correction: SideTop rises 2 * BustAdj and both legs become DartLength + BustAdj
        ' / 2. Example: BustAdj 0.25 gives +0.5 and +0.125.
        SideTop.Y = SideTop.Y + BustAdj * 2
        Locate(SideDartPoint, SideTop, DartLength + BustAdj / 2, SideTop)
        Locate(SideDartPoint, SideBottom, DartLength + BustAdj / 2, SideBottom)

        dAngle = CalcAngle(SideDartPoint, SideTop, SideBottom)


        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + BustAdj * 2
        LegLength = LINELENGTH(dpP0, SideDartPoint)
        LinePt(SideDartPoint, dpP0, LegLength, dAngle, P0)

        ' The lower leg is re-found on the line from P0 to the side waist, so it follows the side
        ' seam after the upper part is swung.
        FindInt(SideDartPoint, SideBottom, P0, FSideWaist, SideBottom)

        If Not udtSetting.DartOverride = 0 Then
            RLength = INCHtoRAD(SideDartPoint, FSh1, udtSetting.DartOverride * 2)
            LegLength = LINELENGTH(SideDartPoint, SideTop)
            LinePt(SideDartPoint, SideTop, LegLength, -RLength, SideTop)
        End If

        LegLength = LINELENGTH(SideDartPoint, SideBottom)
        ' The legs are equalised by moving SideTop to SideBottom's distance from the bust point.
        Locate(SideDartPoint, SideTop, LegLength, SideTop)

        Select Case udtStyle.FDarts
            Case FrontDartsWovens.twoDarts
                '2/11/08 TFS Issue J1359 - Move Hip point.
                '3/7/07 TFS Issue 2140 Determine position of the Side Waist Point (FSideWaist).
                SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
                If (SideBottomLength < 2.0#) Then
                    Distance = SideBottomLength / 2
                Else
                    Distance = 2
                End If
                SideDartAngle = CalcAngle(SideDartPoint, SideTop, SideBottom)

                '3/7/07 TFS Issue 2140
                Locate(FSideWaist, SideBottom, Distance, SideBottom)

                LegLength = LINELENGTH(SideBottom, SideDartPoint)
                LinePt(SideDartPoint, SideBottom, LegLength, -SideDartAngle, SideTop)
        End Select


        ' 3/21/07 TFS Issue 2140  Increasing the darts verses the waist shrinks the waistline.
        ' 4/22/08 TFS Issue J1421  Put FSideWaist back to SideBottom
        If SideTop.Y < SideBottom.Y Then
            SideTop.Y = SideBottom.Y + 0.125
        End If

        If udtStyle.WaistFit = WaistFit.Straight Then         '3/26/07 TFS Issue 1997
            FSideWaist.X = SideBottom.X
        End If

        '   3/21/07 TFS Issue 2140  Must shorten neckline to prevent waist shrinkage.
        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)

        Select Case udtStyle.FDarts
            Case FrontDartsWovens.oneDart
                ' 6/9/08 TFS Issue J1017  
                ' Never move point beyond 1/2 original distance.
                If SideBottomLength < 2.5 Then
                    SideDartAngle = CalcAngle(SideDartPoint, SideTop, SideBottom)

                    LegLength = LINELENGTH(SideDartPoint, SideTop)
                    LinePt(SideDartPoint, SideTop, LegLength, -SideDartAngle / 2, SideTop)

                    LegLength = LINELENGTH(SideDartPoint, SideBottom)
                    LinePt(SideDartPoint, SideBottom, LegLength, -SideDartAngle / 2, SideBottom)
                End If
        End Select


        ' The side dart centre starts at the midpoint, is trued with the supplement of the angle
        ' at SideBottom, and its end is placed UFDartLength from the bust point.
        SideDartCenter = LocateMid1(SideTop, SideBottom)
        dAngle = CalcAngle(SideBottom, SideDartPoint, FSideWaist)

        LegLength = LINELENGTH(SideDartPoint, SideBottom)

        LinePt(SideBottom, SideDartPoint, LegLength, Math.PI - dAngle, P4)
        FindInt(SideDartPoint, SideDartCenter, SideBottom, P4, SideDartCenter)

        Locate(SideDartPoint, SideDartCenter, udtSetting.UFDartLength, SideDartPt)

        ' Center of the Waist Dart  
        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
        'Total Waist Dart =  4" - 6"
        dpP0.X = 0
        dpP0.Y = 0
        ' The origin is the reference for the trueing angle at the right waist leg.
        dAngle = CalcAngle(WaistRightDart, SideDartPoint, dpP0)

        LegLength = LINELENGTH(SideDartPoint, WaistRightDart)

        LinePt(WaistRightDart, SideDartPoint, LegLength, Math.PI - dAngle, P1)
        FindInt(SideDartPoint, WaistDartCenter, WaistRightDart, P1, WaistDartCenter)
        Locate(SideDartPoint, WaistDartCenter, udtSetting.UFDartLength, WaistDartPt)

        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + BustAdj * 2
        Locate(dpP0, SideTop, udtSetting.Armdrop, FArmDepth)

        If Not udtSetting.DartOverride = 0 Then
            LegLength = LINELENGTH(SideDartPoint, FArmDepth)
            ' The same override angle turns the final arm depth, keeping it in line with the
            ' turned SideTop.
            LinePt(SideDartPoint, FArmDepth, LegLength, -RLength, FArmDepth)
        End If

    End Sub
#End Region

#Region "Sheath Side Bust Dart Calculation"
    '    Calculates the Front Bust Dart for Sheath gowns
    Friend Sub CalcSheathSideBustDart(ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d)

        ' Side bust dart for woven sheath fronts. The dart point comes from GetFrontDartPoint's
        ' settings rather than the bust point, and the side waist starts from a back-derived
        ' width. The final SideBottom also goes to gdpSideBottom. Raglan styles replace the chest
        ' and hip quarters with the T-shirt values.
        Dim WaistDartAngle As Double = 0
        Dim FWaist As Double = 0
        Dim SideDartAngle As Double = 0        'angle used to rotate darts
        Dim RLength As Double = 0
        Dim FSh1 As New Point2d ' Shoulder Dart xcen, xcenyDart length used to move shoulder dart
        Dim WaistDepth As Double = 0
        Dim dpU1 As New Point2d

        BustCupAdjustment(BustAdj)
        ' GetFrontDartPoint also writes the module dpP1 as the lower dart point; dpP1 is then
        ' reused as scratch below.
        GetFrontDartPoint(dpU1, dpP1)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        If udtStyleText.UStyle = "Raglan" Then
            GetTShirtChest(FChest, BChest, FHip, BHip)
        End If

        Depth = udtMeas.Cf / 3 * 2
        WaistDepth = Depth + 1 - udtMeas.Cb / 2

        ' Cwd is CWDart of the eased waist and is subtracted from FWaist for the LocatePtArc
        ' length.
        Cwd = CWDart(udtMeas.WaistCir + udtSetting.WaistEase)

        BWDart = GetSheathBackDartWidth()
        ' The side waist X is gdBodyWidth less the back waist quarter and back dart width, then
        ' negated. Example: gdBodyWidth 20, BWaist 7 and BWDart 0.5 give 12.5, which becomes
        ' -12.5.
        FSideWaist.X = gdBodyWidth - BWaist - BWDart 'ChestCir2 - BWaist - BWaistDart
        FSideWaist.Y = WaistDepth - 3 / 8

        FSh1.x = -(udtMeas.FWidth / 2 - 1 / 4) + udtSetting.FChestWidth
        FSh1.y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel + BustAdj * 2

        FArmDepth.X = -FChest
        FArmDepth.Y = Depth

        'Flip the Dart Points for the Left Side Garment Pieces   2/26/07


        FSideWaist.X = -FSideWaist.X
        FSideWaist.Y = FSideWaist.Y

        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, WaistDartAngle)
        WaistDartAngle = WaistDartAngle / 2

        ' Locate A0 on Fb to establish Front chest width
        ' begin 4/4/07 
        dpP1.x = FSideWaist.X + 1 / 4
        dpP1.y = FSideWaist.Y

        ' LocatePtArc re-places FSideWaist from the left waist leg, the point 1/4 to the side
        ' waist's right and the length FWaist - Cwd.
        LocatePtArc(WaistLeftDart, dpP1, FSideWaist, FWaist - Cwd, FSideWaist)

        ' Side top on SideDartLine:  NEW   1 1/4/8 = .3125/.375 = .833
        dpP1.x = dpU1.x - 1
        dpP1.y = dpU1.y


        '    from IncrAlg** 2.03 under Victorian - Changed *.75 to *.875, similar
        '    Side top intersection at underbust dart

        FindInt(FArmDepth, FSideWaist, dpU1, dpP1, SideTop)


        DartLength = LINELENGTH(dpU1, SideTop)
        ' SideBottom is SideTop swung about dpU1 by half the waist dart angle; the left waist leg
        ' and side waist turn with it.
        LinePt(dpU1, SideTop, DartLength, WaistDartAngle, SideBottom)

        'Change the Line the Waist Dart Rotates About
        LegLength = LINELENGTH(WaistLeftDart, dpU1)
        LinePt(dpU1, WaistLeftDart, LegLength, WaistDartAngle, WaistLeftDart)


        LegLength = LINELENGTH(FSideWaist, dpU1)
        LinePt(dpU1, FSideWaist, LegLength, WaistDartAngle, FSideWaist)

        SideTop.Y = SideTop.Y + BustAdj * 2
        Locate(dpU1, SideTop, DartLength + BustAdj / 2, SideTop)
        Locate(dpU1, SideBottom, DartLength + BustAdj / 2, SideBottom)

        SideBottom.Y = SideBottom.Y - FSideWaist.Y      'Issue J327 - align top and bottom of dart to the same baseline.

        ' The side waist then goes to the hip line at FHip - 3/4 in from centre front. The lower
        ' leg is re-found on the line from the swung raised arm depth to it.
        FSideWaist.X = -(FHip - 3 / 4)
        FSideWaist.Y = 0
        dAngle = CalcAngle(dpU1, SideTop, SideBottom)

        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + BustAdj * 2

        LegLength = LINELENGTH(dpP0, dpU1)
        LinePt(dpU1, dpP0, LegLength, dAngle, P0)
        'find the SideBottom intersection
        FindInt(dpU1, SideBottom, P0, FSideWaist, SideBottom)

        If udtStyle.WaistFit = WaistFit.Straight Then
            FSideWaist.X = SideBottom.X
        End If
        ' 7/15/98  Open up the SideTop if A-Line Skirt
        If udtStyle.FDarts = FrontDartsWovens.BellShape Then
            '10/17/07
            dAngle = WaistDartAngle / 2
            ' Bell-shape darts widen the side dart by swinging SideTop a further quarter of the
            ' full waist dart angle, since the angle was already halved.
            LegLength = LINELENGTH(dpU1, SideTop)
            LinePt(dpU1, SideTop, LegLength, dAngle, SideTop)
        End If

        Select Case udtStyle.FDarts
            Case FrontDartsWovens.twoDarts
                SideDartAngle = CalcAngle(dpU1, SideTop, SideBottom)
                ' Two darts: SideBottom moves to the midpoint between itself and the side waist,
                ' and SideTop is rebuilt from it with the earlier opening angle.
                LocateMid(FSideWaist, SideBottom, SideBottom)


                LegLength = LINELENGTH(SideBottom, dpU1)
                LinePt(dpU1, SideBottom, LegLength, -SideDartAngle, SideTop)

        End Select
        ' 4/25/08 TFS Issue J1035
        If Not udtSetting.DartOverride = 0 Then
            RLength = INCHtoRAD(dpU1, FSh1, udtSetting.DartOverride * 2)

            LegLength = LINELENGTH(dpU1, SideTop)
            LinePt(dpU1, SideTop, LegLength, -RLength, SideTop)

        End If

        LegLength = LINELENGTH(dpU1, SideBottom)
        Locate(dpU1, SideTop, LegLength, SideTop)

        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
        ' When the lower side is under 2.5, both legs turn a quarter of the dart angle together.
        If SideBottomLength < 2.5 Then
            SideDartAngle = CalcAngle(dpU1, SideTop, SideBottom)

            LegLength = LINELENGTH(dpU1, SideTop)
            LinePt(dpU1, SideTop, LegLength, -SideDartAngle / 4, SideTop)

            LegLength = LINELENGTH(dpU1, SideBottom)
            LinePt(dpU1, SideBottom, LegLength, -SideDartAngle / 4, SideBottom)
        End If

        SideDartCenter = LocateMid1(SideTop, SideBottom)
        dAngle = CalcAngle(SideBottom, dpU1, FSideWaist)

        LegLength = LINELENGTH(dpU1, SideBottom)
        LinePt(SideBottom, dpU1, LegLength, Math.PI - dAngle, P4)
        FindInt(dpU1, SideDartCenter, SideBottom, P4, SideDartCenter)

        Locate(dpU1, SideDartCenter, udtSetting.UFDartLength, SideDartPt)

        'v.2.1 This change is to keep consistent with other programs not sure if it breaks anything
        If Not udtSetting.Armdrop = 0 Then Locate(FArmDepth, SideTop, udtSetting.Armdrop, FArmDepth)

        If Not udtSetting.DartOverride = 0 Then
            LegLength = LINELENGTH(dpU1, FArmDepth)
            LinePt(dpU1, FArmDepth, LegLength, -RLength, FArmDepth)
        End If

        ' Publishes the final lower leg for later pattern steps.
        gdpSideBottom.X = SideBottom.X
        gdpSideBottom.Y = SideBottom.Y
    End Sub
#End Region

#Region "Sheath Asymmetric darts Calculation"
    ''' <summary>
    ''' Builds the mirrored half for an asymmetric front. The armhole bottom, mid armhole, arm
    ''' depth, side waist and dart point are reflected across centre front (X negated) and swung
    ''' about the original dart point by minus the side dart angle. FrenchTop and FrenchBottom come
    ''' from swinging SideTop about the moved mirrored dart point.
    ''' </summary>
    Friend Sub CalcSheathAsymmetricDarts(ByVal SideTop As Point2d, ByVal SideBottom As Point2d, ByVal FUDartPoint As Point2d, ByVal SideDartAngle As Double, ByVal FArmDepth As Point2d, ByVal FSideWaist As Point2d, ByVal ArmscyeBottom As Point2d, ByVal LArmMid As Point2d, ByRef FrenchTop As Point2d, ByRef FrenchBottom As Point2d, ByRef RArmscyeBottom As Point2d, ByRef RLArmMid As Point2d, ByRef RFArmDepth As Point2d, ByRef RFSideWaist As Point2d, ByRef RFUDartpoint As Point2d)
        Dim dpSideTop As New Point2d
        Dim dpSideBottom As New Point2d
        Dim LDart As Double

        RFUDartpoint.X = -FUDartPoint.X
        RFUDartpoint.Y = FUDartPoint.Y
        dpSideTop.X = -SideTop.X
        dpSideTop.Y = SideTop.Y
        dpSideBottom.X = -SideBottom.X
        dpSideBottom.Y = SideBottom.Y

        RArmscyeBottom.X = -ArmscyeBottom.X
        RArmscyeBottom.Y = ArmscyeBottom.Y

        RLArmMid.X = -LArmMid.X
        RLArmMid.Y = LArmMid.Y

        RFArmDepth.X = -FArmDepth.X
        RFArmDepth.Y = FArmDepth.Y
        RFSideWaist.X = -FSideWaist.X
        RFSideWaist.Y = FSideWaist.Y
        ' Each reflected point keeps its distance from FUDartPoint while turning, so the mirrored
        ' piece rotates as one body.
        LegLength = LINELENGTH(RArmscyeBottom, FUDartPoint)

        LinePt(FUDartPoint, RArmscyeBottom, LegLength, -SideDartAngle, RArmscyeBottom)
        LegLength = LINELENGTH(RLArmMid, FUDartPoint)
        LinePt(FUDartPoint, RLArmMid, LegLength, -SideDartAngle, RLArmMid)
        LegLength = LINELENGTH(RFArmDepth, FUDartPoint)
        LinePt(FUDartPoint, RFArmDepth, LegLength, -SideDartAngle, RFArmDepth)
        LegLength = LINELENGTH(RFSideWaist, FUDartPoint)
        LinePt(FUDartPoint, RFSideWaist, LegLength, -SideDartAngle, RFSideWaist)
        LegLength = LINELENGTH(RFUDartpoint, FUDartPoint)
        LinePt(FUDartPoint, RFUDartpoint, LegLength, -SideDartAngle, RFUDartpoint)

        LegLength = LINELENGTH(SideTop, RFUDartpoint)
        ' FrenchTop is SideTop swung about the moved mirrored dart point, and FrenchBottom is
        ' FrenchTop swung again by the same angle, so the two lie one dart angle apart.
        LinePt(RFUDartpoint, SideTop, LegLength, SideDartAngle, FrenchTop)
        LegLength = LINELENGTH(FrenchTop, RFUDartpoint)
        LinePt(RFUDartpoint, FrenchTop, LegLength, SideDartAngle, FrenchBottom)

    End Sub
    ''' <summary>
    ''' Two front darts that meet at centre front. Each leg or side point is swung about its own
    ''' dart point: the original by minus the angle and the mirror by plus it.
    ''' </summary>
    Friend Sub CalcIntersectingFrontDarts(ByVal SideTop As Point2d, ByVal SideBottom As Point2d, ByVal FUDartPoint As Point2d, ByVal SideDartAngle As Double, ByVal FArmDepth As Point2d, ByVal FSideWaist As Point2d, ByRef FrenchTop As Point2d, ByRef FrenchBottom As Point2d, ByRef RFSideWaist As Point2d, ByRef LeftDartLeg As Point2d, ByRef RightDartLeg As Point2d, ByRef CfInt As Point2d)

        Dim dpSideTop As New Point2d
        Dim dpSideBottom As New Point2d
        Dim LDart As Double
        Dim pt1 As New Point2d
        Dim pt2 As New Point2d
        Dim RFUDartpoint As New Point2d

        pt1.X = 0
        pt1.Y = udtMeas.Cf
        pt2.X = 0
        pt2.Y = 0

        RFUDartpoint.X = -FUDartPoint.X
        RFUDartpoint.Y = FUDartPoint.Y
        dpSideTop.X = -SideTop.X
        dpSideTop.Y = SideTop.Y
        dpSideBottom.X = -SideBottom.X
        dpSideBottom.Y = SideBottom.Y

        RFSideWaist.X = -FSideWaist.X
        RFSideWaist.Y = FSideWaist.Y

        ' CfInt is where the centre front line, from (0, Cf) to (0, 0), crosses the line from the
        ' mirrored dart point RFUDartpoint to the unreflected FSideWaist.
        FindInt(pt1, pt2, RFUDartpoint, FSideWaist, CfInt)

        LegLength = LINELENGTH(CfInt, FUDartPoint)
        LinePt(FUDartPoint, CfInt, LegLength, -SideDartAngle, LeftDartLeg)

        LegLength = LINELENGTH(FSideWaist, FUDartPoint)
        LinePt(FUDartPoint, FSideWaist, LegLength, -SideDartAngle, FrenchTop)

        LegLength = LINELENGTH(RFSideWaist, RFUDartpoint)
        LinePt(RFUDartpoint, RFSideWaist, LegLength, SideDartAngle, RFSideWaist)

        LegLength = LINELENGTH(CfInt, RFUDartpoint)
        LinePt(RFUDartpoint, CfInt, LegLength, SideDartAngle, RightDartLeg)

        LegLength = LINELENGTH(FSideWaist, RFUDartpoint)
        LinePt(RFUDartpoint, FSideWaist, LegLength, SideDartAngle, FrenchBottom)

    End Sub

    ''' <summary>
    ''' For body sides 0 and 2, swings SideBottom and the left side waist by the dart angle about
    ''' RDartPoint, trues the dart end, and draws an overlapping folded dart. The drawing has marker
    ''' squares and a fold arc on the lower part, then offset legs and a second arc on the upper
    ''' part. The ByRef SideTop and RDartPoint come back changed.
    ''' </summary>
    Friend Sub CalcIntersectingGatheredFrontDarts(ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef LSideWaist As Point2d, ByRef RSideWaist As Point2d, ByRef LDartPoint As Point2d, ByRef RDartPoint As Point2d, ByRef SideDartAngle As Double)

        Select Case giFBodySide
            Case 0, 2
                LegLength = LINELENGTH(RDartPoint, SideBottom)
                LinePt(RDartPoint, SideBottom, LegLength, SideDartAngle, SideBottom)

                LegLength = LINELENGTH(RDartPoint, LSideWaist)
                LinePt(RDartPoint, LSideWaist, LegLength, SideDartAngle, LSideWaist)

                Dim tmpMid As New Point2d
                ' WHADT is the angle at SideBottom between RDartPoint and LSideWaist after the
                ' swing; its supplement is used to true the centre tmpMid.
                Dim WHADT As Double = CalcAngle(SideBottom, RDartPoint, LSideWaist)
                Dim SheathDist As Double
                Dim SideDist As Double

                Dim BDartPoint As New Point2d
                Dim BDart1 As New Point2d
                Dim BDart2 As New Point2d
                Dim FoldPoint As Point2d
                Dim tmpP4 As New Point2d


                'Locate the Side Dart center based on the side top and the angle between the waist and the side bottom
                tmpMid = LocateMid1(SideTop, SideBottom)
                LegLength = LINELENGTH(RDartPoint, SideBottom)
                LinePt(SideBottom, RDartPoint, LegLength, Math.PI - WHADT, tmpP4)
                FindInt(RDartPoint, tmpMid, SideBottom, tmpP4, tmpMid)

                'Locate the Dart End with Dart Length parallel to the Center Line
                Locate(RDartPoint, tmpMid, udtSetting.UFDartLength, RDartPoint) '3/13/08 TFS Issue J1331

                ' By now RDartPoint has been replaced by the dart end, UFDartLength toward the
                ' trued centre. BDartPoint is the midpoint of the lower leg, and FoldPoint, 1/2 to
                ' its left, is the bulge of the fold arc.
                BDartPoint = LocateMid1(SideBottom, RDartPoint)

                'Find the fold line for the Right portion of the overlapping darts.
                'The start point should be perpendicular to the dart point so a 70 degree angle run wide to the seam but narrow to the dart end.

                FoldPoint.X = BDartPoint.X - 1 / 2
                FoldPoint.Y = BDartPoint.Y

                ' Markers go 1 from the lower leg's midpoint toward each end and are then shifted
                ' 1/2 left. Their distances to the ends, SheathDist and SideDist, size the upper
                ' leg's markers.
                Locate(BDartPoint, RDartPoint, 1, BDart1)
                Locate(BDartPoint, SideBottom, 1, BDart2)

                BDart1.X = BDart1.X - 1 / 2
                BDart2.X = BDart2.X - 1 / 2


                SheathDist = LINELENGTH(BDart1, RDartPoint)
                SideDist = LINELENGTH(BDart2, SideBottom)


                FilledRectangleMarking(BDart1)
                FilledRectangleMarking(BDart2)

                AddArcBP(SideBottom, FoldPoint, RDartPoint)

                ' SideTop shifts 1/2 left. The upper markers are laid from each end using the
                ' lower-part distances and then dropped 1/4.
                SideTop.X = SideTop.X - 1 / 2

                BDartPoint = LocateMid1(SideTop, RDartPoint)

                'Find the end of the top dart leg
                Locate(SideTop, RDartPoint, SideDist, BDart2)
                Locate(RDartPoint, SideTop, SheathDist, BDart1)

                BDart1.Y = BDart1.Y - 1 / 4
                BDart2.Y = BDart2.Y - 1 / 4


                FilledRectangleMarking(BDart1)
                FilledRectangleMarking(BDart2)

                AddLineBP(SideTop, BDart2)
                AddLineBP(RDartPoint, BDart1)

                'When Center point is found then the sides are moved to the end.
                BDartPoint.Y = BDartPoint.Y - 1 / 2 '1/25/08 TFS Issue I2115 - Perimeters off not much but off.  
                ' The upper arc runs between the two upper markers through the upper leg's
                ' midpoint lowered by 1/2.
                AddArcBP(BDart2, BDartPoint, BDart1)
            Case 1
                '10/17/07 TFS 3436
                LegLength = LINELENGTH(RDartPoint, RSideWaist)
                ' Body side 1 only turns the right side waist about RDartPoint; nothing is drawn.
                LinePt(RDartPoint, RSideWaist, LegLength, SideDartAngle, RSideWaist)
        End Select

    End Sub
#End Region

#Region "Lining Sheath Side Bust Dart Calculation"

    '    Calculates the Front Bust Dart for Sheath gowns
    Friend Sub CalcLiningSheathSideBustDart(ByRef DartPoint As Point2d, ByRef SideTop As Point2d, ByRef SideBottom As Point2d, ByRef FSideWaist As Point2d, ByRef FArmDepth As Point2d, ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d)

        ' Lining version of the sheath side bust dart. It uses the bust point as the ByRef
        ' DartPoint rather than GetFrontDartPoint, takes FSideWaist's height from the waist depth
        ' without the 3/8 drop, and does not write gdpSideBottom.
        Dim WaistDartAngle As Double = 0
        Dim FWaist As Double = 0
        Dim SideDartAngle As Double = 0 'angle used to rotate darts
        Dim RLength As Double = 0

        Dim FSh1 As New Point2d 'Shoulder Dart xcen, xcenyDart length used to move shoulder dart


        BustCupAdjustment(BustAdj)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        If udtStyleText.UStyle = "Raglan" Then
            GetTShirtChest(FChest, BChest, FHip, BHip)
        End If

        Depth = udtMeas.Cf / 3 * 2

        DartPoint.X = -udtMeas.BustPoint
        DartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + BustAdj

        Cwd = CWDart(udtMeas.WaistCir + udtSetting.WaistEase)
        'v.17.2 Add Feb '09  
        If Cwd >= DartPoint.X Then
            Cwd = DartPoint.X - 1 / 8
        End If


        BWDart = GetSheathBackDartWidth()
        FSideWaist.X = gdBodyWidth - BWaist - BWDart 'ChestCir2 - BWaist - BWaistDart
        FSideWaist.Y = Depth + 1 - udtMeas.Cb / 2  '12/29/05

        FSh1.X = -(udtMeas.FWidth / 2 - 1 / 4) + udtSetting.FChestWidth
        FSh1.Y = (udtMeas.Cf - Depth) / 2 + Depth + udtSetting.FChestLevel - udtSetting.Armdrop + BustAdj * 2


        FArmDepth.X = -FChest
        FArmDepth.Y = Depth

        'Flip the Dart Points for the Left Side Garment Pieces 2/26/07
        FSideWaist.X = -FSideWaist.X
        FSideWaist.Y = FSideWaist.Y

        CalcWaistDartAngle(WaistLeftDart, WaistRightDart, WaistDartAngle)

        WaistDartAngle = WaistDartAngle / 2

        'Locate A0 on Fb to establish Front chest width
        'begin 4/4/07 
        dpP1.x = FSideWaist.X + 1 / 4
        dpP1.y = FSideWaist.Y

        LocatePtArc(WaistLeftDart, dpP1, FSideWaist, FWaist - Cwd, FSideWaist)


        'Side top on SideDartLine:  NEW   1 1/4/8 = .3125/.375 = .833
        dpP1.x = DartPoint.X - 1
        dpP1.y = DartPoint.Y


        ' from IncrAlg** 2.03 under Victorian - Changed *.75 to *.875, similar
        'Side top intersection at underbust dart

        FindInt(FArmDepth, FSideWaist, DartPoint, dpP1, SideTop)
        DartLength = LINELENGTH(DartPoint, SideTop)
        LinePt(DartPoint, SideTop, DartLength, WaistDartAngle, SideBottom)

        LegLength = LINELENGTH(WaistLeftDart, DartPoint)
        LinePt(DartPoint, WaistLeftDart, LegLength, WaistDartAngle, WaistLeftDart)

        LegLength = LINELENGTH(FSideWaist, DartPoint)
        LinePt(DartPoint, FSideWaist, LegLength, WaistDartAngle, FSideWaist)

        SideTop.Y = SideTop.Y + BustAdj * 2
        Locate(DartPoint, SideTop, DartLength + BustAdj / 2, SideTop)
        Locate(DartPoint, SideBottom, DartLength + BustAdj / 2, SideBottom)

        SideBottom.Y = SideBottom.Y - FSideWaist.Y    'Issue J2307 - align top and bottom of dart to the same baseline.

        FSideWaist.X = -(FHip - 3 / 4) '9/24/06
        FSideWaist.Y = 0
        dAngle = CalcAngle(DartPoint, SideTop, SideBottom)

        dpP0.X = FArmDepth.X
        dpP0.Y = FArmDepth.Y + BustAdj * 2

        LegLength = LINELENGTH(dpP0, DartPoint)
        LinePt(DartPoint, dpP0, LegLength, dAngle, P0)
        'find the new SideBottom intersection
        FindInt(DartPoint, SideBottom, P0, FSideWaist, SideBottom)

        If udtStyle.WaistFit = WaistFit.Straight Then
            FSideWaist.X = SideBottom.X
        End If

        If Not udtSetting.DartOverride = 0 Then
            RLength = INCHtoRAD(DartPoint, FSh1, udtSetting.DartOverride * 2)

            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -RLength, SideTop)

        End If

        LegLength = LINELENGTH(DartPoint, SideBottom)
        Locate(DartPoint, SideTop, LegLength, SideTop)
        '   6/9/08 TFS Issue J1017 Reduce width of dart on shorter lengths.
        ' Never move point beyond 1/2 original distance.
        SideTopLength = LINELENGTH(FArmDepth, SideTop)
        SideBottomLength = LINELENGTH(SideBottom, FSideWaist)
        If SideBottomLength < 2.5 Then
            SideDartAngle = CalcAngle(DartPoint, SideTop, SideBottom)

            LegLength = LINELENGTH(DartPoint, SideTop)
            LinePt(DartPoint, SideTop, LegLength, -SideDartAngle / 4, SideTop)

            LegLength = LINELENGTH(DartPoint, SideBottom)
            LinePt(DartPoint, SideBottom, LegLength, -SideDartAngle / 4, SideBottom)

        End If

        SideDartCenter = LocateMid1(SideTop, SideBottom)
        dAngle = CalcAngle(SideBottom, DartPoint, FSideWaist)

        LegLength = LINELENGTH(DartPoint, SideBottom)
        LinePt(SideBottom, DartPoint, LegLength, Math.PI - dAngle, P4)
        FindInt(DartPoint, SideDartCenter, SideBottom, P4, SideDartCenter)

        Locate(DartPoint, SideDartCenter, udtSetting.UFDartLength, SideDartPt)

        'v.2.1 This change is to keep consistent with other programs not sure if it breaks anything
        If Not udtSetting.Armdrop = 0 Then Locate(FArmDepth, SideTop, udtSetting.Armdrop, FArmDepth)

        If Not udtSetting.DartOverride = 0 Then
            LegLength = LINELENGTH(DartPoint, FArmDepth)
            LinePt(DartPoint, FArmDepth, LegLength, -RLength, FArmDepth)
        End If

    End Sub
#End Region

    ''' <summary>
    ''' Draws a side dart whose centre and end were already trued: the centre line, then a leg from
    ''' each side point to the centre.
    ''' </summary>
    Friend Sub TrueSideDartEnd(ByRef SideDartCenter As Point2d, ByRef SideDartPt As Point2d, ByRef SideTop As Point2d, ByRef SideBottom As Point2d)
        DrawDartCenter(SideDartCenter, SideDartPt)
        AddLineBP(SideTop, SideDartCenter)
        AddLineBP(SideBottom, SideDartCenter)

    End Sub
    ''' <summary>
    ''' Trues and draws a general dart. The centre starts at the midpoint of the legs and is moved
    ''' using the supplement of the angle at DartBottom between DartPoint and IntPt, or gdRAngle
    ''' when the front dart style is 7. The end is placed UFDartLength from DartPoint toward it.
    ''' Only DartPt comes back changed; the trued centre stays local.
    ''' </summary>
    Friend Sub TrueDartEnd(ByRef DartTop As Point2d, ByRef DartBottom As Point2d, ByRef IntPt As Point2d, ByRef DartPoint As Point2d, ByRef DartPt As Point2d)
        'Locate DartCenter on DartPoint to establish dart angle
        Dim ptMid As New Point2d
        ptMid = LocateMid1(DartTop, DartBottom)

        If udtStyle.FDarts = 7 Then
            dAngle = gdRAngle
        Else
            dAngle = CalcAngle(DartBottom, DartPoint, IntPt)
        End If
        LegLength = LINELENGTH(DartPoint, DartBottom)
        LinePt(DartBottom, DartPoint, LegLength, Math.PI - dAngle, P4)

        FindInt(DartPoint, ptMid, DartBottom, P4, ptMid)

        'Locate DartEndPoint parallel to DartCenterLine with Dartlength = distance from Dartpoint to Dartcenter
        Locate(DartPoint, ptMid, udtSetting.UFDartLength, DartPt)
        DrawDartCenter(ptMid, DartPt)
        AddLineBP(DartTop, ptMid)
        AddLineBP(DartBottom, ptMid)

    End Sub
    ''' <summary>
    ''' Draws a waist dart from precomputed points: the centre line, then a leg from each waist
    ''' point to the centre.
    ''' </summary>
    Friend Sub TrueWaistDartEnd(ByRef WaistDartPt As Point2d, ByRef WaistDartCenter As Point2d, ByRef WaistRightDart As Point2d, ByRef WaistLeftDart As Point2d) '4/8/96 change SP to B0 for sheath gown
        'draw cos darts
        DrawDartCenter(WaistDartPt, WaistDartCenter)
        AddLineBP(WaistRightDart, WaistDartCenter)
        AddLineBP(WaistLeftDart, WaistDartCenter)

    End Sub
    ''' <summary>
    ''' Trues and draws the back shoulder dart. The dart point is first re-placed from the legs'
    ''' midpoint, at BShoulderDartLength for component 1 and otherwise at FacingWidth. The legs are
    ''' then drawn to Int1, a point found on the dart centre line.
    ''' </summary>
    Friend Sub TrueBackShoulderDart()

        Dim ptMid As New Point2d

        ptMid = LocateMid1(gdpRightBackDt, gdpLeftBackDt)
        Select Case giComponentFlag
            Case 1
                Locate(ptMid, gdpBShoulderDtPt, udtSetting.BShoulderDartLength, gdpBShoulderDtPt)

            Case Else
                Locate(ptMid, gdpBShoulderDtPt, udtSetting.FacingWidth, gdpBShoulderDtPt)
        End Select

        P0 = LocateMid1(gdpLeftBackDt, gdpRightBackDt)
        'NOTE:   CalcAngle recoded so leftDt = LeftDtArm
        dAngle = CalcAngle(gdpLeftBackDt, gdpBNeckPt, gdpBShoulderDtPt)

        LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
        ' P1 is the dart point swung about the left leg by PI plus the angle between the neck
        ' point and dart point. Int1 is where the line from the left leg through P1 meets the
        ' centre line.
        LinePt(gdpLeftBackDt, gdpBShoulderDtPt, LegLength, Math.PI + dAngle, P1)
        FindInt(gdpBShoulderDtPt, P0, gdpLeftBackDt, P1, Int1)
        DrawDartCenter(gdpBShoulderDtPt, Int1) '4/8/96

        ' Blouses with two back shoulder darts get equal-length legs drawn with DrawDartLeg; every
        ' other case gets plain lines.
        If giGarmentType = GarmentTypes.BLOUSE Then ' draw shoulder dart legs
            If udtStyle.BDarts = BackDartsWovens.TwoBackShoulderDart Then
                LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
                Locate(gdpBShoulderDtPt, gdpRightBackDt, LegLength, gdpRightBackDt)
                DrawDartLeg(gdpLeftBackDt, Int1)
                DrawDartLeg(gdpRightBackDt, Int1)
            Else
                AddLineBP(gdpLeftBackDt, Int1)
                AddLineBP(gdpRightBackDt, Int1)

            End If
        Else
            AddLineBP(gdpLeftBackDt, Int1)
            AddLineBP(gdpRightBackDt, Int1)
        End If

    End Sub
    ''' <summary>
    ''' Facing version: Int1 is found the same way, but the centre end BShldDartPt is FacingWidth
    ''' from Int1 toward the dart point, and gdpBShoulderDtPt is not moved.
    ''' </summary>
    Friend Sub TrueFacingBackShoulderDart(ByRef BShldDartPt As Point2d)

        P0 = LocateMid1(gdpLeftBackDt, gdpRightBackDt)
        'NOTE:   CalcAngle recoded so leftDt = LeftDtArm
        dAngle = CalcAngle(gdpLeftBackDt, gdpBNeckPt, gdpBShoulderDtPt)

        LegLength = LINELENGTH(gdpLeftBackDt, gdpBShoulderDtPt)
        LinePt(gdpLeftBackDt, gdpBShoulderDtPt, LegLength, Math.PI + dAngle, P1)
        FindInt(gdpBShoulderDtPt, P0, gdpLeftBackDt, P1, Int1)
        Locate(Int1, gdpBShoulderDtPt, udtSetting.FacingWidth, BShldDartPt)
        DrawDartCenter(BShldDartPt, Int1)
        AddLineBP(gdpLeftBackDt, Int1)
        AddLineBP(gdpRightBackDt, Int1)

    End Sub
    ''' <summary>
    ''' Draws the back waist dart legs to a point 1/8 lower in Y than the midpoint of the two waist
    ''' legs, and draws the centre from BWaistDartPt to it. The module dpP1 is left at that point.
    ''' </summary>
    Friend Sub TrueBackWaistDart(ByRef WaistLeftDart As Point2d, ByRef WaistRightDart As Point2d, ByRef BWaistDartPt As Point2d) '4/8/96 change SP to B0 for sheath gown
        Dim ptMid As New Point2d
        ' Draws back waist darts center
        ptMid = LocateMid1(WaistLeftDart, WaistRightDart)
        dpP1.X = ptMid.X
        dpP1.Y = ptMid.Y - 1 / 8
        AddLineBP(WaistLeftDart, dpP1)
        dpP1.X = ptMid.X
        dpP1.Y = ptMid.Y - 1 / 8
        AddLineBP(WaistRightDart, dpP1)
        dpP1.X = ptMid.X
        dpP1.Y = ptMid.Y - 1 / 8 '4/8/96 Location is center point is short of the actual dart end point.
        DrawDartCenter(BWaistDartPt, dpP1)

    End Sub


    ''' <summary>
    ''' The back arm depth is moved gdFSideseamLength from BSideWaist toward its old position, then
    ''' X is forced to -(gdBodyWidth - BChest) using the module BChest; e.g. 20 and 9 give -11. The
    ''' result is copied to gdpBArmDepth.
    ''' </summary>
    Friend Sub CalcBackArmDepth(ByVal gdFSideseamLength As Double, ByVal BSideWaist As Point2d, ByRef BArmDepth As Point2d)

        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        BArmDepth.x = -(gdBodyWidth - BChest)
        gdpBArmDepth.X = BArmDepth.X
        gdpBArmDepth.Y = BArmDepth.Y

    End Sub


#Region "MeasureWaistline"
    ''' <summary>
    ''' P0 is placed CfNeck.Y along the centre front from the neck toward the hem. The horizontal
    ''' through P0 meets the side seam from FArmDepth to SideHem at Int1, and that run is stored in
    ''' gdFWaistLength.
    ''' </summary>
    Friend Sub MeasureFrontWaistline(ByRef CfNeck As Point2d, ByRef CfHem As Point2d, ByRef FArmDepth As Point2d, ByRef SideHem As Point2d)

        Locate(CfNeck, CfHem, CfNeck.Y, P0)
        dpP0.X = P0.X - 1
        dpP0.Y = P0.Y
        FindInt(dpP0, P0, FArmDepth, SideHem, Int1)
        gdFWaistLength = LINELENGTH(P0, Int1)

    End Sub


    ''' <summary>
    ''' Back counterpart built from the back neck, with the helper point 1 to the right, and stored
    ''' in gdBWaistLength. The gdpBArmDepth parameter hides the global of the same name.
    ''' </summary>
    Friend Sub MeasureBackWaistline(ByRef CbNeck As Point2d, ByRef CbHem As Point2d, ByRef gdpBArmDepth As Point2d, ByRef BSideHem As Point2d)

        Locate(CbNeck, CbHem, CbNeck.Y, P0)
        dpP0.X = P0.X + 1
        dpP0.Y = P0.Y
        FindInt(dpP0, P0, gdpBArmDepth, BSideHem, Int1)
        gdBWaistLength = LINELENGTH(P0, Int1)
    End Sub
#End Region

    ''' <summary>
    ''' Quarter widths for maternity patterns, computed without StretchReduction or side seam
    ''' settings. FChest gets the whole full-bust excess, and the waist and hip are shifted 3/8 and
    ''' 1/2 toward the front. Example: ChestCir 36, UnderBust 30 and ease 2 give BChest 9 and FChest
    ''' 10.
    ''' </summary>
    Friend Sub GetMaternityChestWaistHip(ByRef FChest As Double, ByRef BChest As Double, ByRef FWaist As Double, ByRef BWaist As Double, ByRef FHip As Double, ByRef BHip As Double) '10/6/05

        BChest = ((udtMeas.UnderBust + 4) + udtSetting.ChestEase) / 4

        Dim BTotDart As Double = (((udtMeas.ChestCir + udtSetting.ChestEase) / 4) - BChest)
        If BTotDart < 0 Then BTotDart = 0
        'Front chest total dart is the difference between the total back dart and one-eighth of the full bust circumference.
        FChest = ((udtMeas.ChestCir + udtSetting.ChestEase) / 4) + BTotDart

        FWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4) + 3 / 8
        BWaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4) - 3 / 8
        FHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) + 1 / 2
        BHip = ((udtMeas.HipCir + udtSetting.HipEase) / 4) - 1 / 2

        'make chest half hip if the hem is darted
        If udtStyle.HemlineSweep = 1 Then
            ' With HemlineSweep 1, the largest front value among waist, chest and hip is copied to
            ' the others, and the matching back value follows. Example: FChest 10, FHip 10.5 and
            ' FWaist 9 make FChest 10.5 and BChest equal to BHip. Equal chest and hip are left
            ' alone.
            If FWaist > FChest And FWaist > FHip Then
                FChest = FWaist
                BChest = BWaist
                FHip = FWaist
                BHip = BWaist
            ElseIf FChest > FHip Then
                FHip = FChest
                BHip = BChest
            ElseIf FHip > FChest Then
                FChest = FHip
                BChest = BHip
            End If
        End If

    End Sub
#Region "UpdateBodyFeatures"
    ''' <summary>
    ''' Places the upper front dart point from the DartPtHorz and DartPtVert settings, raised by the
    ''' bust cup adjustment and mirrored to +X for body side 1. The lower point shares its X and
    ''' sits at -LFDartLength. Example: Cf 15, DartPtVert 4 and BustAdj 0.25 give Y = 14. Other side
    ''' values leave both points unchanged.
    ''' </summary>
    Friend Sub GetFrontDartPoint(ByRef FUDartPoint As Point2d, ByRef FLDartPoint As Point2d)

        ' This local hides the module BustAdj, so the call leaves the module bust cup value as it
        ' was.
        Dim BustAdj As Double = 0

        BustCupAdjustment(BustAdj)

        Select Case giFBodySide
            Case 0
                FUDartPoint.X = -udtSetting.DartPtHorz
                FUDartPoint.Y = udtMeas.Cf + 2.75 - udtSetting.DartPtVert + BustAdj
                FLDartPoint.X = FUDartPoint.X
                FLDartPoint.Y = -udtSetting.LFDartLength
            Case 1
                FUDartPoint.X = udtSetting.DartPtHorz
                FUDartPoint.Y = udtMeas.Cf + 2.75 - udtSetting.DartPtVert + BustAdj
                FLDartPoint.X = FUDartPoint.X
                FLDartPoint.Y = -udtSetting.LFDartLength
        End Select


    End Sub

    ''' <summary>
    ''' Places the upper and lower back dart points from the dart position setting plus half the
    ''' per-dart take-up. Through GetWaist and GetHip it also updates the module FWaist, FHip,
    ''' FChest and BChest; BWaist, BHip, Depth and DartLength are locals here.
    ''' </summary>
    Friend Sub GetBackDartPoint(ByRef BUDartPoint As Point2d, ByRef BLDartPoint As Point2d)

        Dim BWaist As Double = 0, BHip As Double = 0
        Dim TotDart As Double = 0
        Dim Depth As Double = 0
        Dim DartLength As Double = 0

        GetWaist(FWaist, BWaist) '4/18/07

        GetHip(FHip, BHip)

        Depth = (udtMeas.Cf / 3) * 2
        DartLength = Depth + 1 - udtMeas.Cb / 2

        ' Dresses with ULength 2 or 3 split the take-up over 2 when there are back darts; other
        ' cases divide it by the number of darts. Example: BHip 9.5, BWaist 7 and 2 darts give
        ' (9.5 - 0.75 - 7) / 2 = 0.875.
        Select Case giGarmentType
            Case GarmentTypes.DRESS
                If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                    If udtStyle.NumBTorsoDarts > 0 Then
                        TotDart = (BHip - 3 / 4 - BWaist) / 2
                    Else
                        TotDart = 0
                    End If
                Else
                    TotDart = (BHip - 3 / 4 - BWaist) / udtStyle.NumBTorsoDarts
                End If
            Case Else
                If udtStyle.NumBTorsoDarts > 0 Then
                    TotDart = (BHip - 3 / 4 - BWaist) / udtStyle.NumBTorsoDarts
                Else
                    TotDart = 0
                End If
        End Select

        ' BTorsoDartPosition is now the average distance from the sidseam
        If udtStyle.NumBTorsoDarts > 0 Then
            Select Case giBBodySide
                Case 0
                    ' Depth cancels, so the height is Cb / 2 - 1 - UBDartLength: Cb 16 and
                    ' UBDartLength 3 give 4. With gdBodyWidth 20, BTorsoDartPosition 3 and TotDart
                    ' 0.875, side 0 gives X = -(20 - 3 - 0.4375) = -16.5625.
                    BUDartPoint.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition - TotDart / 2)
                    BUDartPoint.Y = Depth - DartLength - udtSetting.UBDartLength
                    BLDartPoint.X = BUDartPoint.X
                    BLDartPoint.Y = -udtSetting.LBDartLength
                Case 1
                    ' Body side 1 adds the position and half take-up instead, placing the point
                    ' beyond -gdBodyWidth.
                    BUDartPoint.X = -(gdBodyWidth + udtSetting.BTorsoDartPosition + TotDart / 2)
                    BUDartPoint.Y = Depth - DartLength - udtSetting.UBDartLength
                    BLDartPoint.X = BUDartPoint.X
                    BLDartPoint.Y = -udtSetting.LBDartLength
            End Select
        Else
            Select Case giBBodySide
                Case 0
                    BUDartPoint.X = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
                    BUDartPoint.Y = Depth - DartLength - udtSetting.UBDartLength
                    BLDartPoint.X = BUDartPoint.X
                    BLDartPoint.Y = -udtSetting.LBDartLength
                Case 1
                    BUDartPoint.X = -(gdBodyWidth + udtSetting.BTorsoDartPosition)
                    BUDartPoint.Y = Depth - DartLength - udtSetting.UBDartLength
                    BLDartPoint.X = BUDartPoint.X
                    BLDartPoint.Y = -udtSetting.LBDartLength
            End Select
        End If

    End Sub
    ''' <summary>
    ''' Sets the front side waist on Y = 0 by waist fit and garment type, and records the waist
    ''' width it implies in gdFrontWaist. FWDart is only looked up when there are front torso darts;
    ''' contour and most straight fits subtract it. Example: contour with FHip 10.5 and FWDart 0.75
    ''' gives X = -10 and gdFrontWaist 9.25.
    ''' </summary>
    Friend Sub GetFrontSideWaist(ByVal FChest As Double, ByVal FWaist As Double, ByVal FHip As Double, ByRef FSideWaist As Point2d) '6/28/04

        '4/22/08  TFS Issue J1421 
        '            Correct Hip for Easefront darts are removed.   Easefront darts were created to remove the difference between the chest and hip.
        Dim FWDart As Double = 0

        If udtStyle.NumFTorsoDarts > 0 Then
            FWDart = GetFrontDartWidth(FWaist, FHip)
        End If
        Select Case udtStyle.WaistFit
            Case WaistFit.NaturalWaist
                'TFS Issue 1561   16-March-2001
                '10/08/07   Allow a lower waist position for thois Style
                Select Case giGarmentType
                    Case 2, 7
                        FSideWaist.X = -(FHip - 3 / 4)
                    Case Else
                        If udtStyle.NumFTorsoDarts > 0 Then
                            FSideWaist.x = -(FHip - 3 / 4)
                        Else
                            FSideWaist.x = -FWaist
                        End If
                End Select
                gdFrontWaist = FWaist
            Case WaistFit.Contour
                '6/28/04
                FSideWaist.x = -(FHip - 1 / 2)
                gdFrontWaist = FHip - 1 / 2 - FWDart
            Case WaistFit.Straight
                Select Case giGarmentType
                    Case 6, 8
                        'Issue 3736  Summer Bodice Front Side Waist in the wrong location.
                        FSideWaist.X = -(FHip)
                        gdFrontWaist = FHip
                    Case Else
                        '1/25/05 Slip has no hip measure
                        FSideWaist.x = -(FChest)
                        gdFrontWaist = FChest - FWDart
                End Select
        End Select

        ' Safari dresses, bib skirts and quilted dresses override X afterwards. The straight
        ' safari case copies the module FArmDepth.X, so it depends on the arm depth an earlier
        ' call left.
        Select Case giGarmentType
            Case GarmentTypes.DRESS_SAFARI
                If udtStyle.WaistFit = WaistFit.Straight Then
                    FSideWaist.X = FArmDepth.X
                Else
                    FSideWaist.X = -(FHip - 3 / 4)
                End If
            Case GarmentTypes.BIBSKIRT, GarmentTypes.DRESS_QUILTED
                FSideWaist.X = -(FHip - 3 / 4)
        End Select
        FSideWaist.Y = 0         '   Raise the Side Waistline 

    End Sub
    ''' <summary>
    ''' Back counterpart, measured in from X = -gdBodyWidth and writing gdBackWaist. Example:
    ''' natural waist with darts, gdBodyWidth 20 and BHip 9.5 give X = -11.25. Straight safari
    ''' dresses keep the fit-based X.
    ''' </summary>
    Friend Sub GetBackSideWaist(ByVal BChest As Double, ByVal BWaist As Double, ByVal BHip As Double, ByRef BSideWaist As Point2d) 'BBTechWaist

        '4/22/08  TFS Issue J1421   
        'Correct Hip for Easefront darts are removed.   Easefront darts were created to remove the difference between the chest and hip.
        Dim BWDart As Double = 0

        '1/25/00    Estimate back dart width for different groups of measurements
        If udtStyle.NumBTorsoDarts > 0 Then
            BWDart = GetBackDartWidth(BWaist, BHip)
        End If

        Select Case udtStyle.WaistFit
            Case WaistFit.NaturalWaist
                Select Case giGarmentType
                    Case 2, 7
                        BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4))
                    Case Else
                        If udtStyle.NumBTorsoDarts > 0 Then
                            BSideWaist.x = -(gdBodyWidth - (BHip - 3 / 4))
                        Else
                            BSideWaist.x = -(gdBodyWidth - BWaist)
                        End If
                End Select
                gdBackWaist = BWaist
            Case WaistFit.Contour '2/4/97
                BSideWaist.x = -(gdBodyWidth - (BHip - 1 / 2))
                gdBackWaist = BHip - 1 / 2 - BWDart
            Case WaistFit.Straight
                Select Case giGarmentType
                    Case 6, 8
                        'Issue 3736  Summer Bodice Back Side Waist in the wrong location.
                        BSideWaist.X = -(gdBodyWidth - BHip)
                        gdBackWaist = BHip
                    Case Else
                        '1/25/05 Slip has no hip
                        BSideWaist.x = -(gdBodyWidth - BChest)
                        gdBackWaist = BChest - BWDart
                End Select
        End Select
        Select Case giGarmentType
            Case GarmentTypes.DRESS_SAFARI
                If udtStyle.WaistFit = WaistFit.Straight Then
                Else
                    BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4)) '9/24/06
                End If

            Case GarmentTypes.BIBSKIRT, GarmentTypes.DRESS_QUILTED
                BSideWaist.X = -(gdBodyWidth - (BHip - 3 / 4)) '9/24/06
        End Select

        BSideWaist.Y = 0 '   Raise the side waist 

    End Sub
    ''' <summary>
    ''' Straight-fit front quarters from the raw circumferences. SideArmPoint is added to both chest
    ''' and hip, then both take the larger value plus a quarter of ChestEase. Example: ChestCir 36,
    ''' HipCir 40 and ChestEase 2 give 9 and 10, so both become 10.5. The results also go to
    ''' gdFrontChest and gdFrontHip.
    ''' </summary>
    Friend Sub GetFrontChestHipStraight(ByRef Chest As Double, ByRef Hip As Double) '10/16/05
        'Issue 4315   12/09/10 Do not override sidearmpoins = 0  Huck Finn Shorts
        If udtSetting.SideArmPoint = 0 Then
            Chest = udtMeas.ChestCir / 4
            Hip = udtMeas.HipCir / 4
        ElseIf udtSetting.SideArmPoint > 0 Then
            Chest = udtMeas.ChestCir / 4 + udtSetting.SideArmPoint
            Hip = udtMeas.HipCir / 4 + udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            Chest = udtMeas.ChestCir / 4 + udtSetting.SideArmPoint
            Hip = udtMeas.HipCir / 4 + udtSetting.SideArmPoint
        End If

        If Hip > Chest Then
            Hip = Hip + udtSetting.ChestEase / 4
            Chest = Hip
        ElseIf Chest > Hip Then
            Chest = Chest + udtSetting.ChestEase / 4
            Hip = Chest
        Else
            Chest = Chest + udtSetting.ChestEase / 4
            Hip = Chest
        End If

        gdFrontChest = Chest
        gdFrontHip = Hip

    End Sub
    ''' <summary>
    ''' Back counterpart that subtracts SideArmPoint instead, so the front and back shifts cancel;
    ''' the results go to gdBackChest and gdBackHip.
    ''' </summary>
    Friend Sub GetBackChestHipStraight(ByRef Chest As Double, ByRef Hip As Double) '10/16/05
        'Issue 4315   12/09/10 Do not override sidearmpoins = 0  Huck Finn Shorts
        If udtSetting.SideArmPoint = 0 Then
            Chest = udtMeas.ChestCir / 4
            Hip = udtMeas.HipCir / 4
        ElseIf udtSetting.SideArmPoint > 0 Then
            Chest = udtMeas.ChestCir / 4 - udtSetting.SideArmPoint
            Hip = udtMeas.HipCir / 4 - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            Chest = udtMeas.ChestCir / 4 + Math.Abs(udtSetting.SideArmPoint)
            Hip = udtMeas.HipCir / 4 + Math.Abs(udtSetting.SideArmPoint)
        End If

        If Hip > Chest Then
            Hip = Hip + udtSetting.ChestEase / 4
            Chest = Hip
        ElseIf Chest > Hip Then
            Chest = Chest + udtSetting.ChestEase / 4
            Hip = Chest
        Else
            Chest = Chest + udtSetting.ChestEase / 4
            Hip = Chest
        End If

        gdBackChest = Chest
        gdBackHip = Hip

    End Sub
    ''' <summary>
    ''' Back dart width from the raw chest-to-waist difference, rising 1/16 for each further 1 of
    ''' difference, with each band closed at its top. Example: 6.5 gives 0.625, exactly 6 gives
    ''' 0.5625, 0 gives 0.125, and anything above 15 gives 1.1875. A negative difference, with the
    ''' waist larger than the chest, gives 0.
    ''' </summary>
    Friend Function GetSheathBackDartWidth() As Double

        Dim BWDIFF As Double = 0

        BWDIFF = udtMeas.ChestCir - udtMeas.WaistCir
        If BWDIFF = 0 Then
            Return (0.125)
        ElseIf BWDIFF > 0 And BWDIFF <= 1 Then
            Return (0.25)
        ElseIf BWDIFF > 1 And BWDIFF <= 2 Then
            Return (0.3125)
        ElseIf BWDIFF > 2 And BWDIFF <= 3 Then
            Return (0.375)
        ElseIf BWDIFF > 3 And BWDIFF <= 4 Then
            Return (0.4375)
        ElseIf BWDIFF > 4 And BWDIFF <= 5 Then
            Return (0.5)
        ElseIf BWDIFF > 5 And BWDIFF <= 6 Then
            Return (0.5625)
        ElseIf BWDIFF > 6 And BWDIFF <= 7 Then
            Return (0.625)
        ElseIf BWDIFF > 7 And BWDIFF <= 8 Then
            Return (0.6875)
        ElseIf BWDIFF > 8 And BWDIFF <= 9 Then
            Return (0.75)
        ElseIf BWDIFF > 9 And BWDIFF <= 10 Then
            Return (0.8125)
        ElseIf BWDIFF > 10 And BWDIFF <= 11 Then
            Return (0.875)
        ElseIf BWDIFF > 11 And BWDIFF <= 12 Then
            Return (0.9375)
        ElseIf BWDIFF > 12 And BWDIFF <= 13 Then
            Return (1)
        ElseIf BWDIFF > 13 And BWDIFF <= 14 Then
            Return (1.0625)
        ElseIf BWDIFF > 14 And BWDIFF <= 15 Then
            Return (1.125)
        ElseIf BWDIFF > 15 Then
            Return (1.1875)
        Else
            Return (0)
        End If

    End Function
#End Region

End Module
