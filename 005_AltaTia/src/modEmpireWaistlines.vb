''' <summary>
''' Draws the front and back waistlines of an empire-style bodice into the active CAD drawing,
''' computes their lengths and moves the waist dart endpoints onto the new waistline. Each waistline
''' routine first calls GetEmpireFinLength to get the center front or back height and
''' GetFront/BackDartPoint to get the dart apex. It then mirrors the side and dart points for the
''' chosen body side, lowers them by the blousing allowance, draws the segments and stores the waist
''' length in several globals. Last, it adds either sheath or empire darts and writes the final dart
''' leg points back to the gdpEmpire*Dart globals. Those globals are read and then overwritten, so
''' each call starts from the previous call's lowered points.
''' </summary>
Module modEmpireWaistlines

    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    ''' <summary>
    ''' Midpoint between the two dart leg ends; overwritten by each dart routine before it draws the
    ''' dart's center line.
    ''' </summary>
    Private WaistDartCenter As Point2d
    ''' <summary>
    ''' Center front (X = 0) and center back (X = -gdBodyWidth) waist points, with Y set to the fin
    ''' length for that side.
    ''' </summary>
    Private CfWaistPt As Point2d
    Private CbWaistPt As Point2d
    ''' <summary>
    ''' Heights of the center front and back waist points; filled by GetEmpireFinLength, which takes
    ''' these module fields ByRef from every caller.
    ''' </summary>
    Private FrontFinLength As Double
    Private BackFinLength As Double
    ''' <summary>
    ''' Shared scratch value: sometimes a dart leg length reused to size the second leg, sometimes
    ''' one waist segment added into a waist length.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' Side waist points after mirroring for the body side and lowering by the blousing allowance.
    ''' </summary>
    Private FMidSideWaist As Point2d
    Private BMidSideWaist As Point2d
    ''' <summary>
    ''' Upper and lower dart apex points from GetFrontDartPoint and GetBackDartPoint; only the upper
    ''' apexes are used here.
    ''' </summary>
    Private FUDartPoint As Point2d
    Private FLDartPoint As Point2d
    Private BUDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private P0 As Point2d
    Private P1 As Point2d

    ''' <summary>
    ''' Picks the center front and back waist heights from the skirt length and waist styles; a
    ''' style outside 1 to 3 leaves the caller's previous value unchanged.
    ''' </summary>
    Friend Sub GetEmpireFinLength(ByRef FrontFinLength As Double, ByRef BackFinLength As Double)
        ' A waist style of 0 is stored back into udtStyle as 1 (straight), so callers that read
        ' the style afterwards see the default too.
        If udtStyle.FWaistStyle = 0 Then udtStyle.FWaistStyle = 1
        If udtStyle.BWaistStyle = 0 Then udtStyle.BWaistStyle = 1

        ' Example for ULength 3 with FWaistStyle 2, RaiseWaist 1.5 and CfWaistDepth 0.5:
        ' FrontFinLength = 1.5 + 0.5 = 2.0; with style 3 it would be 1.0.
        Select Case udtStyle.ULength
            Case 3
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

            ' Short skirts ignore the waist styles and put both centers at the raised waist.
            Case 2  'SHORT SKIRTS
                FrontFinLength = udtSetting.RaiseWaist
                BackFinLength = udtSetting.RaiseWaist

            ' Other lengths measure from the natural waist: style 1 sits below it by the blousing
            ' amount, while styles 2 and 3 move up or down by the center depth.
            Case Else
                Select Case udtStyle.FWaistStyle
                    Case 1
                        FrontFinLength = -udtSetting.Blousing
                    Case 2
                        FrontFinLength = udtSetting.CfWaistDepth
                    Case 3
                        FrontFinLength = -udtSetting.CfWaistDepth
                End Select

                Select Case udtStyle.BWaistStyle
                    Case 1
                        BackFinLength = -udtSetting.Blousing
                    Case 2
                        BackFinLength = udtSetting.CbWaistDepth
                    Case 3
                        BackFinLength = -udtSetting.CbWaistDepth
                End Select

                ' A belted front or back replaces the style result completely, whatever the style
                ' was.
                If udtStyle.BeltedFront = True Then FrontFinLength = udtSetting.KickPleatHeight + udtSetting.RaiseWaist
                If udtStyle.BeltedBack = True Then BackFinLength = udtSetting.KickPleatHeight + udtSetting.RaiseWaist
        End Select
    End Sub

    Friend Sub EmpireFrontWaistline()
        Dim WaistRightDart As Point2d
        Dim WaistLeftDart As Point2d
        Dim Dist As Double

        ' Front waist goes on layer 100 in the upper front color.
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' BackFinLength is also computed here but only FrontFinLength is used by the front
        ' routines.
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        ' Right side keeps X as stored, and the left side negates X to mirror about center front
        ' at X = 0; both drop Y by the blousing allowance.
        Select Case giFBodySide
            Case 0
                'RIGHT SIDE
                FMidSideWaist.X = gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y - udtSetting.Blousing
                WaistRightDart.X = gdpEmpireFRDart.X
                WaistRightDart.Y = gdpEmpireFRDart.Y - udtSetting.Blousing
                WaistLeftDart.X = gdpEmpireFLDart.X
                WaistLeftDart.Y = gdpEmpireFLDart.Y - udtSetting.Blousing

            Case 1
                'LEFT SIDE
                FMidSideWaist.X = -gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y - udtSetting.Blousing
                WaistRightDart.X = -gdpEmpireFRDart.X
                WaistRightDart.Y = gdpEmpireFRDart.Y - udtSetting.Blousing
                WaistLeftDart.X = -gdpEmpireFLDart.X
                WaistLeftDart.Y = gdpEmpireFLDart.Y - udtSetting.Blousing
        End Select
        ' A zero distance means the two leg ends coincide, so there is no dart opening and the
        ' waist is drawn as one segment.
        Dist = LINELENGTH(WaistRightDart, WaistLeftDart)
        ' The center front point is fixed at X = 0 with height FrontFinLength, so its Y is
        ' independent of the blousing drop applied to the side.
        CfWaistPt.X = 0
        CfWaistPt.Y = FrontFinLength
        Select Case udtStyle.FWaistStyle
            Case 1
                ' Straight waist style: the dart leg ends are used where they already are, without
                ' being moved onto a new line.
                If Dist = 0 Then   '(OR WAS THIS 5 FOR EMPIRE FRONTS????)
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    ' The waist is drawn in two pieces, center front to right leg and left leg to
                    ' side, so the dart opening is not counted in gdFWaistLength.
                    AddLineBP(CfWaistPt, WaistRightDart)
                    LegLength = LINELENGTH(CfWaistPt, WaistRightDart)
                    AddLineBP(WaistLeftDart, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(WaistLeftDart, FMidSideWaist) + LegLength
                    ' This segment closes the dart opening across the waist.
                    AddLineBP(WaistLeftDart, WaistRightDart)
                End If

            Case 2 To 3
                If Dist = 0 Then
                    AddLineBP(CfWaistPt, FMidSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FMidSideWaist)
                Else
                    CfWaistPt.X = 0
                    CfWaistPt.Y = FrontFinLength
                    ' Both calls write into WaistRightDart: Locate places it at distance 10 along
                    ' the apex direction, then FindInt replaces it with where that leg meets the
                    ' side-to-center-front waistline.
                    Locate(FUDartPoint, WaistRightDart, 10, WaistRightDart)
                    FindInt(FUDartPoint, WaistRightDart, FMidSideWaist, CfWaistPt, WaistRightDart)
                    LegLength = LINELENGTH(FUDartPoint, WaistRightDart)
                    ' The left leg is set to the same length from the apex as the right leg, so
                    ' the two dart legs match when sewn.
                    Locate(FUDartPoint, WaistLeftDart, LegLength, WaistLeftDart)
                    AddLineBP(FMidSideWaist, WaistLeftDart)
                    AddLineBP(WaistRightDart, CfWaistPt)
                    AddLineBP(WaistLeftDart, WaistRightDart)
                    ' Adds only the two waist segments; the dart opening between the legs is
                    ' excluded.
                    gdFWaistLength = LINELENGTH(FMidSideWaist, WaistLeftDart) + LINELENGTH(WaistRightDart, CfWaistPt)
                End If
        End Select
        ' The same length is kept in three globals for later use by other pattern pieces.
        gdEmpireFWaistLength = gdFWaistLength
        gdFStWaistLen = gdFWaistLength
        ' Full-length sheath styles whose center front stays at the natural waist use sheath darts
        ' instead of empire darts.
        If udtStyle.ULength = 1 And FrontFinLength = 0 Then
            If udtStyle.NumFTorsoDarts > 0 Then SheathFrontWaistDarts()
        Else
            ' Empire darts need both a dart count and a real opening; with Dist = 0 no dart is
            ' drawn.
            If udtStyle.NumFTorsoDarts > 0 And Dist > 0 Then
                'FIND THE CENTER OF FRONT WAIST DARTS AND DRAW THE LEGS
                EmpireFrontWaistDarts(FUDartPoint, WaistRightDart, WaistLeftDart)
            End If
        End If
        ' The moved and lowered leg points are saved, so later code sees the dart ends on the
        ' finished waistline.
        gdpEmpireFRDart.X = WaistRightDart.X
        gdpEmpireFRDart.Y = WaistRightDart.Y
        gdpEmpireFLDart.X = WaistLeftDart.X
        gdpEmpireFLDart.Y = WaistLeftDart.Y
    End Sub

    Friend Sub EmpireBackWaistline()
        Dim WaistRightDart As Point2d
        Dim WaistLeftDart As Point2d
        Dim Dist As Double

        ' Back waist goes on layer 104 in the upper back color.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        ' Center back lies at X = -gdBodyWidth, so the back mirrors about that line, not about X =
        ' 0.
        Select Case giBBodySide
            Case 0
                'RIGHT SIDE
                BMidSideWaist.X = gdpBSideWaist.X
                BMidSideWaist.Y = gdpBSideWaist.Y - udtSetting.Blousing
                WaistRightDart.X = gdpEmpireBRDart.X
                WaistRightDart.Y = gdpEmpireBRDart.Y - udtSetting.Blousing
                WaistLeftDart.X = gdpEmpireBLDart.X
                WaistLeftDart.Y = gdpEmpireBLDart.Y - udtSetting.Blousing

            ' Left side reflects X about -gdBodyWidth: with gdBodyWidth 10 and X = -3, -(10 - 3 +
            ' 10) = -17, which is 7 beyond center back on the opposite side; here only the dart
            ' points are mirrored, not the side waist.
            Case 1
                'LEFT SIDE
                BMidSideWaist.X = gdpBSideWaist.X
                BMidSideWaist.Y = gdpBSideWaist.Y - udtSetting.Blousing
                'BACK RIGHT SIDE SEAM IN TWO DART CASE
                WaistRightDart.X = -(gdBodyWidth - Math.Abs(gdpEmpireBRDart.X) + gdBodyWidth)
                WaistRightDart.Y = gdpEmpireBRDart.Y - udtSetting.Blousing
                WaistLeftDart.X = -(gdBodyWidth - Math.Abs(gdpEmpireBLDart.X) + gdBodyWidth)
                WaistLeftDart.Y = gdpEmpireBLDart.Y - udtSetting.Blousing
        End Select
        ' Same zero-opening test as the front.
        Dist = LINELENGTH(WaistRightDart, WaistLeftDart)
        ' Center back point sits at X = -gdBodyWidth and height BackFinLength.
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = BackFinLength
        Select Case udtStyle.BWaistStyle
            Case 1
                If Dist = 0 Then
                    AddLineBP(CbWaistPt, BMidSideWaist)
                    gdBWaistLength = LINELENGTH(CbWaistPt, BMidSideWaist)
                Else
                    ' On the back the left leg is nearer center back and the right leg nearer the
                    ' side, the reverse of the front.
                    AddLineBP(CbWaistPt, WaistLeftDart)
                    LegLength = LINELENGTH(CbWaistPt, WaistLeftDart)
                    AddLineBP(WaistRightDart, BMidSideWaist)
                    gdBWaistLength = LINELENGTH(WaistRightDart, BMidSideWaist) + LegLength
                    AddLineBP(WaistRightDart, WaistLeftDart)
                End If

            Case 2 To 3
                If Dist = 0 Then    '(OR THIS 5 FOR EMPIRE BACKS????)
                    AddLineBP(CbWaistPt, BMidSideWaist)
                    gdBWaistLength = LINELENGTH(CbWaistPt, BMidSideWaist)
                Else
                    CbWaistPt.X = -gdBodyWidth
                    CbWaistPt.Y = BackFinLength
                    ' Same leg relocation as the front, but started from the left leg because it
                    ' faces center back.
                    Locate(BUDartPoint, WaistLeftDart, 10, WaistLeftDart)
                    FindInt(BUDartPoint, WaistLeftDart, BMidSideWaist, CbWaistPt, WaistLeftDart)
                    LegLength = LINELENGTH(BUDartPoint, WaistLeftDart)
                    Locate(BUDartPoint, WaistRightDart, LegLength, WaistRightDart)
                    AddLineBP(BMidSideWaist, WaistRightDart)
                    AddLineBP(CbWaistPt, WaistLeftDart)
                    'MOVED LEG LENGTH UP TO FIX ERROR ON DWG 3653
                    LegLength = LINELENGTH(CbWaistPt, WaistLeftDart)
                    AddLineBP(WaistLeftDart, WaistRightDart)
                    ' LegLength was just reassigned to the center back segment, so this sum is the
                    ' two waist segments without the dart opening.
                    gdBWaistLength = LINELENGTH(BMidSideWaist, WaistRightDart) + LegLength
                End If
        End Select
        gdEmpireBWaistLength = gdBWaistLength
        gdBStWaistLen = gdBWaistLength
        ' Sheath darts replace empire darts for full-length styles whose center back stays at the
        ' natural waist.
        If udtStyle.ULength = 1 And BackFinLength = 0 Then
            If udtStyle.NumBTorsoDarts > 0 Then SheathBackWaistDarts()
        Else
            If udtStyle.NumBTorsoDarts > 0 And Dist > 0 Then
                'FIND THE CENTER OF BACK WAIST DARTS AND DRAW THE LEGS
                EmpireBackWaistDarts(BUDartPoint, WaistRightDart, WaistLeftDart)
            End If
        End If
        ' The final back leg points are written back for later pieces.
        gdpEmpireBRDart.X = WaistRightDart.X
        gdpEmpireBRDart.Y = WaistRightDart.Y
        gdpEmpireBLDart.X = WaistLeftDart.X
        gdpEmpireBLDart.Y = WaistLeftDart.Y
    End Sub

    ''' <summary>
    ''' Princess version: the dart legs become seam lines splitting center front from side front, so
    ''' no Dist test is made and both legs are always drawn.
    ''' </summary>
    Friend Sub EmpirePrincessFrontWaistline()
        Dim WaistRightDart As Point2d
        Dim WaistLeftDart As Point2d

        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        Select Case giFBodySide
            Case 0
                'RIGHT SIDE
                FMidSideWaist.X = gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y - udtSetting.Blousing
                WaistRightDart.X = gdpEmpireFRDart.X
                WaistRightDart.Y = gdpEmpireFRDart.Y - udtSetting.Blousing
                WaistLeftDart.X = gdpEmpireFLDart.X
                WaistLeftDart.Y = gdpEmpireFLDart.Y - udtSetting.Blousing

            Case 1
                'LEFT SIDE
                FMidSideWaist.X = -gdpFSideWaist.X
                FMidSideWaist.Y = gdpFSideWaist.Y - udtSetting.Blousing
                WaistRightDart.X = -gdpEmpireFRDart.X
                WaistRightDart.Y = gdpEmpireFRDart.Y - udtSetting.Blousing
                WaistLeftDart.X = -gdpEmpireFLDart.X
                WaistLeftDart.Y = gdpEmpireFLDart.Y - udtSetting.Blousing
        End Select

        ' Style 1 keeps the leg ends where they are; styles 2 and 3 move them onto the new
        ' waistline as in EmpireFrontWaistline.
        Select Case udtStyle.FWaistStyle
            Case 1
                CfWaistPt.X = 0
                CfWaistPt.Y = FrontFinLength
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                ' Center front waist and inner dart leg belong to the front panel on layer 100.
                AddLineBP(CfWaistPt, WaistRightDart)
                AddLineBP(FUDartPoint, WaistRightDart)
                ' Outer leg and side waist belong to the side front panel on layer 102.
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)
                AddLineBP(FUDartPoint, WaistLeftDart)
                AddLineBP(WaistLeftDart, FMidSideWaist)
                gdFWaistLength = LINELENGTH(WaistLeftDart, FMidSideWaist) + LINELENGTH(CfWaistPt, WaistRightDart)
                ' Layer and color go back to the front settings so later drawing lands on the
                ' front layer.
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)

            Case 2 To 3
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)  'WAISTLINE
                CfWaistPt.X = 0
                CfWaistPt.Y = FrontFinLength
                ' The right leg is found on the waistline first, and its length then sizes the
                ' left leg, so both princess seams meet the waist at equal lengths from the apex.
                Locate(FUDartPoint, WaistRightDart, 10, WaistRightDart)
                FindInt(FUDartPoint, WaistRightDart, FMidSideWaist, CfWaistPt, WaistRightDart)
                LegLength = LINELENGTH(FUDartPoint, WaistRightDart)
                Locate(FUDartPoint, WaistLeftDart, LegLength, WaistLeftDart)
                gActiveCAD.SetLayer(-1, 102)
                gActiveCAD.SetColor(-1, colUSFront)
                AddLineBP(FMidSideWaist, WaistLeftDart)
                AddLineBP(FUDartPoint, WaistLeftDart)
                gActiveCAD.SetLayer(-1, 100)
                gActiveCAD.SetColor(-1, colUFront)
                AddLineBP(FUDartPoint, WaistRightDart)
                AddLineBP(WaistRightDart, CfWaistPt)
                gdFWaistLength = LINELENGTH(FMidSideWaist, WaistLeftDart) + LINELENGTH(WaistRightDart, CfWaistPt)
        End Select
        gdEmpireFWaistLength = gdFWaistLength
        gdFStWaistLen = gdFWaistLength
        ' Sheath darts are added only for more than one torso dart; a single dart is already drawn
        ' as the princess seam.
        If udtStyle.NumFTorsoDarts > 1 Then SheathFrontWaistDarts()
        ' Final leg points are stored for later pieces, as in the plain empire routine.
        gdpEmpireFRDart.X = WaistRightDart.X
        gdpEmpireFRDart.Y = WaistRightDart.Y
        gdpEmpireFLDart.X = WaistLeftDart.X
        gdpEmpireFLDart.Y = WaistLeftDart.Y
    End Sub

    ''' <summary>
    ''' Back princess version: legs become seams between the back panel (layer 104) and the side
    ''' back panel (layer 105).
    ''' </summary>
    Friend Sub EmpirePrincessBackWaistline()
        Dim WaistRightDart As Point2d
        Dim WaistLeftDart As Point2d
        Dim middart As Double

        middart = udtMeas.Cb * 0.44 'redefined so that left/front vertical wasitline goes thru dart correctly
        GetEmpireFinLength(FrontFinLength, BackFinLength)
        GetBackDartPoint(BUDartPoint, BLDartPoint)  'redefined dart pts so the line goes thru the midddle of
        Select Case giBBodySide     '...(or 2/5 way at that point) the darts)
            Case 0
                'RIGHT SIDE
                BMidSideWaist.X = gdpBSideWaist.X
                BMidSideWaist.Y = gdpBSideWaist.Y - udtSetting.Blousing
                WaistRightDart.X = gdpEmpireBRDart.X
                WaistRightDart.Y = gdpEmpireBRDart.Y - udtSetting.Blousing
                WaistLeftDart.X = gdpEmpireBLDart.X
                WaistLeftDart.Y = gdpEmpireBLDart.Y - udtSetting.Blousing

            ' Unlike EmpireBackWaistline, the side waist point is mirrored about center back here
            ' as well as the dart points.
            Case 1
                'LEFT SIDE
                BMidSideWaist.X = -(gdBodyWidth - Math.Abs(gdpBSideWaist.X) + gdBodyWidth)
                BMidSideWaist.Y = gdpBSideWaist.Y - udtSetting.Blousing
                WaistRightDart.X = -(gdBodyWidth - Math.Abs(gdpEmpireBRDart.X) + gdBodyWidth)
                WaistRightDart.Y = gdpEmpireBRDart.Y - udtSetting.Blousing
                WaistLeftDart.X = -(gdBodyWidth - Math.Abs(gdpEmpireBLDart.X) + gdBodyWidth)
                WaistLeftDart.Y = gdpEmpireBLDart.Y - udtSetting.Blousing
        End Select
        ' Center back point is at X = -gdBodyWidth with height BackFinLength in both style
        ' branches.
        Select Case udtStyle.BWaistStyle
            Case 1
                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = BackFinLength
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
                ' Center back waist and the inner leg belong to the back panel; the outer leg and
                ' side waist go to the side back layer.
                AddLineBP(CbWaistPt, WaistLeftDart)
                AddLineBP(BUDartPoint, WaistLeftDart)
                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)
                AddLineBP(BUDartPoint, WaistRightDart)
                AddLineBP(WaistRightDart, BMidSideWaist)
                gdBWaistLength = LINELENGTH(WaistRightDart, BMidSideWaist) + LINELENGTH(CbWaistPt, WaistLeftDart)
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)

            Case 2 To 3
                'CbWaistPt x becomes -gdBodyWidth
                'CbWaistPt y is set to new finishline
                CbWaistPt.X = -gdBodyWidth
                CbWaistPt.Y = BackFinLength
                Locate(BUDartPoint, WaistLeftDart, 10, WaistLeftDart)
                FindInt(BUDartPoint, WaistLeftDart, BMidSideWaist, CbWaistPt, WaistLeftDart)
                LegLength = LINELENGTH(BUDartPoint, WaistLeftDart)
                Locate(BUDartPoint, WaistRightDart, LegLength, WaistRightDart)
                gActiveCAD.SetLayer(-1, 105)
                gActiveCAD.SetColor(-1, colUSBack)
                AddLineBP(WaistRightDart, BMidSideWaist)
                AddLineBP(WaistRightDart, BUDartPoint)
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
                ' The inner leg and center back segment go back on layer 104, which stays active
                ' after the routine returns.
                AddLineBP(WaistLeftDart, BUDartPoint)
                AddLineBP(CbWaistPt, WaistLeftDart)
                gdBWaistLength = LINELENGTH(BMidSideWaist, WaistRightDart) + LINELENGTH(WaistLeftDart, CbWaistPt)
        End Select
        gdEmpireBWaistLength = gdBWaistLength
        gdBStWaistLen = gdBWaistLength
        ' Only torso darts beyond the first get sheath darts, since one dart is taken by the
        ' princess seam.
        If udtStyle.NumBTorsoDarts > 1 Then SheathBackWaistDarts()

        gdpEmpireBRDart.X = WaistRightDart.X
        gdpEmpireBRDart.Y = WaistRightDart.Y
        gdpEmpireBLDart.X = WaistLeftDart.X
        gdpEmpireBLDart.Y = WaistLeftDart.Y
    End Sub

    ''' <summary>
    ''' Draws both front dart legs from the apex and a center line from the midpoint of the leg ends
    ''' to the apex; arguments are ByVal, so the caller's points stay as they were.
    ''' </summary>
    Friend Sub EmpireFrontWaistDarts(ByVal FUDartPoint As Point2d, ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d)
        DrawDartLeg(FUDartPoint, WaistRightDart)
        DrawDartLeg(FUDartPoint, WaistLeftDart)

        ' The midpoint of the two leg ends gives where the dart's center line meets the waist.
        LocateMid(WaistRightDart, WaistLeftDart, WaistDartCenter)
        DrawDartLeg(WaistDartCenter, FUDartPoint)
    End Sub

    ''' <summary>
    ''' Same as the front dart routine, with the midpoint taken from the left leg to the right leg.
    ''' </summary>
    Friend Sub EmpireBackWaistDarts(ByVal BUDartPoint As Point2d, ByVal WaistRightDart As Point2d, ByVal WaistLeftDart As Point2d)
        DrawDartLeg(BUDartPoint, WaistRightDart)
        DrawDartLeg(BUDartPoint, WaistLeftDart)

        LocateMid(WaistLeftDart, WaistRightDart, WaistDartCenter)
        DrawDartLeg(WaistDartCenter, BUDartPoint)
    End Sub

End Module
