''' <summary>
''' Drafts the waist seam of empire-line bodice fronts and backs into the active CAD drawing and
''' records the seam lengths in shared globals. Each routine takes a centre seam height, either from
''' GetEmpireFinLength or from the caller. It reads the side-waist and dart opening points kept in
''' the gdp globals, mirrors them when the body side flag is 1, and joins centre, dart and side with
''' lines or arcs. Sloping waist styles first re-cut the dart legs to meet the slanted seam. The
''' dart is then drawn, and the moved opening points are written back to the gdpEmpire globals, so
''' later calls start from them.
''' </summary>
Module modEmpireWaistlines
    ''' <summary>
    ''' Scratch middle point for AddArcBP. It is set 0.25 off a side or dart point just before each
    ''' arc and is only meaningful right after being set.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    ''' <summary>
    ''' Bend point for curved dart legs in EmpireFrontWaistDarts: a leg midpoint shifted 0.25 in X.
    ''' It is reused for both legs.
    ''' </summary>
    Dim dpP2 As Point2d
    ''' <summary>
    ''' Midpoint of the dart opening, recomputed by each dart routine. The dart's centre line runs
    ''' from here to the apex.
    ''' </summary>
    Dim WaistDartCenter As Point2d
    ''' <summary>
    ''' Centre-front end of every front seam. X is always set to 0 and Y to the front fin length, so
    ''' fronts are drafted with centre front on the Y axis.
    ''' </summary>
    Dim CfWaistPt As Point2d
    ''' <summary>
    ''' Centre-back end of every back seam, at X = -gdBodyWidth, so backs are drafted to the left of
    ''' the front with centre back on that vertical.
    ''' </summary>
    Dim CbWaistPt As Point2d
    ''' <summary>
    ''' Filled through ByRef by GetEmpireFinLength. The Sari routines declare parameters with the
    ''' same names, which hide these fields inside them.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    ''' <summary>
    ''' Scratch length. It first holds a matched dart-leg length and is later reused for a seam
    ''' segment that is added into the waist total.
    ''' </summary>
    Dim LegLength As Double
    ''' <summary>
    ''' Side-waist ends of the front and back seams after mirroring and, in the princess routines,
    ''' the blousing drop.
    ''' </summary>
    Dim FMidSideWaist As Point2d
    Dim BMidSideWaist As Point2d
    ''' <summary>
    ''' Dart apexes filled by GetFrontDartPoint and GetBackDartPoint. The dart legs and the
    ''' sloping-seam re-cut are measured from these points.
    ''' </summary>
    Dim FUDartPoint As Point2d
    Dim FLDartPoint As Point2d
    Dim BUDartPoint As Point2d
    Dim BLDartPoint As Point2d
    ''' <summary>
    ''' Ease-mark positions, set one unit along the seam from each opening point when FDartShape is
    ''' 2 in EmpireFrontWaistlineForWaistDart.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d

    ''' <summary>
    ''' Returns the Y position of the seam at centre front and centre back through its ByRef
    ''' arguments. A style code of 0 is rewritten to 1 inside udtStyle itself, so every later reader
    ''' sees 1. ULength 3 starts from RaiseWaist; style 2 adds the centre depth and style 3
    ''' subtracts it. ULength 2 uses RaiseWaist for both regardless of style. Other lengths use
    ''' -Blousing for style 1 and plus or minus the depth for styles 2 and 3. A style outside 1 to 3
    ''' leaves that argument as the caller passed it.
    ''' </summary>
    Friend Sub GetEmpireFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double)

        If udtStyle.FWaistStyle = 0 Then
            udtStyle.FWaistStyle = 1
        End If
        If udtStyle.BWaistStyle = 0 Then
            udtStyle.BWaistStyle = 1
        End If
        ' Example: ULength 3, FWaistStyle 2, RaiseWaist 2 and CfWaistDepth 0.5 give a
        ' FrontFinLength of 2.5. With FWaistStyle 3 the same values give 1.5.
        Select Case udtStyle.ULength
            Case 3
                Select Case udtStyle.FWaistStyle
                    Case 1 : FrontFinLength = udtSetting.RaiseWaist
                    Case 2 : FrontFinLength = udtSetting.RaiseWaist + udtSetting.CfWaistDepth
                    Case 3 : FrontFinLength = udtSetting.RaiseWaist - udtSetting.CfWaistDepth
                End Select
                Select Case udtStyle.BWaistStyle
                    Case 1 : BackFinLength = udtSetting.RaiseWaist
                    Case 2 : BackFinLength = udtSetting.RaiseWaist + udtSetting.CbWaistDepth
                    Case 3 : BackFinLength = udtSetting.RaiseWaist - udtSetting.CbWaistDepth
                End Select
            Case 2
                FrontFinLength = udtSetting.RaiseWaist
                BackFinLength = udtSetting.RaiseWaist
            ' Example: ULength 1, style 1 and Blousing 0.75 give -0.75. Style 3 with a back depth
            ' of 0.5 gives -0.5.
            Case Else
                Select Case udtStyle.FWaistStyle
                    Case 1 : FrontFinLength = -udtSetting.Blousing
                    Case 2 : FrontFinLength = udtSetting.CfWaistDepth
                    Case 3 : FrontFinLength = -udtSetting.CfWaistDepth
                End Select
                Select Case udtStyle.BWaistStyle
                    Case 1 : BackFinLength = -udtSetting.Blousing
                    Case 2 : BackFinLength = udtSetting.CbWaistDepth
                    Case 3 : BackFinLength = -udtSetting.CbWaistDepth
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Draws the plain front empire seam on layer 100 and stores its length in gdFWaistLength,
    ''' gdEmpireFWaistLength and gdFStWaistLen. GetEmpireFinLength must run first because it fills
    ''' FrontFinLength and normalises the style codes read below.
    ''' </summary>
    Friend Sub EmpireFrontWaistline()

        Dim FRDartPt As New Point2d, FLDartPt As New Point2d
        Dim DartLength As Double = 0

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' Body side 1 mirrors the stored points across centre front by negating X and keeping Y.
        ' Any other value leaves these points unset by this Select.
        Select Case giFBodySide
            Case 0
                FMidSideWaist.X = gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRDartPt.X = gdpEmpireFRDart.X
                FRDartPt.Y = gdpEmpireFRDart.Y
                FLDartPt.X = gdpEmpireFLDart.X
                FLDartPt.Y = gdpEmpireFLDart.Y
            Case 1
                FMidSideWaist.X = -gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRDartPt.X = -gdpEmpireFRDart.X
                FRDartPt.Y = gdpEmpireFRDart.Y
                FLDartPt.X = -gdpEmpireFLDart.X
                FLDartPt.Y = gdpEmpireFLDart.Y
        End Select
        ' A zero distance between the two opening points means there is no dart opening, so one
        ' straight seam runs from centre front to side.
        DartLength = LINELENGTH(FRDartPt, FLDartPt)
        CfWaistPt.X = 0
        CfWaistPt.Y = FrontFinLength
        Select Case udtStyle.FWaistStyle
            Case 1
                If DartLength = 0 Then
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    ' With an opening, the seam is two segments: centre front to the right point,
                    ' and left point to side. The closing line across the opening is drawn but
                    ' left out of the length.
                    AddLineBP(CfWaistPt, FRDartPt)
                    LegLength = LINELENGTH(CfWaistPt, FRDartPt)
                    AddLineBP(FLDartPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(FLDartPt, FMidSideWaist) + LegLength
                    AddLineBP(FLDartPt, FRDartPt)
                End If
            Case 2, 3
                If DartLength = 0 Then
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    CfWaistPt.X = 0
                    CfWaistPt.Y = FrontFinLength
                    ' In sloping styles the stored opening points sit on a level seam. Locate
                    ' first pushes the right leg 10 units out from the apex. FindInt then moves
                    ' the point to where that leg meets the line from the side point to CfWaistPt.
                    ' The left leg is cut to the same LegLength along its own direction, so both
                    ' legs match.
                    Locate(FUDartPoint, FRDartPt, 10, FRDartPt)
                    FindInt(FUDartPoint, FRDartPt, FMidSideWaist, CfWaistPt, FRDartPt)
                    LegLength = LINELENGTH(FUDartPoint, FRDartPt)
                    Locate(FUDartPoint, FLDartPt, LegLength, FLDartPt)
                    AddLineBP(FMidSideWaist, FLDartPt)
                    AddLineBP(FRDartPt, CfWaistPt)
                    AddLineBP(FLDartPt, FRDartPt)
                    ' The length skips the opening: side to left point plus right point to centre
                    ' front.
                    gdFWaistLength = LINELENGTH(FMidSideWaist, FLDartPt) + _
                                     LINELENGTH(FRDartPt, CfWaistPt)
                End If
        End Select
        gdEmpireFWaistLength = gdFWaistLength
        gdFStWaistLen = gdFWaistLength
        ' ULength 1 uses the sheath dart routine, which takes no points. Other lengths draw the
        ' empire dart from the apex to the adjusted opening points. Nothing is drawn when
        ' NumFTorsoDarts is 0 or less.
        If udtStyle.ULength = 1 Then
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
        Else
            If udtStyle.NumFTorsoDarts > 0 Then
                EmpireFrontWaistDarts(FUDartPoint, FRDartPt, FLDartPt)
            End If
        End If
        ' The adjusted points replace the stored ones. Any routine that later reads
        ' gdpEmpireFRDart or gdpEmpireFLDart, including a repeat call, starts from the re-cut
        ' positions.
        gdpEmpireFRDart.X = FRDartPt.X
        gdpEmpireFRDart.Y = FRDartPt.Y
        gdpEmpireFLDart.X = FLDartPt.X
        gdpEmpireFLDart.Y = FLDartPt.Y

    End Sub
    ''' <summary>
    ''' Variant for a layout with an existing waist dart. The side point and the left opening point
    ''' come from the caller, while the right opening point comes from gdpEmpireFRDart. The dart is
    ''' drawn afterwards whatever NumFTorsoDarts holds, and only the right opening point is written
    ''' back.
    ''' </summary>
    Friend Sub EmpireFrontWaistlineForWaistDart(ByVal FSideWaist As Point2d, ByVal WaistLeftDart As Point2d)


        Dim WaistRightDart As New Point2d
        Dim DartLength As Double = 0

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Select Case giFBodySide
            Case 0
                FMidSideWaist.X = FSideWaist.X
                FMidSideWaist.Y = FSideWaist.Y
                WaistRightDart.X = gdpEmpireFRDart.X
            Case 1
                FMidSideWaist.X = -FSideWaist.X
                FMidSideWaist.Y = FSideWaist.Y
                WaistRightDart.X = -gdpEmpireFRDart.X
        End Select
        ' Only X is mirrored for body side 1. Y comes straight from the stored right point in both
        ' cases.
        WaistRightDart.Y = gdpEmpireFRDart.Y

        WaistLeftDart.Y = WaistLeftDart.Y
        DartLength = LINELENGTH(WaistRightDart, WaistLeftDart)
        CfWaistPt.X = 0
        CfWaistPt.Y = FrontFinLength
        Select Case udtStyle.FWaistStyle
            Case 1
                If DartLength = 0 Then
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    AddLineBP(CfWaistPt, WaistRightDart)
                    LegLength = LINELENGTH(CfWaistPt, WaistRightDart)
                    AddLineBP(WaistLeftDart, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(WaistLeftDart, FMidSideWaist) + LegLength
                    ' FDartShape 2 leaves the opening unclosed. Instead it places ease marks one
                    ' unit from the right point toward centre front and one unit from the left
                    ' point toward the side.
                    Select Case udtStyle.FDartShape
                        Case 2
                            Locate(WaistRightDart, CfWaistPt, 1, P0)
                            Locate(WaistLeftDart, FMidSideWaist, 1, P1)
                            EaseCircleMarking(P0)
                            EaseCircleMarking(P1)
                        Case Else
                            AddLineBP(WaistLeftDart, WaistRightDart)
                    End Select
                End If
            Case 2, 3
                If DartLength = 0 Then
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    CfWaistPt.X = 0
                    CfWaistPt.Y = FrontFinLength
                    ' Same leg re-cut as the plain front: extend the right leg, intersect it with
                    ' the side-to-centre line, then match the left leg's length.
                    Locate(FUDartPoint, WaistRightDart, 10, WaistRightDart)
                    FindInt(FUDartPoint, WaistRightDart, FMidSideWaist, CfWaistPt, WaistRightDart)
                    LegLength = LINELENGTH(FUDartPoint, WaistRightDart)
                    Locate(FUDartPoint, WaistLeftDart, LegLength, WaistLeftDart)
                    AddLineBP(FMidSideWaist, WaistLeftDart)
                    AddLineBP(WaistRightDart, CfWaistPt)
                    AddLineBP(WaistLeftDart, WaistRightDart)
                    gdFWaistLength = LINELENGTH(FMidSideWaist, WaistLeftDart) + _
                                     LINELENGTH(WaistRightDart, CfWaistPt)
                End If
        End Select
        gdEmpireFWaistLength = gdFWaistLength
        gdFStWaistLen = gdFWaistLength
        EmpireFrontWaistDarts(FUDartPoint, WaistRightDart, WaistLeftDart)
        ' WaistLeftDart is a parameter here, so only the right opening point goes back to the
        ' global.
        gdpEmpireFRDart.X = WaistRightDart.X
        gdpEmpireFRDart.Y = WaistRightDart.Y

    End Sub
    ''' <summary>
    ''' Back counterpart on layer 104, with centre back at X = -gdBodyWidth and the left opening
    ''' point nearest centre back. Lengths go to gdBWaistLength, gdEmpireBWaistLength and
    ''' gdBStWaistLen, and both opening points are written back at the end.
    ''' </summary>
    Friend Sub EmpireBackWaistline()

        Dim BRDartPt As New Point2d, BLDartPt As New Point2d
        Dim DartLength As Double = 0

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        Select Case giBBodySide
            Case 0
                BMidSideWaist.X = gdpBSideWaist.X
                BMidSideWaist.Y = gdpBSideWaist.Y
                BRDartPt.X = gdpEmpireBRDart.X
                BRDartPt.Y = gdpEmpireBRDart.Y
                BLDartPt.X = gdpEmpireBLDart.X
                BLDartPt.Y = gdpEmpireBLDart.Y
            Case 1
                ' Body side 1 reflects X about centre back using -(2W - |x|). Example: with
                ' gdBodyWidth 8, a point at X -3 (5 right of centre back at -8) becomes -13 (5
                ' left of it).
                BMidSideWaist.X = -(gdBodyWidth - Math.Abs(gdpBSideWaist.X) + gdBodyWidth)
                BMidSideWaist.Y = gdpBSideWaist.Y
                ' The mirrored side X is also stored back into gdpBSideWaist. Later readers see
                ' the mirrored value, and a repeat call mirrors it back: |-13| = 13 gives -(16 -
                ' 13) = -3.
                gdpBSideWaist.X = BMidSideWaist.X
                BRDartPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBRDart.X) + gdBodyWidth)
                BRDartPt.Y = gdpEmpireBRDart.Y
                BLDartPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBLDart.X) + gdBodyWidth)
                BLDartPt.Y = gdpEmpireBLDart.Y
        End Select
        DartLength = LINELENGTH(BRDartPt, BLDartPt)
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength
        ' For these back neckline codes with ULength 2 or 3, DartLength is forced to 0, which
        ' takes the straight no-dart path.
        Select Case udtStyle.BNeckline
            Case 26, 28, 36, 46
                If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                    DartLength = 0
                End If

        End Select
        Select Case udtStyle.BWaistStyle
            Case 1
                If DartLength = 0 Then
                    AddLineBP(CbWaistPt, BMidSideWaist)
                    gdBWaistLength = LINELENGTH(CbWaistPt, BMidSideWaist)
                Else
                    ' Two segments: centre back to the left point, and right point to side. The
                    ' closing line across the opening is not counted.
                    AddLineBP(CbWaistPt, BLDartPt)
                    AddLineBP(BRDartPt, BMidSideWaist)
                    AddLineBP(BRDartPt, BLDartPt)
                    gdBWaistLength = LINELENGTH(BRDartPt, BMidSideWaist) + LINELENGTH(CbWaistPt, BLDartPt)
                End If
            Case 2, 3
                If DartLength = 0 Then
                    AddLineBP(CbWaistPt, BMidSideWaist)
                    gdBWaistLength = LINELENGTH(CbWaistPt, BMidSideWaist)
                Else
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = BackFinLength
                    ' The back re-cut uses the left leg, nearest centre back, as the reference.
                    ' The right leg is then matched to that leg's length.
                    Locate(BUDartPoint, BLDartPt, 10, BLDartPt)
                    FindInt(BUDartPoint, BLDartPt, BMidSideWaist, CbWaistPt, BLDartPt)
                    LegLength = LINELENGTH(BUDartPoint, BLDartPt)
                    Locate(BUDartPoint, BRDartPt, LegLength, BRDartPt)
                    AddLineBP(BMidSideWaist, BRDartPt)
                    AddLineBP(CbWaistPt, BLDartPt)
                    ' LegLength is reused here for the centre-back segment, replacing the leg
                    ' length used just above.
                    LegLength = LINELENGTH(CbWaistPt, BLDartPt)
                    AddLineBP(BLDartPt, BRDartPt)
                    gdBWaistLength = LINELENGTH(BMidSideWaist, BRDartPt) + LegLength
                End If
        End Select
        gdEmpireBWaistLength = gdBWaistLength
        gdBStWaistLen = gdBWaistLength
        ' Dart choice mirrors the front: sheath darts for ULength 1, empire back darts otherwise.
        ' Either is drawn only when NumBTorsoDarts is positive.
        If udtStyle.ULength = 1 Then
            If udtStyle.NumBTorsoDarts > 0 Then
                SheathBackWaistDarts()
            End If
        Else
            If udtStyle.NumBTorsoDarts > 0 Then
                EmpireBackWaistDarts(BUDartPoint, BRDartPt, BLDartPt)
            End If
        End If
        gdpEmpireBRDart.X = BRDartPt.X
        gdpEmpireBRDart.Y = BRDartPt.Y
        gdpEmpireBLDart.X = BLDartPt.X
        gdpEmpireBLDart.Y = BLDartPt.Y

    End Sub
    ''' <summary>
    ''' Princess-line front split between the centre front panel (layer 100, colUFront) and the side
    ''' front panel (layer 102, colUSFront). Each panel ends at its own opening point, and a
    ''' princess seam rises to RightDartPt or LeftDartPt from the caller. The side and opening
    ''' points are lowered by Blousing, and there is no straight no-dart branch. Both branches
    ''' finish back on layer 100.
    ''' </summary>
    Friend Sub EmpirePrincessFrontWaistline(ByVal LeftDartPt As Point2d, ByVal RightDartPt As Point2d)

        Dim FRDartPt As New Point2d, FLDartPt As New Point2d

        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Select Case giFBodySide
                Case 0
                    FMidSideWaist.X = gdpFSideWaist.X
                    ' Every stored Y is lowered by Blousing. Example: a stored Y of 0 with
                    ' Blousing 0.75 becomes -0.75, while CfWaistPt takes the fin length unchanged.
                    FMidSideWaist.Y = gdpFSideWaist.Y - udtSetting.Blousing
                    FRDartPt.X = gdpEmpireFRDart.X
                    FRDartPt.Y = gdpEmpireFRDart.Y - udtSetting.Blousing
                    FLDartPt.X = gdpEmpireFLDart.X
                    FLDartPt.Y = gdpEmpireFLDart.Y - udtSetting.Blousing

                Case 1
                    FMidSideWaist.X = -gdpFSideWaist.X
                    FMidSideWaist.Y = gdpFSideWaist.Y - udtSetting.Blousing
                    FRDartPt.X = -gdpEmpireFRDart.X
                    FRDartPt.Y = gdpEmpireFRDart.Y - udtSetting.Blousing
                    FLDartPt.X = -gdpEmpireFLDart.X
                    FLDartPt.Y = gdpEmpireFLDart.Y - udtSetting.Blousing
            End Select
            Select Case udtStyle.FWaistStyle
                Case 1
                    CfWaistPt.X = 0
                    CfWaistPt.Y = FrontFinLength
                    gActiveCAD.SetLayer(-1, 100)
                    gActiveCAD.SetColor(-1, colUFront)
                    AddLineBP(CfWaistPt, FRDartPt)
                    ' In the Strapless style the princess seam up to RightDartPt is drawn only for
                    ' front neckline 60. Every other style always draws it. The left side below
                    ' follows the same rule.
                    If udtStyleText.UStyle = "Strapless" Then
                        If udtStyle.FNeckline = 60 Then
                            AddLineBP(RightDartPt, FRDartPt)
                        End If
                    Else
                        AddLineBP(RightDartPt, FRDartPt)
                    End If
                    ' A circle mark is placed at each opening point, one on each panel.
                    CircleMarking(FRDartPt)
                    ' Layer 102 is selected before the left-side lines so they land on the side
                    ' front panel. The layer is set back to 100 at the end of the branch, so
                    ' callers continue on the centre front layer.
                    gActiveCAD.SetLayer(-1, 102)
                    gActiveCAD.SetColor(-1, colUSFront)
                    If udtStyleText.UStyle = "Strapless" Then
                        If udtStyle.FNeckline = 60 Then
                            AddLineBP(LeftDartPt, FLDartPt)
                        End If
                    Else
                        AddLineBP(LeftDartPt, FLDartPt)
                    End If
                    CircleMarking(FLDartPt)
                    AddLineBP(FLDartPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(FLDartPt, FMidSideWaist) + LINELENGTH(CfWaistPt, FRDartPt)
                    gActiveCAD.SetLayer(-1, 100)
                    gActiveCAD.SetColor(-1, colUFront)
                Case 2, 3
                    gActiveCAD.SetLayer(-1, 100)
                    gActiveCAD.SetColor(-1, colUFront)
                    CfWaistPt.X = 0
                    CfWaistPt.Y = FrontFinLength
                    Locate(FUDartPoint, FRDartPt, 10, FRDartPt)
                    FindInt(FUDartPoint, FRDartPt, FMidSideWaist, CfWaistPt, FRDartPt)
                    LegLength = LINELENGTH(FUDartPoint, FRDartPt)
                    Locate(FUDartPoint, FLDartPt, LegLength, FLDartPt)
                    gActiveCAD.SetLayer(-1, 102)
                    gActiveCAD.SetColor(-1, colUSFront)
                    ' For this named style the side-to-left-point seam is an arc through a point
                    ' 0.25 right of the side point instead of a straight line.
                    Select Case udtStyle.StyleName
                        Case "19th Mid Gown 2"
                            dpP0.X = FMidSideWaist.X + 0.25
                            dpP0.Y = FMidSideWaist.Y
                            AddArcBP(FMidSideWaist, dpP0, FLDartPt)
                        Case Else
                            AddLineBP(FMidSideWaist, FLDartPt)
                    End Select
                    AddLineBP(LeftDartPt, FLDartPt)
                    CircleMarking(FLDartPt)
                    gActiveCAD.SetLayer(-1, 100)
                    gActiveCAD.SetColor(-1, colUFront)
                    AddLineBP(RightDartPt, FRDartPt)
                    CircleMarking(FRDartPt)
                    AddLineBP(FRDartPt, CfWaistPt)
                    gdFWaistLength = LINELENGTH(FMidSideWaist, FLDartPt) + _
                                     LINELENGTH(FRDartPt, CfWaistPt)
            End Select

            gdEmpireFWaistLength = gdFWaistLength
            gdFStWaistLen = gdFWaistLength
            ' Sheath darts are added only for ULength 1 when the fin length is exactly 0 and more
            ' than one dart is requested. For ULength 1, GetEmpireFinLength gives -Blousing or
            ' plus or minus the depth, so this holds only when that amount is 0.
            If udtStyle.ULength = 1 And FrontFinLength = 0 Then
                If udtStyle.NumFTorsoDarts > 1 Then
                    SheathFrontWaistDarts()
                End If
            End If
            gdpEmpireFRDart.X = FRDartPt.X
            gdpEmpireFRDart.Y = FRDartPt.Y
            gdpEmpireFLDart.X = FLDartPt.X
            gdpEmpireFLDart.Y = FLDartPt.Y
    End Sub
    ''' <summary>
    ''' Back princess counterpart: centre back panel on layer 104 and side back panel on layer 105.
    ''' Points are lowered by Blousing and mirrored about centre back for body side 1. Dart legs run
    ''' to the apex BUDartPoint except in the Strapless style.
    ''' </summary>
    Friend Sub EmpirePrincessBackWaistline()

        Dim BackCenterAt As Double = 0

        Dim BRDartPt As New Point2d, BLDartPt As New Point2d
        ' BackCenterAt is two thirds of udtMeas.Cf. Example: a Cf of 12 gives 8.
        BackCenterAt = udtMeas.Cf / 3 * 2

        GetEmpireFinLength(FrontFinLength, BackFinLength)
            GetBackDartPoint(BUDartPoint, BLDartPoint)
            Select Case giBBodySide
                Case 0
                    BMidSideWaist.X = gdpBSideWaist.X
                    BMidSideWaist.Y = gdpBSideWaist.Y - udtSetting.Blousing
                    BRDartPt.X = gdpEmpireBRDart.X
                    BRDartPt.Y = gdpEmpireBRDart.Y - udtSetting.Blousing
                    BLDartPt.X = gdpEmpireBLDart.X
                    BLDartPt.Y = gdpEmpireBLDart.Y - udtSetting.Blousing
                Case 1
                    ' Unlike EmpireBackWaistline, this routine does not store the mirrored side X
                    ' back into gdpBSideWaist.
                    BMidSideWaist.X = -(gdBodyWidth - Math.Abs(gdpBSideWaist.X) + gdBodyWidth)
                    BMidSideWaist.Y = gdpBSideWaist.Y - udtSetting.Blousing
                    BRDartPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBRDart.X) + gdBodyWidth)
                    BRDartPt.Y = gdpEmpireBRDart.Y - udtSetting.Blousing
                    BLDartPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBLDart.X) + gdBodyWidth)
                    BLDartPt.Y = gdpEmpireBLDart.Y - udtSetting.Blousing
            End Select
            Select Case udtStyle.BWaistStyle
                Case 1
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = BackFinLength
                    gActiveCAD.SetLayer(-1, 104)
                    gActiveCAD.SetColor(-1, colUBack)
                    AddLineBP(CbWaistPt, BLDartPt)
                    ' Non-strapless styles draw a dart leg from each opening point up to the apex,
                    ' the left one on the centre back layer and the right one on the side back
                    ' layer.
                    If udtStyleText.UStyle <> "Strapless" Then
                        AddLineBP(BUDartPoint, BLDartPt)
                    End If
                    gActiveCAD.SetLayer(-1, 105)
                    gActiveCAD.SetColor(-1, colUSBack)
                    If udtStyleText.UStyle <> "Strapless" Then
                        AddLineBP(BUDartPoint, BRDartPt)
                    End If
                    AddLineBP(BRDartPt, BMidSideWaist)
                    gdBWaistLength = LINELENGTH(BRDartPt, BMidSideWaist) + LINELENGTH(CbWaistPt, BLDartPt)
                    gActiveCAD.SetLayer(-1, 104)
                    gActiveCAD.SetColor(-1, colUBack)
                Case 2, 3
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = BackFinLength
                    Locate(BUDartPoint, BLDartPt, 10, BLDartPt)
                    FindInt(BUDartPoint, BLDartPt, BMidSideWaist, CbWaistPt, BLDartPt)
                    LegLength = LINELENGTH(BUDartPoint, BLDartPt)
                    Locate(BUDartPoint, BRDartPt, LegLength, BRDartPt)
                    gActiveCAD.SetLayer(-1, 105)
                    gActiveCAD.SetColor(-1, colUSBack)
                    Select Case udtStyle.StyleName
                        Case "19th Mid Gown 2"
                            ' For this named style the side seam is an arc through a point 0.25
                            ' left of the side point, mirroring the front's +0.25.
                            dpP0.X = BMidSideWaist.X - 0.25
                            dpP0.Y = BMidSideWaist.Y
                            AddArcBP(BMidSideWaist, dpP0, BRDartPt)
                        Case Else
                            AddLineBP(BRDartPt, BMidSideWaist)
                    End Select
                    If udtStyleText.UStyle <> "Strapless" Then
                        AddLineBP(BRDartPt, BUDartPoint)
                    End If
                    ' Strapless instead joins each moved opening point to its stored global
                    ' position. The globals still hold their pre-call values because the
                    ' write-back happens only at the end of the routine.
                    If udtStyleText.UStyle = "Strapless" Then
                        AddLineBP(BRDartPt, gdpEmpireBRDart)
                    End If
                    gActiveCAD.SetLayer(-1, 104)
                    gActiveCAD.SetColor(-1, colUBack)
                    If udtStyleText.UStyle <> "Strapless" Then
                        AddLineBP(BLDartPt, BUDartPoint)
                    End If
                    If udtStyleText.UStyle = "Strapless" Then
                        AddLineBP(BLDartPt, gdpEmpireBLDart)
                    End If
                    AddLineBP(CbWaistPt, BLDartPt)
                    gdBWaistLength = LINELENGTH(BMidSideWaist, BRDartPt) + _
                                     LINELENGTH(BLDartPt, CbWaistPt)
            End Select
            gdEmpireBWaistLength = gdBWaistLength
            gdBStWaistLen = gdBWaistLength
            ' Same sheath rule as the front: ULength 1, a back fin length of exactly 0, and more
            ' than one back dart.
            If udtStyle.ULength = 1 And BackFinLength = 0 Then
                If udtStyle.NumBTorsoDarts > 1 Then
                    SheathBackWaistDarts()
                End If
            End If
            gdpEmpireBRDart.X = BRDartPt.X
            gdpEmpireBRDart.Y = BRDartPt.Y
            gdpEmpireBLDart.X = BLDartPt.X
            gdpEmpireBLDart.Y = BLDartPt.Y
    End Sub
    ''' <summary>
    ''' Draws the front dart between the opening points and the apex on the current layer; Katori
    ''' Blouse Center switches to layer 101 first. Garment types 3 and 5 with ULength 2 or 3 always
    ''' get straight legs. Other cases follow FDartShape: 2 draws one arc across the opening instead
    ''' of legs, 1 draws curved legs, and any other value draws straight legs. Both leg styles also
    ''' draw the centre line from WaistDartCenter to the apex.
    ''' </summary>
    Friend Sub EmpireFrontWaistDarts(ByVal FUDartPoint As Point2d, ByVal WaistRightDart As Point2d,
                                     ByVal WaistLeftDart As Point2d)

        Select Case udtStyleText.UStyle
            Case "Katori Blouse Center"
                gActiveCAD.SetLayer(-1, 101)
                gActiveCAD.SetColor(-1, colUCFront)
        End Select
        ' WaistDartCenter is a module field, overwritten on each call.
        WaistDartCenter = LocateMid1(WaistRightDart, WaistLeftDart)
        Select Case giGarmentType
            Case 3, 5
                Select Case udtStyle.ULength
                    Case 2, 3
                        DrawWaistDartLeg(FUDartPoint, WaistRightDart)
                        DrawWaistDartLeg(FUDartPoint, WaistLeftDart)
                        DrawDartLeg(WaistDartCenter, FUDartPoint)
                    Case Else
                        Select Case udtStyle.FDartShape
                            Case 2
                                ' The arc's middle point is WaistDartCenter moved by -0.25 along
                                ' its line toward FUDartPoint. The arc then runs from the left
                                ' point through that point to the right point.
                                Locate(WaistDartCenter, FUDartPoint, -0.25, WaistDartCenter)
                                AddArcBP(WaistLeftDart, WaistDartCenter, WaistRightDart)
                            Case 1
                                ' Each curved leg bends through its leg midpoint shifted 0.25 in
                                ' X: toward +X for the right leg and toward -X for the left. dpP2
                                ' is reused for both legs.
                                LocateMid(WaistRightDart, FUDartPoint, dpP2)
                                dpP2.X = dpP2.X + 0.25
                                DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistRightDart)
                                LocateMid(WaistLeftDart, FUDartPoint, dpP2)
                                dpP2.X = dpP2.X - 0.25
                                DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistLeftDart)
                                DrawDartLeg(WaistDartCenter, FUDartPoint)
                            Case Else
                                DrawWaistDartLeg(FUDartPoint, WaistRightDart)
                                DrawWaistDartLeg(FUDartPoint, WaistLeftDart)
                                DrawDartLeg(WaistDartCenter, FUDartPoint)
                        End Select
                End Select
            ' All other garment types skip the length check and go straight to the FDartShape
            ' choice, with the same three drawings as above.
            Case Else
                Select Case udtStyle.FDartShape
                    Case 2
                        Locate(WaistDartCenter, FUDartPoint, -0.25, WaistDartCenter)
                        AddArcBP(WaistLeftDart, WaistDartCenter, WaistRightDart)
                    Case 1
                        LocateMid(WaistRightDart, FUDartPoint, dpP2)
                        dpP2.X = dpP2.X + 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistRightDart)
                        LocateMid(WaistLeftDart, FUDartPoint, dpP2)
                        dpP2.X = dpP2.X - 0.25
                        DrawCurvedUpperDartLeg(FUDartPoint, dpP2, WaistLeftDart)
                        DrawDartLeg(WaistDartCenter, FUDartPoint)
                    Case Else
                        DrawWaistDartLeg(FUDartPoint, WaistRightDart)
                        DrawWaistDartLeg(FUDartPoint, WaistLeftDart)
                        DrawDartLeg(WaistDartCenter, FUDartPoint)
                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Back darts are always straight: a leg from the apex to each opening point plus the centre
    ''' line from the opening midpoint. They are drawn on the current layer with DrawDartLeg rather
    ''' than DrawWaistDartLeg.
    ''' </summary>
    Friend Sub EmpireBackWaistDarts(ByVal BUDartPoint As Point2d, ByVal WaistRightDart As Point2d, _
                                    ByVal WaistLeftDart As Point2d)

        WaistDartCenter = LocateMid1(WaistLeftDart, WaistRightDart)
        DrawDartLeg(BUDartPoint, WaistRightDart)
        DrawDartLeg(BUDartPoint, WaistLeftDart)
        DrawDartLeg(WaistDartCenter, BUDartPoint)

    End Sub
    ''' <summary>
    ''' Follows the same steps as EmpireFrontWaistline: layer 100, fin length from
    ''' GetEmpireFinLength, mirroring for body side 1, a straight or re-cut seam, darts chosen by
    ''' ULength, and write-back of both opening points.
    ''' </summary>
    Friend Sub EmpireRightFrontWaistline()

        Dim FRDartPt As New Point2d, FLDartPt As New Point2d
        Dim DartLength As Double = 0

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Select Case giFBodySide
            Case 0
                FMidSideWaist.X = gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRDartPt.X = gdpEmpireFRDart.X
                FRDartPt.Y = gdpEmpireFRDart.Y
                FLDartPt.X = gdpEmpireFLDart.X
                FLDartPt.Y = gdpEmpireFLDart.Y
            Case 1
                FMidSideWaist.X = -gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRDartPt.X = -gdpEmpireFRDart.X
                FRDartPt.Y = gdpEmpireFRDart.Y
                FLDartPt.X = -gdpEmpireFLDart.X
                FLDartPt.Y = gdpEmpireFLDart.Y
        End Select
        DartLength = LINELENGTH(FRDartPt, FLDartPt)
        CfWaistPt.X = 0
        CfWaistPt.Y = FrontFinLength
        Select Case udtStyle.FWaistStyle
            Case 1
                If DartLength = 0 Then
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    AddLineBP(CfWaistPt, FRDartPt)
                    LegLength = LINELENGTH(CfWaistPt, FRDartPt)
                    AddLineBP(FLDartPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(FLDartPt, FMidSideWaist) + LegLength
                    AddLineBP(FLDartPt, FRDartPt)
                End If
            Case 2, 3
                If DartLength = 0 Then
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    CfWaistPt.X = 0
                    CfWaistPt.Y = FrontFinLength
                    ' Sloping-style re-cut: extend the right leg, intersect it with the
                    ' side-to-centre line, then cut the left leg to the same length.
                    Locate(FUDartPoint, FRDartPt, 10, FRDartPt)
                    FindInt(FUDartPoint, FRDartPt, FMidSideWaist, CfWaistPt, FRDartPt)
                    LegLength = LINELENGTH(FUDartPoint, FRDartPt)
                    Locate(FUDartPoint, FLDartPt, LegLength, FLDartPt)
                    AddLineBP(FMidSideWaist, FLDartPt)
                    AddLineBP(FRDartPt, CfWaistPt)
                    AddLineBP(FLDartPt, FRDartPt)
                    gdFWaistLength = LINELENGTH(FMidSideWaist, FLDartPt) + _
                                     LINELENGTH(FRDartPt, CfWaistPt)
                End If
        End Select
        gdEmpireFWaistLength = gdFWaistLength
        gdFStWaistLen = gdFWaistLength
        ' ULength 1 takes sheath darts; other lengths take empire darts, both only when
        ' NumFTorsoDarts is positive.
        If udtStyle.ULength = 1 Then
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
        Else
            If udtStyle.NumFTorsoDarts > 0 Then
                EmpireFrontWaistDarts(FUDartPoint, FRDartPt, FLDartPt)
            End If
        End If
        gdpEmpireFRDart.X = FRDartPt.X
        gdpEmpireFRDart.Y = FRDartPt.Y
        gdpEmpireFLDart.X = FLDartPt.X
        gdpEmpireFLDart.Y = FLDartPt.Y

    End Sub
    ''' <summary>
    ''' Front seam with the centre-front height given by the caller. The parameter hides the module
    ''' field, and GetEmpireFinLength is not called here, so the style codes are read exactly as
    ''' stored. Only FWaistStyle 1 and 2 draw a seam. The apex is lowered by UFDartLength, and darts
    ''' are drawn for any ULength when NumFTorsoDarts is positive.
    ''' </summary>
    Friend Sub EmpireSariFrontWaistline(ByVal FrontFinLength As Double)

        Dim FRDartPt As New Point2d, FLDartPt As New Point2d
        Dim DartLength As Double = 0

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Select Case giFBodySide
            Case 0
                FMidSideWaist.X = gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRDartPt.X = gdpEmpireFRDart.X
                FRDartPt.Y = gdpEmpireFRDart.Y
                FLDartPt.X = gdpEmpireFLDart.X
                FLDartPt.Y = gdpEmpireFLDart.Y
            Case 1
                FMidSideWaist.X = -gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRDartPt.X = -gdpEmpireFRDart.X
                FRDartPt.Y = gdpEmpireFRDart.Y
                FLDartPt.X = -gdpEmpireFLDart.X
                FLDartPt.Y = gdpEmpireFLDart.Y
        End Select
        DartLength = LINELENGTH(FRDartPt, FLDartPt)
        CfWaistPt.X = 0
        CfWaistPt.Y = FrontFinLength
        ' The apex drop affects only the dart drawn below. Example: an apex Y of 5 with
        ' UFDartLength 1.5 puts the dart point at Y 3.5.
        FUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength
        Select Case udtStyle.FWaistStyle
            Case 1
                If DartLength = 0 Then
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    AddLineBP(CfWaistPt, FRDartPt)
                    ' gdEmpireFWaistLength is built up segment by segment and then copied into
                    ' gdFWaistLength.
                    gdEmpireFWaistLength = LINELENGTH(CfWaistPt, FRDartPt)
                    AddLineBP(FLDartPt, FMidSideWaist)
                    gdEmpireFWaistLength += LINELENGTH(FLDartPt, FMidSideWaist)
                    gdFWaistLength = gdEmpireFWaistLength
                    AddLineBP(FLDartPt, FRDartPt)
                End If
            Case 2
                If DartLength = 0 Then
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    AddLineBP(FMidSideWaist, FLDartPt)
                    ' Style 2 curves the centre-front segment. The arc runs from the right point
                    ' through dpP0, which is offset 0.25 in X with the sign following the body
                    ' side, so the bulge mirrors with the piece.
                    Select Case giFBodySide
                        Case 1
                            dpP0.X = FRDartPt.X - 0.25
                        Case Else
                            dpP0.X = FRDartPt.X + 0.25
                    End Select
                    dpP0.Y = FRDartPt.Y
                    AddArcBP(FRDartPt, dpP0, CfWaistPt)
                    AddLineBP(FLDartPt, FRDartPt)
                    ' The curved part is measured with LENGTHOFARC, so the total follows the arc
                    ' rather than its chord.
                    gdEmpireFWaistLength = LINELENGTH(FMidSideWaist, FLDartPt) + _
                                           LENGTHOFARC(FRDartPt, dpP0, CfWaistPt)
                    gdFWaistLength = gdEmpireFWaistLength
                End If
        End Select
        gdFStWaistLen = gdFWaistLength
        If udtStyle.NumFTorsoDarts > 0 Then
            EmpireFrontWaistDarts(FUDartPoint, FRDartPt, FLDartPt)
        End If
        gdpEmpireFRDart.X = FRDartPt.X
        gdpEmpireFRDart.Y = FRDartPt.Y
        gdpEmpireFLDart.X = FLDartPt.X
        gdpEmpireFLDart.Y = FLDartPt.Y

    End Sub
    ''' <summary>
    ''' Back counterpart with a caller-supplied centre-back height. Only BWaistStyle 1 and 2 draw a
    ''' seam, and lengths go to gdEmpireBWaistLength. Darts are drawn for any ULength when
    ''' NumBTorsoDarts is positive.
    ''' </summary>
    Friend Sub EmpireSariBackWaistline(ByVal BackFinLength As Double)

        Dim BRDartPt As New Point2d, BLDartPt As New Point2d
        Dim DartLength As Double = 0

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        Select Case giBBodySide
            Case 0
                BMidSideWaist.X = gdpBSideWaist.X
                BMidSideWaist.Y = gdpBSideWaist.Y
                BRDartPt.X = gdpEmpireBRDart.X
                BRDartPt.Y = gdpEmpireBRDart.Y
                BLDartPt.X = gdpEmpireBLDart.X
                BLDartPt.Y = gdpEmpireBLDart.Y
            Case 1
                BMidSideWaist.X = -(gdBodyWidth - Math.Abs(gdpBSideWaist.X) + gdBodyWidth)
                BMidSideWaist.Y = gdpBSideWaist.Y
                BRDartPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBRDart.X) + gdBodyWidth)
                BRDartPt.Y = gdpEmpireBRDart.Y
                BLDartPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBLDart.X) + gdBodyWidth)
                BLDartPt.Y = gdpEmpireBLDart.Y
        End Select
        DartLength = LINELENGTH(BRDartPt, BLDartPt)
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength
        Select Case udtStyle.BNeckline
            ' This list adds code 35 to the plain back routine's list. With ULength 2 or 3, these
            ' codes draw one straight seam from centre back to side.
            Case 26, 28, 35, 36, 46
                If udtStyle.ULength = 3 Or udtStyle.ULength = 2 Then
                    DartLength = 0
                End If
        End Select
        Select Case udtStyle.BWaistStyle
            Case 1
                If DartLength = 0 Then
                    AddLineBP(CbWaistPt, BMidSideWaist)
                    gdEmpireBWaistLength = LINELENGTH(CbWaistPt, BMidSideWaist)
                Else
                    AddLineBP(CbWaistPt, BLDartPt)
                    AddLineBP(BRDartPt, BMidSideWaist)
                    AddLineBP(BRDartPt, BLDartPt)
                    gdEmpireBWaistLength = LINELENGTH(BRDartPt, BMidSideWaist) + LINELENGTH(CbWaistPt, BLDartPt)
                End If
            Case 2
                If DartLength = 0 Then
                    AddLineBP(CbWaistPt, BMidSideWaist)
                    gdEmpireBWaistLength = LINELENGTH(CbWaistPt, BMidSideWaist)
                Else
                    AddLineBP(BMidSideWaist, BRDartPt)
                    ' The arc bend point is 0.25 off the left opening point. Its sign is chosen by
                    ' body side and is reversed relative to the front Sari routine.
                    Select Case giBBodySide
                        Case 1
                            dpP0.X = BLDartPt.X + 0.25
                        Case Else
                            dpP0.X = BLDartPt.X - 0.25
                    End Select
                    dpP0.Y = BLDartPt.Y
                    AddArcBP(CbWaistPt, dpP0, BLDartPt)
                    ' The arc length is held in LegLength and added to the straight side segment.
                    LegLength = LENGTHOFARC(CbWaistPt, dpP0, BLDartPt)
                    AddLineBP(BLDartPt, BRDartPt)
                    gdEmpireBWaistLength = LINELENGTH(BMidSideWaist, BRDartPt) + LegLength
                End If
        End Select
        gdBStWaistLen = gdBWaistLength
        If udtStyle.NumBTorsoDarts > 0 Then
            EmpireBackWaistDarts(BUDartPoint, BRDartPt, BLDartPt)
        End If
        gdpEmpireBRDart.X = BRDartPt.X
        gdpEmpireBRDart.Y = BRDartPt.Y
        gdpEmpireBLDart.X = BLDartPt.X
        gdpEmpireBLDart.Y = BLDartPt.Y

    End Sub
    ''' <summary>
    ''' Princess variant with a caller-supplied height. It draws only the waist segments, with no
    ''' dart legs, princess lines or circle marks. When giComponentFlag is 2 it uses the front
    ''' facing layers 129 and 177; otherwise it uses the upper front layers 100 and 102. Points are
    ''' taken as stored, with no Blousing drop.
    ''' </summary>
    Friend Sub EmpireSariPrincessFrontWaistline(ByVal FrontFinLength As Double, ByVal LeftDartPt As Point2d,
                                                ByVal RightDartPt As Point2d)

        Dim FRDartPt As New Point2d, FLDartPt As New Point2d

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Select Case giFBodySide
            Case 0
                FMidSideWaist.X = gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRDartPt.X = gdpEmpireFRDart.X
                FRDartPt.Y = gdpEmpireFRDart.Y
                FLDartPt.X = gdpEmpireFLDart.X
                FLDartPt.Y = gdpEmpireFLDart.Y
            Case 1
                FMidSideWaist.X = -gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y
                FRDartPt.X = -gdpEmpireFRDart.X
                FRDartPt.Y = gdpEmpireFRDart.Y
                FLDartPt.X = -gdpEmpireFLDart.X
                FLDartPt.Y = gdpEmpireFLDart.Y
        End Select
        CfWaistPt.X = 0
        CfWaistPt.Y = FrontFinLength
        Select Case udtStyle.FWaistStyle
            Case 1
                Select Case giComponentFlag
                    Case 2
                        gActiveCAD.SetLayer(-1, 129)
                        gActiveCAD.SetColor(-1, colFacingFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select
                ' In style 1 the centre segment goes on the centre layer and the side segment on
                ' the side layer. The length adds both and skips the opening.
                AddLineBP(CfWaistPt, FRDartPt)
                Select Case giComponentFlag
                    Case 2
                        gActiveCAD.SetLayer(-1, 177)
                        gActiveCAD.SetColor(-1, colFacingSideFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)
                End Select
                AddLineBP(FLDartPt, FMidSideWaist)
                gdEmpireFWaistLength = LINELENGTH(FLDartPt, FMidSideWaist) + _
                                       LINELENGTH(CfWaistPt, FRDartPt)
                ' Style 1 ends back on layer 100. Style 2 ends on whichever centre layer was
                ' chosen for its arc.
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
            Case 2
                Select Case giComponentFlag
                    Case 2
                        gActiveCAD.SetLayer(-1, 177)
                        gActiveCAD.SetColor(-1, colFacingSideFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 102)
                        gActiveCAD.SetColor(-1, colUSFront)
                End Select
                AddLineBP(FMidSideWaist, FLDartPt)
                Select Case giComponentFlag
                    Case 2
                        gActiveCAD.SetLayer(-1, 129)
                        gActiveCAD.SetColor(-1, colFacingFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, 100)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select
                ' The arc bend point is always 0.25 toward +X from the right point, whatever the
                ' body side.
                dpP0.X = FRDartPt.X + 0.25
                dpP0.Y = FRDartPt.Y
                AddArcBP(FRDartPt, dpP0, CfWaistPt)
                gdEmpireFWaistLength = LINELENGTH(FMidSideWaist, FLDartPt) + _
                                       LENGTHOFARC(FRDartPt, dpP0, CfWaistPt)
        End Select
        gdFStWaistLen = gdFWaistLength
        gdpEmpireFRDart.X = FRDartPt.X
        gdpEmpireFRDart.Y = FRDartPt.Y
        gdpEmpireFLDart.X = FLDartPt.X
        gdpEmpireFLDart.Y = FLDartPt.Y

    End Sub
    ''' <summary>
    ''' Back princess variant with a caller-supplied height. It uses the facing layers 139 and 178
    ''' when giComponentFlag is 2, and 104 and 105 otherwise. Both styles draw dart legs to
    ''' BUDartPoint. Styles 2 and 3 also join each opening point to its stored global position and
    ''' curve the centre-back segment.
    ''' </summary>
    Friend Sub EmpireSariPrincessBackWaistline(ByVal BackFinLength As Double)

        Dim BRDartPt As New Point2d, BLDartPt As New Point2d

        GetBackDartPoint(BUDartPoint, BLDartPoint)
        Select Case giBBodySide
            Case 0
                BMidSideWaist.X = gdpBSideWaist.X
                BMidSideWaist.Y = gdpBSideWaist.Y
                BRDartPt.X = gdpEmpireBRDart.X
                BRDartPt.Y = gdpEmpireBRDart.Y
                BLDartPt.X = gdpEmpireBLDart.X
                BLDartPt.Y = gdpEmpireBLDart.Y
            Case 1
                BMidSideWaist.X = -(gdBodyWidth - Math.Abs(gdpBSideWaist.X) + gdBodyWidth)
                BMidSideWaist.Y = gdpBSideWaist.Y
                BRDartPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBRDart.X) + gdBodyWidth)
                BRDartPt.Y = gdpEmpireBRDart.Y
                BLDartPt.X = -(gdBodyWidth - Math.Abs(gdpEmpireBLDart.X) + gdBodyWidth)
                BLDartPt.Y = gdpEmpireBLDart.Y
        End Select
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength
        Select Case udtStyle.BWaistStyle
            Case 1
                Select Case giComponentFlag
                    Case 2
                        gActiveCAD.SetLayer(-1, 139)
                        gActiveCAD.SetColor(-1, colFacingBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                End Select
                AddLineBP(CbWaistPt, BLDartPt)
                AddLineBP(BUDartPoint, BLDartPt)
                Select Case giComponentFlag
                    Case 2
                        gActiveCAD.SetLayer(-1, 178)
                        gActiveCAD.SetColor(-1, colFacingSideBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                End Select
                AddLineBP(BUDartPoint, BRDartPt)
                AddLineBP(BRDartPt, BMidSideWaist)
                gdEmpireBWaistLength = LINELENGTH(BRDartPt, BMidSideWaist) + _
                                              LINELENGTH(CbWaistPt, BLDartPt)
                ' Style 1 restores layer 104. The style 2 and 3 branch ends on the centre back
                ' layer that was chosen for its arc.
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
            Case 2, 3
                Select Case giComponentFlag
                    Case 2
                        gActiveCAD.SetLayer(-1, 178)
                        gActiveCAD.SetColor(-1, colFacingSideBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, 105)
                        gActiveCAD.SetColor(-1, colUSBack)
                End Select
                AddLineBP(BRDartPt, BMidSideWaist)
                AddLineBP(BRDartPt, BUDartPoint)
                AddLineBP(BRDartPt, gdpEmpireBRDart)
                Select Case giComponentFlag
                    Case 2
                        gActiveCAD.SetLayer(-1, 139)
                        gActiveCAD.SetColor(-1, colFacingBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, 104)
                        gActiveCAD.SetColor(-1, colUBack)
                End Select
                AddLineBP(BLDartPt, BUDartPoint)
                AddLineBP(BLDartPt, gdpEmpireBLDart)
                ' The centre-back arc bends 0.25 toward -X from the left point, whatever the body
                ' side.
                dpP0.X = BLDartPt.X - 0.25
                dpP0.Y = BLDartPt.Y
                AddArcBP(CbWaistPt, dpP0, BLDartPt)
                LegLength = LENGTHOFARC(CbWaistPt, dpP0, BLDartPt)
                gdEmpireBWaistLength = LINELENGTH(BMidSideWaist, BRDartPt) + LegLength
        End Select
        gdBStWaistLen = gdBWaistLength
        gdpEmpireBRDart.X = BRDartPt.X
        gdpEmpireBRDart.Y = BRDartPt.Y
        gdpEmpireBLDart.X = BLDartPt.X
        gdpEmpireBLDart.Y = BLDartPt.Y

    End Sub
    ''' <summary>
    ''' Front seam for a Katori-style layout. The caller-supplied CenterWaistPt splits the side
    ''' portion: the left opening point to CenterWaistPt stays on layer 100, and CenterWaistPt to
    ''' the side goes on layer 102. The length still runs directly from the left opening point to
    ''' the side. Darts are always drawn afterwards on layer 100, and only the right opening point
    ''' is written back.
    ''' </summary>
    Friend Sub EmpireSariKatoriFrontWaistline(ByVal FrontFinLength As Double,
                                              ByVal CenterWaistPt As Point2d, _
                                              ByVal FSideWaist As Point2d, ByVal WaistLeftDart As Point2d)

        Dim WaistRightDart As New Point2d

        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Select Case giFBodySide
            Case 0
                FMidSideWaist.X = FSideWaist.X
                FMidSideWaist.Y = FSideWaist.Y
                WaistRightDart.X = gdpEmpireFRDart.X
            Case 1
                FMidSideWaist.X = -FSideWaist.X
                FMidSideWaist.Y = FSideWaist.Y
                WaistRightDart.X = -gdpEmpireFRDart.X
        End Select
        WaistRightDart.Y = gdpEmpireFRDart.Y
        CfWaistPt.X = 0
        CfWaistPt.Y = FrontFinLength
        Select Case udtStyle.FWaistStyle
            Case 1
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                AddLineBP(CfWaistPt, WaistRightDart)
                AddLineBP(WaistLeftDart, CenterWaistPt)
                AddLineBP(WaistLeftDart, WaistRightDart)
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)
                AddLineBP(CenterWaistPt, FMidSideWaist)
                gdEmpireFWaistLength = LINELENGTH(WaistLeftDart, FMidSideWaist) + _
                                       LINELENGTH(CfWaistPt, WaistRightDart)
            Case 2, 3
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                ' Styles 2 and 3 replace the centre-front line with an arc bent 0.25 toward +X
                ' from the right point. Its arc length enters the total.
                dpP0.X = WaistRightDart.X + 0.25
                dpP0.Y = WaistRightDart.Y
                AddArcBP(WaistRightDart, dpP0, CfWaistPt)
                AddLineBP(WaistLeftDart, WaistRightDart)
                AddLineBP(CenterWaistPt, WaistLeftDart)
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)
                AddLineBP(FMidSideWaist, CenterWaistPt)
                gdEmpireFWaistLength = LINELENGTH(FMidSideWaist, WaistLeftDart) + _
                                       LENGTHOFARC(WaistRightDart, dpP0, CfWaistPt)
        End Select
        gdFStWaistLen = gdFWaistLength
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        EmpireFrontWaistDarts(FUDartPoint, WaistRightDart, WaistLeftDart)
        gdpEmpireFRDart.X = WaistRightDart.X
        gdpEmpireFRDart.Y = WaistRightDart.Y

    End Sub
    ''' <summary>
    ''' Waist-dart layout where the caller supplies both FSideWaist and FMidSideWaist; the
    ''' FMidSideWaist parameter hides the module field. The seam is drawn to FMidSideWaist on layer
    ''' 101, and the remaining piece from FMidSideWaist to FSideWaist on layer 100. The length,
    ''' however, is measured from the left opening point to FSideWaist. The height comes from
    ''' GetEmpireFinLength, not from an argument.
    ''' </summary>
    Friend Sub EmpireSariFrontWaistlineForWaistDart(ByVal FSideWaist As Point2d, _
                                                    ByVal FMidSideWaist As Point2d, ByVal WaistLeftDart As Point2d)

        Dim WaistRightDart As New Point2d

        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Select Case giFBodySide
            Case 0
                WaistRightDart.X = gdpEmpireFRDart.X
            Case 1
                WaistRightDart.X = -gdpEmpireFRDart.X
        End Select
        WaistRightDart.Y = gdpEmpireFRDart.Y
        WaistLeftDart.Y = WaistLeftDart.Y
        CfWaistPt.X = 0
        CfWaistPt.Y = FrontFinLength
        Select Case udtStyle.FWaistStyle
            Case 1
                gActiveCAD.SetLayer(-1, 101)
                gActiveCAD.SetColor(-1, colUCFront)
                AddLineBP(CfWaistPt, WaistRightDart)
                LegLength = LINELENGTH(CfWaistPt, WaistRightDart)
                AddLineBP(WaistLeftDart, FMidSideWaist)
                ' The measured length uses FSideWaist, so it spans the layer 101 segment and the
                ' layer 100 extension as one straight distance.
                gdFWaistLength = LINELENGTH(WaistLeftDart, FSideWaist) + LegLength
                AddLineBP(WaistLeftDart, WaistRightDart)
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                AddLineBP(FSideWaist, FMidSideWaist)
            Case 2
                CfWaistPt.X = 0
                CfWaistPt.Y = FrontFinLength
                ' Style 2 re-cuts the legs against the line from the caller's FMidSideWaist to
                ' centre front. It then draws the centre-front part as an arc bent 0.25 toward +X
                ' from the right point.
                Locate(FUDartPoint, WaistRightDart, 10, WaistRightDart)
                FindInt(FUDartPoint, WaistRightDart, FMidSideWaist, CfWaistPt, WaistRightDart)
                LegLength = LINELENGTH(FUDartPoint, WaistRightDart)
                Locate(FUDartPoint, WaistLeftDart, LegLength, WaistLeftDart)
                gActiveCAD.SetLayer(-1, 101)
                gActiveCAD.SetColor(-1, colUCFront)
                dpP0.X = WaistRightDart.X + 0.25
                dpP0.Y = WaistRightDart.Y
                AddArcBP(WaistRightDart, dpP0, CfWaistPt)
                AddLineBP(FMidSideWaist, WaistLeftDart)
                AddLineBP(WaistLeftDart, WaistRightDart)
                gdFWaistLength = LINELENGTH(FSideWaist, WaistLeftDart) + LINELENGTH(WaistRightDart, CfWaistPt)

                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                AddLineBP(FSideWaist, FMidSideWaist)
        End Select
        ' Both length globals take gdFWaistLength. The dart is drawn whatever NumFTorsoDarts
        ' holds, and only the right opening point is stored back.
        gdEmpireFWaistLength = gdFWaistLength
        gdFStWaistLen = gdFWaistLength
        EmpireFrontWaistDarts(FUDartPoint, WaistRightDart, WaistLeftDart)
        gdpEmpireFRDart.X = WaistRightDart.X
        gdpEmpireFRDart.Y = WaistRightDart.Y

    End Sub
End Module
