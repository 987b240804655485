' Draws the raised front and back waistlines of a bodice in the active CAD drawing and records
' their lengths in shared globals. GetEmpireFinLength turns the style settings into the height of
' the centre-front and centre-back waist points. Each drawing routine calls it first, then joins
' that centre point to a side-waist point, mirroring X when the body side flag is 1. The princess
' variants also lower the stored dart ends by the blousing amount and split the seam at the darts.
' They then write the final dart ends back into the same globals they read. The two dart routines
' draw the dart legs plus a centre line from the waist midpoint to the apex.
Imports CADEngineCameo.NET

Module modEmpireWaistlines

    Dim dpP0, dpP1, dpP2, WaistDartCenter As Point2d
    ''' <summary>
    ''' Centre-front and centre-back waist points: each routine fixes X itself and takes Y from the
    ''' fin length.
    ''' </summary>
    Dim CfWaistPt, CbWaistPt As Point2d
    ''' <summary>
    ''' The two fin lengths are refilled through the ByRef arguments of GetEmpireFinLength on every
    ''' drawing call. LegLength holds the matched dart leg length in the princess routines.
    ''' </summary>
    Dim FrontFinLength, BackFinLength, LegLength As Double
    Dim FMidSideWaist, BMidSideWaist As Point2d
    ''' <summary>
    ''' Dart apex points, filled by GetFrontDartPoint and GetBackDartPoint before the princess seams
    ''' are drawn.
    ''' </summary>
    Dim FUDartPoint, FLDartPoint As Point2d
    Dim BUDartPoint, BLDartPoint As Point2d
    Dim P0, P1 As Point2d

    ''' <summary>
    ''' Sets the centre-front and centre-back waist heights for the current length, waist style and
    ''' garment type. Style 2 adds the centre depth and style 3 subtracts it.
    ''' </summary>
    Friend Sub GetEmpireFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double)

        ' A style of 0 is rewritten to 1 in the shared style record itself, so the later Select
        ' Cases in the princess routines also see 1. A style outside 1 to 3 matches no case and
        ' leaves the ByRef argument as the caller passed it.
        If udtStyle.FWaistStyle = 0 Then udtStyle.FWaistStyle = 1
        If udtStyle.BWaistStyle = 0 Then udtStyle.BWaistStyle = 1

        ' ULength 2 offsets RaiseWaist by the depth: with RaiseWaist 3 and CfWaistDepth 1, style 2
        ' gives 4 and style 3 gives 2. ULength 4 ignores the waist styles.
        Select Case udtStyle.ULength
            Case 2
                Select Case udtStyle.FWaistStyle
                    Case 1
                        FrontFinLength = udtSetting.RaiseWaist
                    Case 2
                        FrontFinLength = udtSetting.RaiseWaist + udtSetting.CfWaistDepth
                    Case 3
                        FrontFinLength = udtSetting.RaiseWaist - udtSetting.CfWaistDepth
                End Select

                Select Case udtStyle.BWaistStyle
                    Case 1
                        BackFinLength = udtSetting.RaiseWaist
                    Case 2
                        BackFinLength = udtSetting.RaiseWaist + udtSetting.CbWaistDepth
                    Case 3
                        BackFinLength = udtSetting.RaiseWaist - udtSetting.CbWaistDepth
                End Select

            Case 4
                FrontFinLength = udtSetting.RaiseWaist
                BackFinLength = udtSetting.RaiseWaist

            Case Else

                Select Case giGarmentType

                    ' Garment type 12 chooses by style text. A text other than the three listed
                    ' leaves both lengths unchanged.
                    Case 12
                        Select Case udtStyleText.UStyle
                            Case "Maillot"
                                FrontFinLength = 0
                                BackFinLength = 0
                            Case "Bikini"
                                FrontFinLength = udtSetting.RaiseWaist
                                BackFinLength = udtSetting.RaiseWaist
                            Case "Tankini"
                                FrontFinLength = 0
                                BackFinLength = 0
                        End Select
                        ' Exit Select leaves the giGarmentType Select, which ends right after this
                        ' case anyway.
                        Exit Select

                    ' Other garments start from zero, so the result is the depth alone, added or
                    ' subtracted.
                    Case Else
                        Select Case udtStyle.FWaistStyle
                            Case 1
                                FrontFinLength = 0
                            Case 2
                                FrontFinLength = udtSetting.CfWaistDepth
                            Case 3
                                FrontFinLength = -udtSetting.CfWaistDepth
                        End Select

                        Select Case udtStyle.BWaistStyle
                            Case 1
                                BackFinLength = 0
                            Case 2
                                BackFinLength = udtSetting.CbWaistDepth
                            Case 3
                                BackFinLength = -udtSetting.CbWaistDepth
                        End Select
                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Draws the plain front waistline on layer 100 as one straight line from centre front to side
    ''' waist.
    ''' </summary>
    Friend Sub EmpireFrontWaistline()

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        GetEmpireFinLength(FrontFinLength, BackFinLength)

        Dim FLinEndPt As Point2d

        ' ULength 2 ends the line at the empire side waist and every other length at the ordinary
        ' side waist. Side 1 negates X, mirroring about the centre front at X = 0.
        Select Case udtStyle.ULength

            Case 2
                If giFBodySide = 1 Then
                    FLinEndPt.X = -gdpEmpireFSideWaist.X
                Else
                    FLinEndPt.X = gdpEmpireFSideWaist.X
                End If
                FLinEndPt.Y = gdpEmpireFSideWaist.Y

            Case Else

                If giFBodySide = 1 Then
                    FLinEndPt.X = -gdpFSideWaist.X
                Else
                    FLinEndPt.X = gdpFSideWaist.X
                End If
                FLinEndPt.Y = gdpFSideWaist.Y

        End Select

        CfWaistPt.X = 0
        CfWaistPt.Y = FrontFinLength
        AddLineBP(CfWaistPt, FLinEndPt)

        ' The straight-line length is copied into all four front waist length globals.
        gdFWaistLength = LINELENGTH(CfWaistPt, FLinEndPt)
        gdEmpireFWaistLength = LINELENGTH(CfWaistPt, FLinEndPt)
        gdFStWaistLen = gdEmpireFWaistLength
        gdUFWaistLength = gdFWaistLength

    End Sub

    ''' <summary>
    ''' Draws the plain back waistline on layer 104 from the indented centre back to the side waist.
    ''' </summary>
    Friend Sub EmpireBackWaistline()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetEmpireFinLength(FrontFinLength, BackFinLength)

        Dim BLinEndPt As Point2d

        Select Case udtStyle.ULength

            Case 2
                If giBBodySide = 1 Then
                    ' Side 1 maps X to -(2 × gdBodyWidth - |X|). With gdBodyWidth 20 and a side X
                    ' of 12 this gives -28.
                    BLinEndPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBSideWaist.X) + gdBodyWidth)
                Else
                    BLinEndPt.X = gdpEmpireBSideWaist.X
                End If
                BLinEndPt.Y = gdpEmpireBSideWaist.Y

            Case Else

                If giBBodySide = 1 Then
                    BLinEndPt.X = -(gdBodyWidth - Math.Abs(gdpBSideWaist.X) + gdBodyWidth)
                Else
                    BLinEndPt.X = gdpBSideWaist.X
                End If
                BLinEndPt.Y = gdpBSideWaist.Y

        End Select

        ' Centre back lies gdCbIndent in from -gdBodyWidth, for example -19.5 for width 20 and
        ' indent 0.5.
        CbWaistPt.X = -(gdBodyWidth - gdCbIndent)
        CbWaistPt.Y = BackFinLength
        AddLineBP(CbWaistPt, BLinEndPt)

        gdBWaistLength = LINELENGTH(CbWaistPt, BLinEndPt)
        gdEmpireBWaistLength = gdBWaistLength
        gdBStWaistLen = gdBWaistLength
        gdUBWaistLength = gdBWaistLength

    End Sub

    Friend Sub EmpirePrincessFrontWaistline(ByVal LeftDartPt As Point2d, ByVal RightDartPt As Point2d)

        Dim FSideEndPt, FRDartEndPt, FLDartEndPt As Point2d

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        GetFrontDartPoint(FUDartPoint, FLDartPoint)

        ' Dart ends come from the stored empire dart positions lowered by Blousing. A side value
        ' other than 0 or 1 leaves both ends at the origin.
        Select Case giFBodySide

            Case 0
                FRDartEndPt.X = gdpEmpireFRDart.X
                FRDartEndPt.Y = gdpEmpireFRDart.Y - udtSetting.Blousing
                FLDartEndPt.X = gdpEmpireFLDart.X
                FLDartEndPt.Y = gdpEmpireFLDart.Y - udtSetting.Blousing

            Case 1
                FRDartEndPt.X = -gdpEmpireFRDart.X
                FRDartEndPt.Y = gdpEmpireFRDart.Y - udtSetting.Blousing
                FLDartEndPt.X = -gdpEmpireFLDart.X
                FLDartEndPt.Y = gdpEmpireFLDart.Y - udtSetting.Blousing

        End Select

        Select Case udtStyle.ULength

            Case 2
                If giFBodySide = 1 Then
                    FSideEndPt.X = -gdpEmpireFSideWaist.X
                Else
                    FSideEndPt.X = gdpEmpireFSideWaist.X
                End If
                FSideEndPt.Y = gdpEmpireFSideWaist.Y

            Case Else

                If giFBodySide = 1 Then
                    FSideEndPt.X = -gdpFSideWaist.X
                Else
                    FSideEndPt.X = gdpFSideWaist.X
                End If
                FSideEndPt.Y = gdpFSideWaist.Y

        End Select

        ' Style 1 keeps the stored dart ends and splits the seam between layers 100 and 102.
        ' Styles 2 and 3 first move the dart ends onto the sloped waist. Any other style draws
        ' nothing and leaves gdFWaistLength at its previous value.
        Select Case udtStyle.FWaistStyle

            Case 1

                CfWaistPt.X = 0
                CfWaistPt.Y = FrontFinLength
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                AddLineBP(CfWaistPt, FRDartEndPt)
                AddLineBP(RightDartPt, FRDartEndPt)

                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)
                AddLineBP(LeftDartPt, FLDartEndPt)
                AddLineBP(FLDartEndPt, FSideEndPt)

                ' The measured waist leaves out the gap between the two dart ends.
                gdFWaistLength = LINELENGTH(FLDartEndPt, FSideEndPt) + LINELENGTH(CfWaistPt, FRDartEndPt)
                ' Layer and colour go back to the centre-front settings for whatever is drawn
                ' next.
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)

            Case 2, 3
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)

                CfWaistPt.X = 0
                CfWaistPt.Y = FrontFinLength
                ' FRDartEndPt is recomputed along the leg from FUDartPoint. FindInt then replaces
                ' it with its result against the line from the side end to the centre-front point.
                Locate(FUDartPoint, FRDartEndPt, 10, FRDartEndPt)
                FindInt(FUDartPoint, FRDartEndPt, FSideEndPt, CfWaistPt, FRDartEndPt)

                ' The left dart end is then placed at this same distance from FUDartPoint, so both
                ' dart legs have equal length.
                LegLength = LINELENGTH(FUDartPoint, FRDartEndPt)

                Locate(FUDartPoint, FLDartEndPt, LegLength, FLDartEndPt)
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)
                AddLineBP(FSideEndPt, FLDartEndPt)

                AddLineBP(LeftDartPt, FLDartEndPt)
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                AddLineBP(RightDartPt, FRDartEndPt)
                AddLineBP(FRDartEndPt, CfWaistPt)

                gdFWaistLength = LINELENGTH(FSideEndPt, FLDartEndPt) + LINELENGTH(FRDartEndPt, CfWaistPt)

        End Select

        gdEmpireFWaistLength = gdFWaistLength
        gdFStWaistLen = gdFWaistLength
        gdUFWaistLength = gdFWaistLength

        ' Writing the ends back means a repeat call starts from points already lowered by Blousing
        ' and, for side 1, already negated.
        gdpEmpireFRDart.X = FRDartEndPt.X
        gdpEmpireFRDart.Y = FRDartEndPt.Y
        gdpEmpireFLDart.X = FLDartEndPt.X
        gdpEmpireFLDart.Y = FLDartEndPt.Y

    End Sub

    ''' <summary>
    ''' Back counterpart of the princess front seam, using layers 104 and 105 and the apex from
    ''' GetBackDartPoint.
    ''' </summary>
    Friend Sub EmpirePrincessBackWaistline()

        Dim BSideEndPt, BRDartEndPt, BLDartEndPt As Point2d
        Dim BodyWidth As Double = udtMeas.Cb / 2

        GetEmpireFinLength(FrontFinLength, BackFinLength)

        GetBackDartPoint(BUDartPoint, BLDartPoint)

        ' The Y values are lowered by Blousing. For side 1, X uses the same -(2 × gdBodyWidth -
        ' |X|) mapping as the side waist.
        Select Case giBBodySide

            Case 0

                BRDartEndPt.X = gdpEmpireBRDart.X
                BRDartEndPt.Y = gdpEmpireBRDart.Y - udtSetting.Blousing
                BLDartEndPt.X = gdpEmpireBLDart.X
                BLDartEndPt.Y = gdpEmpireBLDart.Y - udtSetting.Blousing

            Case 1

                BRDartEndPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBRDart.X) + gdBodyWidth)
                BRDartEndPt.Y = gdpEmpireBRDart.Y - udtSetting.Blousing
                BLDartEndPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBLDart.X) + gdBodyWidth)
                BLDartEndPt.Y = gdpEmpireBLDart.Y - udtSetting.Blousing

        End Select

        Select Case udtStyle.ULength

            Case 2
                If giBBodySide = 1 Then
                    BSideEndPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBSideWaist.X) + gdBodyWidth)
                Else
                    BSideEndPt.X = gdpEmpireBSideWaist.X
                End If

                BSideEndPt.Y = gdpEmpireBSideWaist.Y

            Case Else

                If giBBodySide = 1 Then
                    BSideEndPt.X = -(gdBodyWidth - Math.Abs(gdpBSideWaist.X) + gdBodyWidth)
                Else
                    BSideEndPt.X = gdpBSideWaist.X
                End If
                BSideEndPt.Y = gdpBSideWaist.Y

        End Select

        CbWaistPt.X = -(gdBodyWidth - gdCbIndent)
        CbWaistPt.Y = BackFinLength

        ' On the back, the left dart end meets the centre back and the right dart end meets the
        ' side, the reverse of the front.
        Select Case udtStyle.BWaistStyle

            Case 1
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
                AddLineBP(CbWaistPt, BLDartEndPt)
                ' Here style 1 draws both dart legs from BUDartPoint, not from caller-supplied
                ' points as on the front.
                AddLineBP(BUDartPoint, BLDartEndPt)

                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)
                AddLineBP(BUDartPoint, BRDartEndPt)
                AddLineBP(BRDartEndPt, BSideEndPt)

                gdBWaistLength = LINELENGTH(BRDartEndPt, BSideEndPt) + LINELENGTH(CbWaistPt, BLDartEndPt)
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)

            Case 2, 3

                ' The left dart end is moved onto the line from the side to the centre back. The
                ' right end is then set at the same leg length from BUDartPoint.
                Locate(BUDartPoint, BLDartEndPt, 10, BLDartEndPt)
                FindInt(BUDartPoint, BLDartEndPt, BSideEndPt, CbWaistPt, BLDartEndPt)
                LegLength = LINELENGTH(BUDartPoint, BLDartEndPt)
                Locate(BUDartPoint, BRDartEndPt, LegLength, BRDartEndPt)

                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)
                AddLineBP(BRDartEndPt, BSideEndPt)

                AddLineBP(BRDartEndPt, BUDartPoint)

                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)

                AddLineBP(BLDartEndPt, BUDartPoint)
                AddLineBP(CbWaistPt, BLDartEndPt)
                ' As on the front, the length sums only the two seam pieces and skips the dart
                ' gap.
                gdBWaistLength = LINELENGTH(BSideEndPt, BRDartEndPt) + LINELENGTH(BLDartEndPt, CbWaistPt)

        End Select

        gdEmpireBWaistLength = gdBWaistLength
        gdBStWaistLen = gdBWaistLength
        gdUBWaistLength = gdBWaistLength

        ' The final dart ends overwrite the globals read at the top, with the same effect on
        ' repeated calls as on the front.
        gdpEmpireBRDart.X = BRDartEndPt.X
        gdpEmpireBRDart.Y = BRDartEndPt.Y
        gdpEmpireBLDart.X = BLDartEndPt.X
        gdpEmpireBLDart.Y = BLDartEndPt.Y

    End Sub

    ''' <summary>
    ''' Draws both legs from the apex to the waist ends, then a line from the waist midpoint back up
    ''' to the apex. The midpoint is kept in the module field WaistDartCenter, and the FUDartPoint
    ''' parameter hides the module field of that name.
    ''' </summary>
    Friend Sub EmpireFrontWaistDarts(ByVal FUDartPoint As Point2d, ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d)

        DrawDartLeg(FUDartPoint, WaistRightDart)
        DrawDartLeg(FUDartPoint, WaistLeftDart)
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        DrawDartLeg(WaistDartCenter, FUDartPoint)

    End Sub

    ''' <summary>
    ''' Same drawing as the front routine. The midpoint arguments are swapped, but they give the
    ''' same point.
    ''' </summary>
    Friend Sub EmpireBackWaistDarts(ByVal BUDartPoint As Point2d, ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d)

        DrawDartLeg(BUDartPoint, WaistRightDart)
        DrawDartLeg(BUDartPoint, WaistLeftDart)
        LocateMid(WaistLeftDart, WaistRightDart, WaistDartCenter)
        DrawDartLeg(WaistDartCenter, BUDartPoint)

    End Sub

End Module
