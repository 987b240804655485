' Draws flat pattern pieces for a handkerchief skirt, a straight yoked skirt front and back, and a
' tiered chevron skirt front and back through the shared gActiveCAD drawing layer. Each routine
' reads measurements and style choices from the shared udtMeas, udtSetting, udtStyle and
' udtStyleText records. It builds corner points in module-level Point2d globals and draws lines,
' arcs, seams, labels and separate pieces from them. Several routines also write globals such as
' gdFYokeLength, gdBHemline, gdFWaistLength and LegLength for other code to read.
' ChevronSkirtFront ends by calling ChevronSkirtBack, so the back is drawn whenever the front is.
Option Strict Off
Option Explicit On

Partial Module modSkirtStyles

    '+---------------------------------------------------------------------+
    '| ROUTINE:  HandkerchiefSkirt                                         |
    '|                                                                     |
    '| PURPOSE:  Draws a Handkerchief Skirt                                |
    '|                                                                     |
    '+---------------------------------------------------------------------+
    Friend Sub HandkerchiefSkirt()
        Dim Width As Double
        Dim Length As Double
        Dim Length2 As Double
        Dim FClosure As Integer
        Dim BClosure As Integer
        Dim UnusedCir As Double

        Dim CE As Point2d
        Dim SideHem As Point2d
        Dim SeamAllHem As Point2d

        Try
            ' Everything this routine draws goes on layer 108 in the front colour, the same layer
            ' that AddSeams, DrawStyleText and SeparatePieces are given below.
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            ' Fills the global FExtension and BExtension that size the closure extension strips
            ' drawn further down.
            GetExtensions(FExtension, BExtension)

            ' Each garment type sets Width, Length and the closure codes. Types 5, 6, 7, 17 and 19
            ' set nothing, so Width and Length stay 0 and every point below collapses onto the
            ' origin.
            Select Case giGarmentType
                Case 3, 16
                    FClosure = udtStyle.UClosure
                    ' BClosure is only assigned for types 3 and 16. For all other types it stays
                    ' 0, so the back extension branch below is never taken.
                    BClosure = udtStyle.BClosure
                    Select Case udtStyle.ULength
                        Case 1
                            ' 6.28318530717958 is 2π, so Width is the circumference divided by 2π
                            ' and doubled, which equals circumference / π. Example: stitched waist
                            ' lengths 7 + 7 give Length2 = 28 and Width ≈ 8.91.
                            Length2 = (gdFStWaistLen + gdBStWaistLen) * 2
                            Width = Length2 / 6.28318530717958 * 2
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    ' If LStyle is neither "Yoked" nor "Handkerchief", Length is
                                    ' left at 0.
                                    Length = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                                Case "Handkerchief"
                                    Length = udtSetting.FinLength
                            End Select

                        Case 2
                            ' WaistLine To Waistband
                            Width = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958 * 2
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    Length = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                                Case "Handkerchief"
                                    Length = udtSetting.FinLength
                            End Select

                        Case 3
                            ' This doubles the summed front and back waist lengths into a full
                            ' circumference before applying the same / 2π × 2 scaling.
                            Width = (gdFWaistLength + gdBWaistLength) * 2 / 6.28318530717958 * 2
                            Select Case udtStyleText.LStyle
                                Case "Yoked"
                                    Length = udtSetting.FinLength - udtSetting.HipDepth
                                Case Else
                                    Length = udtSetting.FinLength + udtSetting.RaiseWaist
                            End Select

                        Case 4
                            ' Hipline To Hipline
                            Select Case udtStyle.WaistFit
                                Case 2 ' Shaped Waistline
                                    ' Unlike the other cases, this one has no trailing × 2, so
                                    ' Width here is only the radius for the circumference.
                                    Width = (gdFStWaistLen + gdBStWaistLen) * 2 / 6.28318530717958
                                Case Else
                                    Width = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958
                            End Select
                            Length = udtSetting.FinLength - (udtSetting.HipDepth - udtSetting.RaiseWaist)
                    End Select


                Case 2, 4

                    FClosure = udtStyle.UClosure
                    ' Types 2 and 4 use the waist measurement plus ease, with the full finished
                    ' length and no yoke or raise adjustment.
                    Width = (udtMeas.WaistCir + udtSetting.WaistEase) / 6.28318530717958 * 2
                    Length = udtSetting.FinLength

                Case 8, 18

                    ' Types 8 and 18 take the front closure from the lower closure setting rather
                    ' than the upper one.
                    FClosure = udtStyle.LClosure

                    Select Case udtStyleText.LStyle
                        Case "Yoked"
                            Width = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958 * 2
                            Length = udtSetting.FinLength - udtSetting.LYokeDepth
                        Case "Handkerchief"
                            ' An LStyle other than these two leaves Width and Length at 0.
                            Width = (udtSetting.LowWaist + udtSetting.WaistEase) / 6.28318530717958 * 2			 'Lowwaist taken of body not pattern
                            Length = udtSetting.FinLength
                    End Select

                Case 20

                    FClosure = udtStyle.UClosure
                    Select Case udtStyleText.UStyle
                        Case "Anarkali"
                            Length2 = (gdFStWaistLen + gdBStWaistLen) * 2
                            ' WaistLine To Waistband
                            Width = Length2 / 2 / 6.28318530717958 * 2
                        Case Else	  ' Yoked
                            Select Case udtStyle.LWaist
                                Case 3, 12, 15
                                    Width = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958 * 2
                                    ' This branch also overwrites the shared gdFWaistLength and
                                    ' gdBWaistLength globals with a quarter of the hip or waist
                                    ' circumference plus ease, so later readers of those globals
                                    ' see these values.
                                    gdFWaistLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
                                    gdBWaistLength = gdFWaistLength
                                Case Else
                                    Width = (udtMeas.HipCir + udtSetting.HipEase) / 6.28318530717958 * 2
                                    gdFWaistLength = (udtMeas.WaistCir + udtSetting.WaistEase) / 4
                                    gdBWaistLength = gdFWaistLength
                            End Select
                    End Select
                    Length = udtSetting.FinLength

                Case 5

                Case 6

                Case 7

                Case 17

                Case 19

            End Select
            ' The layout uses the origin as the centre. CE and SideHem both lie at distance Width
            ' from it, 90° apart. The hem points push that distance out by Length. Example: Width
            ' 9.23 and Length 30 put CfHem at (39.23, 0) and SeamAllHem at (39.23, -39.23).
            CE.X = Width
            CE.Y = 0
            CfHem.X = Width + Length
            CfHem.Y = 0

            SideHem.X = 0
            SideHem.Y = -Width
            FSideHem.X = 0
            FSideHem.Y = -(Width + Length)
            SeamAllHem.X = Width + Length
            SeamAllHem.Y = -(Width + Length)

            ' Back closure 3 draws the side edge as a centre back line and adds a strip BExtension
            ' wide to its left. The strip's outer edge is joined back to SideHem and FSideHem at
            ' its ends.
            If BClosure = 3 Then

                DrawCB(SideHem, FSideHem)

                dpP0.X = SideHem.X - BExtension
                dpP0.Y = SideHem.Y
                dpP1.X = FSideHem.X - BExtension
                dpP1.Y = FSideHem.Y

                AddLineBP(dpP0, dpP1)
                dpP0.X = SideHem.X - BExtension
                dpP0.Y = SideHem.Y
                AddLineBP(SideHem, dpP0)
                dpP1.X = FSideHem.X - BExtension
                dpP1.Y = FSideHem.Y
                AddLineBP(FSideHem, dpP1)
            Else
                ' With any other back closure, the side edge is a single plain line.
                AddLineBP(SideHem, FSideHem)
            End If

            ' The front closure decides how the CE to CfHem edge is drawn. Codes 1, 2, 7 and 13
            ' add an extension strip FExtension high. Code 8 raises that strip by 1 and draws a
            ' second centre-front line at FExtension.
            Select Case FClosure
                Case 1, 2, 7, 13
                    ' Yoke Closure
                    ' Full Yoke
                    ' Open Fly
                    ' Separate Yoke
                    DrawCF(CE, CfHem)
                    dpP0.X = CE.X
                    dpP0.Y = FExtension
                    dpP1.X = CfHem.X
                    dpP1.Y = FExtension
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = CE.X
                    dpP0.Y = FExtension
                    AddLineBP(dpP0, CE)
                    dpP0.X = Width + Length
                    dpP0.Y = FExtension
                    AddLineBP(dpP0, CfHem)

                Case 8		 'Seperate Facing
                    DrawCF(CE, CfHem)
                    dpP0.X = CE.X
                    dpP0.Y = FExtension + 1
                    dpP1.X = CfHem.X
                    dpP1.Y = FExtension + 1
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = Width
                    dpP0.Y = FExtension + 1
                    AddLineBP(dpP0, CE)
                    dpP0.X = Width + Length
                    dpP0.Y = FExtension + 1
                    AddLineBP(dpP0, CfHem)
                    dpP0.X = Width
                    dpP0.Y = FExtension
                    dpP1.X = Width + Length
                    dpP1.Y = FExtension
                    DrawCF(dpP0, dpP1)

                Case Else
                    Select Case udtStyle.LWaist
                        Case 15
                            ' Box Pleat Ruffle Skirt
                            ' Pleated Hipline
                            UnusedCir = udtSetting.HipDepth
                            ' Finds the point HipDepth along the CE to CfHem line into FSideHip.
                            ' The code then draws a marking from CE to it and a closed strip 1
                            ' unit high over that segment.
                            Locate(CE, CfHem, UnusedCir, FSideHip)
                            dpP0.X = CE.X
                            dpP0.Y = CE.Y + 1
                            dpP1.X = FSideHip.X
                            dpP1.Y = FSideHip.Y + 1
                            DrawMarkings(CE, FSideHip)
                            AddLineBP(FSideHip, CfHem)
                            AddLineBP(CE, dpP0)
                            AddLineBP(dpP0, dpP1)
                            AddLineBP(dpP1, FSideHip)
                        Case Else
                            AddLineBP(CE, CfHem)
                    End Select
            End Select							' End of Closure Type

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = -Width
            ' dpP1 equals SideHem, (0, -Width). P0 is computed from Width and gd45Angle and serves
            ' as the arc's through point. The arc then joins SideHem to CE, both at radius Width
            ' from the origin.
            LinePt(dpP0, dpP1, Width, gd45Angle, P0)
            AddArcBP(dpP1, P0, CE)

            If udtStyleText.LStyle = "Yoked" Then
                ' Stores the waist arc length in the global LegLength and locates the point
                ' halfway along that arc.
                LegLength = LENGTHOFARC(dpP1, P0, CE)
                LocatePtArc(dpP1, P0, CE, LegLength / 2, dpP0)
            End If

            AddLineBP(FSideHem, SeamAllHem)

            ' The last line drawn, the outer hem edge to CfHem, is the entity that receives the
            ' copy-count extended data below.
            AddLineBP(SeamAllHem, CfHem)

            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetNumCopiesXData(glEHandle0, 3)

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            dpP0.X = Width
            dpP0.Y = -Width
            gsPieceName = "Handkerchief Skirt"
            ' The label sits at (Width, -Width), the corner of the square spanned by the waist
            ' arc.
            DrawStyleText(dpP0, 108)

            If udtStyleText.LStyle = "Yoked" Then
                GetSeparatePiecesFrontOffset(dpP0)
                SeparatePieces(108, dpP0)
            End If

            ' Types 16 and 20 (Anarkali) get an extra separate-pieces pass. Their offsets are
            ' taken from FinLength or Width instead of GetSeparatePiecesFrontOffset.
            Select Case giGarmentType
                Case 16
                    dpP0.X = -udtSetting.FinLength
                    dpP0.Y = -udtSetting.FinLength / 2
                    SeparatePieces(108, dpP0)
                Case 20
                    If udtStyleText.UStyle = "Anarkali" Then
                        ' Example: Width 4.46 places the Anarkali pieces at (-22.3, -4).
                        dpP0.X = -(Width * 5)
                        dpP0.Y = -4
                        SeparatePieces(108, dpP0)
                    End If
            End Select

        Catch ex As Exception
            ' Any failure is reported through GeneralError with this routine's name, so drawing
            ' stops at the failing step without reaching the caller.
            Dim name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(name, ex)
        End Try
    End Sub
    '+---------------------------------------------------------------------+
    '| ROUTINE:   StraightDartedYokeSkirtFront                             |
    '|                                                                     |
    '| PURPOSE:   draws a straight darted front of a skirt with a yoke     |
    '|                                                                     |
    '+---------------------------------------------------------------------+
    Friend Sub StraightDartedYokeSkirtFront()
        Dim YD As Double

        Try
            ' Layer selector 1 is the front. GetSkirtDimensions fills the shared waist, hip, dart
            ' and width globals that the rest of this routine reads.
            GetLayer(iLayerNum, colLayerColor, 1)
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' Keeps the yoke line at least 1 unit above the hip line. Example: HipDepth 8 and
            ' LYokeDepth 9 give YD = 7, while LYokeDepth 5 gives YD = 5.
            If udtSetting.LYokeDepth >= udtSetting.HipDepth Then
                YD = udtSetting.HipDepth - 1
            Else
                YD = udtSetting.LYokeDepth
            End If

            ' Center front seam

            P0.X = CfWaistPt.X
            ' P0 is the module-level point here, not a local one. The centre front seam therefore
            ' runs from the yoke line down to CfHem instead of from the waist.
            P0.Y = CfWaistPt.Y - YD
            modSkirtClosures.SkirtFrontSeams(P0, CfHem, iLayerNum, colLayerColor)

            ' Side seam

            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + (0.25)                             'MidHip
            ' Walks YD along the side curve that runs through the mid-hip point. It then forces
            ' the result onto the same height as the centre-front yoke point, so the yoke seam
            ' drawn next is horizontal.
            LocatePtArc(FSideWaist, FMidHip, FSideHip, YD, FSideWaist)
            FSideWaist.Y = CfWaistPt.Y - YD

            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y - YD
            AddLineBP(dpP0, FSideWaist)
            ' The yoke seam length is kept in gdFYokeLength for other routines to read.
            gdFYokeLength = LINELENGTH(dpP0, FSideWaist)
            AddArcBP(FSideWaist, FMidHip, FSideHip)

            FilledRectangleMarking(FSideHip)

            If udtStyle.HemlineSweep = 3 Then
                ' Hemline sweep 3 flares the front side hem 1 unit outward. The back routine moves
                ' its side hem by -1, which is outward on that piece.
                FSideHem.X = FSideHip.X + 1
            Else
                FSideHem.X = FSideHip.X
            End If
            ' The hem is always at Y = 0, whatever the hip position.
            FSideHem.Y = 0

            If udtStyle.SsBoxPleat Then
                modDrawHemShapes.DrawSkirtFrontSideBoxPleat(FSideHip, FSideHem)
            Else
                AddLineBP(FSideHip, FSideHem)
            End If

            ' A non-zero hemline treatment draws a plain straight hem. Only treatment 0 uses
            ' DrawHemline.
            If udtStyle.HemlineTreatment > 0 Then
                AddLineBP(FSideHem, CfHem)
            Else
                DrawHemline(FSideHem, CfHem)
            End If

            ' gdFHemline holds the measured hem width plus the front hemline extension global.
            gdFHemline = LINELENGTH(FSideHem, CfHem) + gdFHemlineExt

            If udtStyle.FKickPleat Then
                DrawFrontKickPleat(0)
            End If

            If udtSetting.SeamAll > 0 Then
                ' With seam allowances on and no hemline treatment, the straight hemline is drawn
                ' before AddSeams runs.
                If udtStyleText.HemlineTreatment = "None" Then
                    DrawStraightFrontHemline(FSideHem)
                End If
                AddSeams(108, colLFront, True)
            End If

            ' The label is placed 4 units below the side hip, at X = -6.
            dpP0.X = -(6)					' Locate text
            dpP0.Y = FSideHip.Y - 4
            gsPieceName = "Skirt Front"

            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(name, ex)
        End Try
    End Sub
    '+---------------------------------------------------------------------+
    '| ROUTINE:   StraightDartedYokeSkirtBack                              |
    '|                                                                     |
    '| PURPOSE:   draws a straight darted back of a skirt with a yoke      |
    '|                                                                     |
    '+---------------------------------------------------------------------+
    '
    Friend Sub StraightDartedYokeSkirtBack()
        Dim YD As Double
        ' Unlike the front routine, this one has no Try block. Any exception from the calls below
        ' passes to the caller.
        Dim P0 As Point2d

        ' Layer selector 2 is the back. GetSkirtDimensions is called again, so the back uses
        ' freshly computed hip and waist points.
        GetLayer(iLayerNum, colLayerColor, 2)

        GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        'center back seam
        If udtStyleText.LStyle = "Asymmetrical" Then
            ' Asymmetrical skirts set the yoke depth to half the gap between hip depth and
            ' centre-front drop. Example: HipDepth 8 and CfDrop 2 give YD = 3. Other styles use
            ' the same clamp as the front.
            YD = (udtSetting.HipDepth - udtSetting.CfDrop) / 2
        Else
            If udtSetting.LYokeDepth >= udtSetting.HipDepth Then
                YD = udtSetting.HipDepth - 1
            Else
                YD = udtSetting.LYokeDepth
            End If
        End If

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + (0.25)
        ' Moves BSideWaist YD along the back side curve, which passes 0.25 above the hip. Its
        ' height is then levelled with the centre back yoke point.
        LocatePtArc(BSideWaist, dpP1, BSideHip, YD, BSideWaist)
        BSideWaist.Y = CbWaistPt.Y - YD
        'center back seam
        P0.X = CbWaistPt.X
        P0.Y = CbWaistPt.Y - YD
        ' CalcBackSkirtHemline fills CbHem before SkirtBackSeams needs it. BSideHem is then
        ' overwritten below from BSideHip and the sweep.
        CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
        SkirtBackSeams(P0, CbHem, iLayerNum, colLayerColor)
        AddLineBP(P0, BSideWaist)
        ' The back yoke seam length is stored in gdBYokeLength.
        gdBYokeLength = LINELENGTH(P0, BSideWaist)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + (0.25)
        AddArcBP(BSideWaist, dpP1, BSideHip)
        If udtStyle.HemlineSweep = 3 Then
            BSideHem.X = BSideHip.X - 1
        Else
            BSideHem.X = BSideHip.X
        End If
        BSideHem.Y = 0
        ' A side box pleat replaces the plain side seam from hip to hem.
        If udtStyle.SsBoxPleat Then
            modDrawHemShapes.DrawSkirtBackSideBoxPleat(BSideHip, BSideHem)
        Else
            AddLineBP(BSideHip, BSideHem)
        End If
        FilledRectangleMarking(BSideHip)

        If udtStyle.HemlineTreatment > 0 Then
            AddLineBP(BSideHem, CbHem)
        Else
            DrawHemline(BSideHem, CbHem)
        End If

        ' gdBHemline holds the back hem width plus the back hemline extension global.
        gdBHemline = LINELENGTH(BSideHem, CbHem) + gdBHemlineExt

        If udtSetting.SeamAll > 0 Then
            If udtStyleText.HemlineTreatment = "None" Then
                DrawStraightBackHemline(BSideHem)
            End If
            AddSeams(112, colLBack, True)
        End If

        ' The back kick pleat needs no hemline treatment and the kick pleat flag. It also needs
        ' back closure 1 for types 3 and 16, or lower closure 4 for every other type.
        Select Case giGarmentType
            ' Draws Back Kick Pleat
            Case 3, 16
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat Then
                    DrawBackKickPleat(0)
                End If
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 And udtStyle.BKickPleat Then
                    DrawBackKickPleat(0)
                End If
        End Select

        ' The label's X position comes from gdBodyWidth, because the back is laid out to the left
        ' at -gdBodyWidth.
        dpP0.X = -(gdBodyWidth - 2)				   ' Locate text
        dpP0.Y = BSideHip.Y - 4
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)

        '   Sets individual sep pieces
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(112, dpP0)

        If udtStyleText.LStyle <> "Asymmetrical" Then
            ' The yoked waistline piece is built from the same clamped YD. Asymmetrical skirts
            ' skip it.
            SkirtYokedWaistline(YD)
        End If
    End Sub
    '+---------------------------------------------------------------------+
    '| ROUTINE:   ChevronSkirtFront                                        |
    '|                                                                     |
    '| PURPOSE:   draws a Chevron Skirt Front of a skirt                   |
    '+---------------------------------------------------------------------+
    Friend Sub ChevronSkirtFront()
        Dim P0 As Point2d
        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim UnusedExt As Double

        Try

            ' Layer selector 1 is the front. GetHip supplies FHip, the front piece's width to the
            ' side.
            GetLayer(iLayerNum, colLayerColor, 1)

            GetHip(FHip, BHip)

            CfWaistPt.X = 0
            UnusedExt = 0

            ' The centre front top sits 4 units below the side top, which gives the top edge its
            ' chevron slope. Example: FinLength 30 and LYokeDepth 6 put the side at Y = 24 and the
            ' centre at Y = 20.
            CfWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth - 4
            FSideWaist.X = -(FHip)
            FSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth

            ' NumTiers sets the band height: the lower corners sit at the side height divided by
            ' 1.5, 1.335 or 1.25. With a side height of 24 the band is 8, about 6.02 or 4.8 high.
            ' Any other tier count leaves P0 and P1 at the origin.
            Select Case udtStyle.NumTiers
                Case 1
                    CfHem.X = 0
                    CfHem.Y = FSideWaist.Y - 4
                    P0.X = 0
                    P0.Y = FSideWaist.Y / (1.5) - 4
                    P2.X = -FHip
                    P2.Y = FSideWaist.Y
                    P1.X = -FHip
                    P1.Y = FSideWaist.Y / (1.5)
                Case 2
                    CfHem.X = 0
                    CfHem.Y = FSideWaist.Y - 4
                    P0.X = 0
                    P0.Y = FSideWaist.Y / (1.335) - 4
                    P2.X = -FHip
                    P2.Y = FSideWaist.Y
                    P1.X = -FHip
                    P1.Y = FSideWaist.Y / (1.335)
                Case 3
                    CfHem.X = 0
                    CfHem.Y = FSideWaist.Y - 4
                    P0.X = 0
                    P0.Y = FSideWaist.Y / 1.25 - 4
                    P2.X = -FHip
                    P2.Y = FSideWaist.Y
                    P1.X = -FHip
                    P1.Y = FSideWaist.Y / 1.25
            End Select

            ' Lower closures 4 and 5 make centre front a fold line tagged as a mirror line. Other
            ' closures draw a plain edge.
            Select Case udtStyle.LClosure
                Case 4, 5
                    DrawCF(CfWaistPt, P0)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)
                Case Else
                    AddLineBP(CfWaistPt, P0)
            End Select			' end of closure type
            AddLineBP(FSideWaist, CfWaistPt)

            ' The copy count is attached to the top edge just drawn, set to one more than NumTiers
            ' (2, 3 or 4). Other tier counts set no copies.
            Select Case udtStyle.NumTiers
                Case 1
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 2)
                Case 2
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 3)
                Case 3
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 4)
            End Select

            AddLineBP(FSideWaist, P1)
            ' The lower edge P0 to P1 is parallel to the top edge, because both ends are shifted
            ' by the same tier ratio.
            AddLineBP(P0, P1)

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, False)
            End If

            dpP0.X = -3
            dpP0.Y = CfWaistPt.Y - (0.25)
            gsPieceName = "Skirt Front"
            DrawText(dpP0, 108)
            ' The cut instruction goes 1.5 units below the piece name. The count is NumTiers + 2,
            ' and "On Fold" is added for closures 4 and 5.
            dpP0.Y = dpP0.Y - 1.5
            Select Case udtStyle.NumTiers
                Case 1
                    Select Case udtStyle.LClosure
                        Case 4, 5
                            gsPieceName = "Cut 3 On Fold"
                        Case Else
                            gsPieceName = "Cut 3"
                    End Select
                Case 2
                    Select Case udtStyle.LClosure
                        Case 4, 5
                            gsPieceName = "Cut 4 On Fold"
                        Case Else
                            gsPieceName = "Cut 4"
                    End Select
                Case 3
                    Select Case udtStyle.LClosure
                        Case 4, 5
                            gsPieceName = "Cut 5 On Fold"
                        Case Else
                            gsPieceName = "Cut 5"
                    End Select
            End Select
            DrawTextToAngle(dpP0, 0)

            ' The back is always drawn straight after the front, so calling ChevronSkirtBack as
            ' well would draw it twice.
            Call ChevronSkirtBack()

        Catch ex As Exception
            Dim name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(name, ex)
        End Try
    End Sub
    '+---------------------------------------------------------------------+
    '| ROUTINE:  ChevronSkirtBack                                          |
    '|                                                                     |
    '| PURPOSE:  draws a Chevron Skirt Back of a skirt                     |
    '|                                                                     |
    '+---------------------------------------------------------------------+
    Friend Sub ChevronSkirtBack()
        Dim P0 As Point2d
        Dim P1 As Point2d
        Dim P2 As Point2d
        Dim UnusedExt As Double

        Try
            ' Layer selector 2 is the back. BHip sets the back width measured inward from the
            ' centre-back line at -gdBodyWidth.
            GetLayer(iLayerNum, colLayerColor, 2)
            GetHip(FHip, BHip)

            UnusedExt = 0
            ' The back uses the same heights as the front, with centre back 4 below the side.
            CbWaistPt.Y = udtSetting.FinLength - udtSetting.LYokeDepth - 4
            BSideWaist.X = -gdBodyWidth + BHip
            BSideWaist.Y = udtSetting.FinLength - udtSetting.LYokeDepth

            Select Case udtStyle.NumTiers
                Case 1
                    ' CbWaistPt.X is only set inside these cases. Any other tier count keeps its
                    ' earlier value and leaves P0, P1 and P2 at the origin.
                    CbWaistPt.X = -gdBodyWidth
                    CbHem.X = -gdBodyWidth
                    CbHem.Y = BSideWaist.Y - 4
                    P0.X = -gdBodyWidth
                    P0.Y = BSideWaist.Y / (1.5) - 4
                    ' On the back P1 is the side top and P2 the lower side corner, the reverse of
                    ' the front's naming.
                    P1.X = -gdBodyWidth + BHip
                    P1.Y = BSideWaist.Y
                    P2.X = -gdBodyWidth + BHip
                    P2.Y = BSideWaist.Y / (1.5)
                Case 2
                    CbWaistPt.X = -gdBodyWidth
                    CbHem.X = -gdBodyWidth
                    CbHem.Y = BSideWaist.Y - 4
                    P0.X = -gdBodyWidth
                    P0.Y = BSideWaist.Y / (1.335) - 4
                    P1.X = -gdBodyWidth + BHip
                    P1.Y = BSideWaist.Y
                    P2.X = -gdBodyWidth + BHip
                    P2.Y = BSideWaist.Y / (1.335)
                Case 3
                    CbWaistPt.X = -gdBodyWidth
                    CbHem.X = -gdBodyWidth
                    CbHem.Y = BSideWaist.Y - 4
                    P0.X = -gdBodyWidth
                    P0.Y = BSideWaist.Y / 1.25 - 4
                    P1.X = -gdBodyWidth + BHip
                    P1.Y = BSideWaist.Y
                    P2.X = -gdBodyWidth + BHip
                    P2.Y = BSideWaist.Y / 1.25
            End Select
            ' The fold logic is reversed from the front. Only lower closure 4 gives a plain
            ' centre-back edge, and every other closure gives a fold with a mirror line. Closure 5
            ' is folded on both pieces, and closure 4 is folded only at the front.
            Select Case udtStyle.LClosure
                Case 4
                    AddLineBP(CbWaistPt, P0)
                Case Else
                    DrawCB(CbWaistPt, P0)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetMirrorLineXData(glEHandle0)
            End Select
            AddLineBP(BSideWaist, CbWaistPt)
            ' As on the front, the copy count of NumTiers + 1 goes on the top edge.
            Select Case udtStyle.NumTiers
                Case 1
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 2)
                Case 2
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 3)
                Case 3
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    SetNumCopiesXData(glEHandle0, 4)
            End Select

            AddLineBP(BSideWaist, P2)
            AddLineBP(P0, P2)

            If udtSetting.SeamAll > 0 Then
                AddSeams(112, colLBack, False)
            End If

            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CbWaistPt.Y - (0.25)
            gsPieceName = "Skirt Back"
            DrawText(dpP0, 112)
            dpP0.Y = dpP0.Y - 1.5
            ' "On Fold" is added for every closure except 4, matching the fold line drawn above.
            Select Case udtStyle.NumTiers
                Case 1
                    Select Case udtStyle.LClosure
                        Case 4
                            gsPieceName = "Cut 3"
                        Case Else
                            gsPieceName = "Cut 3 On Fold"
                    End Select
                Case 2
                    Select Case udtStyle.LClosure
                        Case 4
                            gsPieceName = "Cut 4"
                        Case Else
                            gsPieceName = "Cut 4 On Fold"
                    End Select
                Case 3
                    Select Case udtStyle.LClosure
                        Case 4
                            gsPieceName = "Cut 5"
                        Case Else
                            gsPieceName = "Cut 5 On Fold"
                    End Select
            End Select
            DrawTextToAngle(dpP0, 0)

            ' Sets individual sep pieces
            GetSeparatePiecesBackOffset(dpP0)
            SeparatePieces(112, dpP0)

        Catch ex As System.Exception
            Dim name As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(name, ex)
        End Try
    End Sub

End Module
