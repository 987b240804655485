' Computes and draws the front bodice darts. The Calc routines pivot pattern points about a dart
' point by an angle, keeping each point's distance from that pivot. DrawFrontUpperDarts and
' DrawSariFrontDarts then draw dart legs and centre lines between the resulting points.
' CalcUpperFrontDarts produces ShoulderRight/ShoulderLeft and ArmscyeTop/ArmscyeBottom, which are
' the leg ends DrawFrontUpperDarts uses for the shoulder and underarm cases, so it has to run
' first. Every routine overwrites the module-level scratch fields, so their values only mean
' something inside the call that set them.
Option Strict Off
Option Explicit On

Module modDrawBodiceDarts
    ''' <summary>
    ''' Scratch distance shared by every routine; it holds a half leg, a shoulder offset, a pivot
    ''' radius or, in DrawSariFrontDarts, a whole arc length.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' dpMidDart and dpP2 hold a leg's midpoint and curve control point; dpP1 holds the dart-mouth
    ''' ends in DrawSariFrontDarts.
    ''' </summary>
    Dim dpP0, dpP1, dpP2, dpMidDart As Point2d
    Dim P0, P1 As Point2d
    ''' <summary>
    ''' Chooses the dart position from udtStyle.FDarts and the leg style from udtStyle.FDartShape.
    ''' Every curved leg is built the same way: take the midpoint of the leg, turn by gdRAngle from
    ''' it, then pull the control point to 0.25 from that midpoint.
    ''' </summary>
    Friend Sub DrawFrontUpperDarts(ByVal NeckPt As Point2d, ByVal DartPoint As Point2d, ByVal SideTop As Point2d, ByVal SideBottom As Point2d, ByVal ShoulderLeft As Point2d, ByVal ShoulderRight As Point2d, ByVal ArmscyeTop As Point2d, ByVal ArmscyeBottom As Point2d, ByVal SideDartCenter As Point2d, ByVal DartPt As Point2d, ByVal FArmDepth As Point2d, ByVal FSideWaist As Point2d)
        Dim SectionNumber As Integer = udtStyle.FDarts
        Select Case SectionNumber
            Case 2 'Side Dart
                If udtStyle.FDartShape = CURVED Then
                    'LOCATE CENTER OF SHOULDER SIDE DART
                    LocateMid(DartPt, SideTop, dpMidDart)
                    ' For example, if DartPt is 6 from SideTop, dpMidDart lies 3 from each end and
                    ' LegLength is 3; Locate then sets dpP2 to 0.25 from dpMidDart, so the arc
                    ' bows only slightly.
                    LegLength = LINELENGTH(DartPt, dpMidDart)
                    LinePt(dpMidDart, DartPt, LegLength, gdRAngle, dpP2)
                    Locate(dpMidDart, dpP2, 0.25, dpP2)
                    AddArcBP(DartPt, dpP2, SideTop)
                    'LOCATE CENTER OF WAIST SIDE DART
                    LocateMid(DartPt, SideBottom, dpMidDart)
                    LegLength = LINELENGTH(DartPt, dpMidDart)
                    ' The negated angle bows the second leg to the opposite side from the first,
                    ' so both curves turn the same way relative to the dart's centre.
                    LinePt(dpMidDart, DartPt, LegLength, -gdRAngle, dpP2)
                    Locate(dpMidDart, dpP2, 0.25, dpP2)
                    AddArcBP(DartPt, dpP2, SideBottom)
                Else
                    AddLineBP(DartPt, SideTop)
                    AddLineBP(DartPt, SideBottom)
                End If
            Case 4 '2 Darts Down Front
                If udtStyle.FDartShape = CURVED Then
                    'CALC CENTER OF SHOULDER DART
                    TrueDartEnd(ShoulderRight, ShoulderLeft, NeckPt, DartPoint, DartPt)
                    LocateMid(DartPt, ShoulderRight, dpMidDart)
                    LegLength = LINELENGTH(DartPt, dpMidDart)
                    LinePt(dpMidDart, DartPt, LegLength, gdRAngle, dpP2)
                    Locate(dpMidDart, dpP2, 0.25, dpP2)
                    DrawCurvedUpperDartLeg(DartPt, dpP2, ShoulderRight)
                    'CALC CENTER OF NECK DART
                    LocateMid(DartPt, ShoulderLeft, dpMidDart)
                    LegLength = LINELENGTH(DartPt, dpMidDart)
                    LinePt(dpMidDart, DartPt, LegLength, -gdRAngle, dpP2)
                    Locate(dpMidDart, dpP2, 0.25, dpP2)
                    DrawCurvedUpperDartLeg(DartPt, dpP2, ShoulderLeft)
                ElseIf udtStyle.FDartShape = STRAIGHT Then
                    TrueDartEnd(ShoulderRight, ShoulderLeft, NeckPt, DartPoint, DartPt)
                    DrawDartLeg(DartPt, ShoulderRight)
                    DrawDartLeg(DartPt, ShoulderLeft)
                End If

            Case 5
                'UnderArm
                If udtStyle.FDartShape = CURVED Then
                    ' Same curved-leg construction as the shoulder dart, but the legs run to the
                    ' two armscye points on either side of the underarm dart.
                    TrueDartEnd(ArmscyeTop, ArmscyeBottom, FArmDepth, DartPoint, DartPt)
                    LocateMid(DartPt, ArmscyeTop, dpMidDart)
                    LegLength = LINELENGTH(DartPt, dpMidDart)
                    LinePt(dpMidDart, DartPt, LegLength, gdRAngle, dpP2)
                    Locate(dpMidDart, dpP2, 0.25, dpP2)
                    DrawCurvedUpperDartLeg(DartPt, dpP2, ArmscyeTop)
                    LocateMid(DartPt, ArmscyeBottom, dpMidDart)
                    LegLength = LINELENGTH(DartPt, dpMidDart)
                    LinePt(dpMidDart, DartPt, LegLength, -gdRAngle, dpP2)
                    Locate(dpMidDart, dpP2, 0.25, dpP2)
                    DrawCurvedUpperDartLeg(DartPt, dpP2, ArmscyeBottom)
                Else
                    TrueDartEnd(ArmscyeTop, ArmscyeBottom, FArmDepth, DartPoint, DartPt)
                    ' The arguments here are given end point first, then DartPt, the reverse of
                    ' the other straight-leg calls.
                    DrawDartLeg(ArmscyeTop, DartPt)
                    DrawDartLeg(ArmscyeBottom, DartPt)
                End If
            Case 1, 16, 19, 20
                ' Shape value 2 draws no dart: the side seam becomes one arc, and two ease circles
                ' mark where the dart fullness is to be eased in.
                If udtStyle.FDartShape = 2 Then
                    LocateMid(SideTop, SideBottom, dpMidDart)
                    ' Moving the midpoint 0.25 in X makes the seam arc bow by that amount instead
                    ' of drawing a straight line.
                    dpMidDart.X -= 0.25
                    AddArcBP(SideTop, dpMidDart, SideBottom)
                    ' Each ease marker lies 1.0 from its seam end, along the line toward the arm
                    ' depth point or the side waist point.
                    Locate(SideTop, FArmDepth, 1.0, P0)
                    Locate(SideBottom, FSideWaist, 1.0, P1)
                    EaseCircleMarking(P0)
                    EaseCircleMarking(P1)
                ElseIf udtStyle.FDartShape = CURVED Then
                    ' TrueSideDartEnd receives the side dart centre, the dart point and both side
                    ' points before DartPt is used as the apex of the legs.
                    TrueSideDartEnd(SideDartCenter, DartPt, SideTop, SideBottom)
                    LocateMid(DartPt, SideTop, dpMidDart)
                    LegLength = LINELENGTH(DartPt, dpMidDart)
                    LinePt(dpMidDart, DartPt, LegLength, gdRAngle, dpP2)
                    Locate(dpMidDart, dpP2, 0.25, dpP2)
                    DrawCurvedUpperDartLeg(DartPt, dpP2, SideTop)
                    LocateMid(DartPt, SideBottom, dpMidDart)
                    LegLength = LINELENGTH(DartPt, dpMidDart)
                    LinePt(dpMidDart, DartPt, LegLength, -gdRAngle, dpP2)
                    Locate(dpMidDart, dpP2, 0.25, dpP2)
                    DrawCurvedUpperDartLeg(DartPt, dpP2, SideBottom)
                Else
                    TrueSideDartEnd(SideDartCenter, DartPt, SideTop, SideBottom)
                    DrawDartLeg(DartPt, SideTop)
                    DrawDartLeg(DartPt, SideBottom)
                End If
            ' Case 3 and any unlisted FDarts value leave the routine without drawing anything.
            Case 3 'No Upper BackDarts
                Exit Sub
            Case Else
                Exit Sub
        End Select
    End Sub
    ''' <summary>
    ''' Draws a horizontal dart whose mouth lies at X = 0 and whose point lies UFDartLength beyond
    ''' FUDartPoint. For FDarts 20 it also draws a second dart whose mouth is centred on the armscye
    ''' arc.
    ''' </summary>
    Friend Sub DrawSariFrontDarts(ByVal FUDartPoint As Point2d, ByVal ArmscyeTop As Point2d, ByVal LArmMid As Point2d, ByVal FArmDepth As Point2d, ByVal dDartWidth As Double)
        Dim UDart As Point2d
        UDart = New Point2d
        Dim SectionNumber As Integer
        Select Case giFBodySide
            Case 2 'RIGHT
                ' The whole sum is negated, not just FUDartPoint.X: with X = 3 and UFDartLength =
                ' 4 the point is at -7 on side 2 and at 7 otherwise.
                UDart.X = -(FUDartPoint.X + udtSetting.UFDartLength)
            Case Else
                UDart.X = FUDartPoint.X + udtSetting.UFDartLength
        End Select
        UDart.Y = FUDartPoint.Y
        ' The centre line ends at X = 0 on the dart's own Y. The legs end dDartWidth above and
        ' below it, so the mouth is 2 × dDartWidth wide; with Y = 10 and width 0.5 the legs end at
        ' 10.5 and 9.5.
        dpP1.X = 0
        dpP1.Y = FUDartPoint.Y
        DrawDartCenter(UDart, dpP1)
        dpP1.X = 0
        dpP1.Y = FUDartPoint.Y + dDartWidth
        DrawDartLeg(UDart, dpP1)
        dpP1.X = 0
        dpP1.Y = FUDartPoint.Y - dDartWidth
        DrawDartLeg(UDart, dpP1)
        ' For the one-shoulder style the armscye dart is drawn only when giFBodySide is 0. Any
        ' other style draws it whenever FDarts is 20, whatever the side.
        Select Case udtStyleText.UStyle
            Case "Sari Blouse One Shoulder"
                Select Case giFBodySide
                    Case 0 'LEFT
                        SectionNumber = udtStyle.FDarts
                        Select Case SectionNumber
                            Case 20
                                LegLength = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
                                LocateMidArc(ArmscyeTop, LArmMid, FArmDepth, dpMidDart)
                                ' Here LegLength is the length of the arc, not a leg. With an arc
                                ' 8 long and dDartWidth 0.5, the leg ends sit 4.5 and 3.5 along
                                ' the arc, either side of its midpoint.
                                LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, LegLength / 2 + dDartWidth, P0)
                                LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, LegLength / 2 - dDartWidth, P1)
                                ' UDart is placed again, this time UFDartLength from FUDartPoint
                                ' toward the arc midpoint, so this dart points at the armscye.
                                Locate(FUDartPoint, dpMidDart, udtSetting.UFDartLength, UDart)
                                DrawDartCenter(UDart, dpMidDart)
                                DrawDartLeg(UDart, P0)
                                DrawDartLeg(UDart, P1)
                        End Select
                End Select
            Case Else
                SectionNumber = udtStyle.FDarts
                Select Case SectionNumber
                    Case 20
                        LegLength = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
                        LocateMidArc(ArmscyeTop, LArmMid, FArmDepth, dpMidDart)
                        LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, LegLength / 2 + dDartWidth, P0)
                        LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, LegLength / 2 - dDartWidth, P1)
                        Locate(FUDartPoint, dpMidDart, udtSetting.UFDartLength, UDart)
                        DrawDartCenter(UDart, dpMidDart)
                        DrawDartLeg(UDart, P0)
                        DrawDartLeg(UDart, P1)
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Places the shoulder dart's first leg end, then rotates the armscye and lower arm points
    ''' about DartPoint by SideDartAngle. Each point keeps its distance from the pivot. For the
    ''' front-dart cases it also rotates the upper points, so the dart opens into the shoulder.
    ''' </summary>
    Friend Sub CalcUpperFrontDarts(ByVal NeckPt As Point2d, ByRef ShoulderPt As Point2d, ByVal DartPoint As Point2d, ByRef UarmMid As Point2d, ByRef LArmMid As Point2d, ByRef ArmDepth As Point2d, ByRef SideDartAngle As Double, ByRef ShoulderRight As Point2d, ByRef ShoulderLeft As Point2d, ByRef ArmscyeTop As Point2d, ByRef ArmscyeBottom As Point2d)
        Dim SectionNumber As Integer
        'MOVE SHOULDER POINT
        '(MOVE POINT SO THAT MARKING IS IN CORRECT SPOT FOR EASE IF TOP SHOULDER DART)
        LegLength = LINELENGTH(NeckPt, ShoulderPt)
        ' With a 5-long shoulder and ShoulderDartPos 0.25, ShoulderRight sits 2.75 from NeckPt. It
        ' is set from the unrotated shoulder line, before ShoulderPt moves.
        LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
        Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
        'MOVE ARMPOINTS TO NEW WIDTH 
        'shoulderdart is applied/ used to calculate other changes in the other points for the front and back bodice.
        LegLength = LINELENGTH(DartPoint, ArmscyeTop)
        ' ArmscyeTop stays put and its rotated copy becomes ArmscyeBottom; the gap between the two
        ' is the underarm dart that case 5 draws.
        LinePt(DartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
        LegLength = LINELENGTH(DartPoint, LArmMid)
        LinePt(DartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
        LegLength = LINELENGTH(DartPoint, ArmDepth)
        LinePt(DartPoint, ArmDepth, LegLength, SideDartAngle, ArmDepth)
        SectionNumber = udtStyle.FDarts
        Select Case SectionNumber
            Case 4 '2 Darts Down Front
                ' Copying the rotated point back makes ArmscyeTop and ArmscyeBottom coincide,
                ' which closes the underarm gap. It has to follow the rotation that sets
                ' ArmscyeBottom.
                ArmscyeTop.X = ArmscyeBottom.X
                ArmscyeTop.Y = ArmscyeBottom.Y
                LegLength = LINELENGTH(DartPoint, UarmMid)
                LinePt(DartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
                LegLength = LINELENGTH(DartPoint, ShoulderPt)
                LinePt(DartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
                LegLength = LINELENGTH(DartPoint, ShoulderRight)
                ' ShoulderLeft is ShoulderRight rotated by the same angle; these are the two leg
                ' ends DrawFrontUpperDarts case 4 draws to.
                LinePt(DartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            ' Same rotation as case 4, but no ShoulderLeft is set, so these cases get no shoulder
            ' leg end.
            Case 6, 7, 12
                ArmscyeTop.X = ArmscyeBottom.X
                ArmscyeTop.Y = ArmscyeBottom.Y
                LegLength = LINELENGTH(DartPoint, UarmMid)
                LinePt(DartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
                LegLength = LINELENGTH(DartPoint, ShoulderPt)
                LinePt(DartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
        End Select
    End Sub
    ''' <summary>
    ''' Rotates every upper front point by SideDartAngle about DartPoint, the neck point included.
    ''' The dart angle is absorbed into the bodice shape and no dart opening is left.
    ''' </summary>
    Friend Sub CalcCowlUpperFrontDarts(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d, ByRef DartPoint As Point2d, ByRef UarmMid As Point2d, ByRef LArmMid As Point2d, ByRef ArmDepth As Point2d, ByRef SideDartAngle As Double, ByRef ArmscyeTop As Point2d, ByRef ArmscyeBottom As Point2d)
        'MOVE ARMPOINTS TO NEW WIDTH 
        'shoulderdart is applied/ used to calculate other changes in the other points for the front and back bodice.
        LegLength = LINELENGTH(DartPoint, ArmscyeTop)
        LinePt(DartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeTop)
        ' ArmscyeBottom is set to the rotated ArmscyeTop, so no underarm gap is left.
        ArmscyeBottom.X = ArmscyeTop.X
        ArmscyeBottom.Y = ArmscyeTop.Y
        LegLength = LINELENGTH(DartPoint, LArmMid)
        LinePt(DartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
        LegLength = LINELENGTH(DartPoint, ArmDepth)
        LinePt(DartPoint, ArmDepth, LegLength, SideDartAngle, ArmDepth)

        LegLength = LINELENGTH(DartPoint, UarmMid)
        LinePt(DartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
        LegLength = LINELENGTH(DartPoint, ShoulderPt)
        LinePt(DartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
        LegLength = LINELENGTH(DartPoint, NeckPt)
        LinePt(DartPoint, NeckPt, LegLength, SideDartAngle, NeckPt)
    End Sub
    ''' <summary>
    ''' Rotates the six back bodice points about DartPoint by -dAngle, the opposite direction to the
    ''' front routines; each point keeps its distance from DartPoint.
    ''' </summary>
    Friend Sub CalcCowlBackDarts(ByRef NeckPt As Point2d, ByRef ShoulderPt As Point2d, ByRef DartPoint As Point2d, ByRef UarmMid As Point2d, ByRef LArmMid As Point2d, ByRef ArmDepth As Point2d, ByRef ArmscyeTop As Point2d, ByVal dAngle As Double)
        LegLength = LINELENGTH(DartPoint, NeckPt)
        LinePt(DartPoint, NeckPt, LegLength, -dAngle, NeckPt)
        LegLength = LINELENGTH(DartPoint, ShoulderPt)
        LinePt(DartPoint, ShoulderPt, LegLength, -dAngle, ShoulderPt)
        LegLength = LINELENGTH(DartPoint, UarmMid)
        LinePt(DartPoint, UarmMid, LegLength, -dAngle, UarmMid)
        LegLength = LINELENGTH(DartPoint, ArmscyeTop)
        LinePt(DartPoint, ArmscyeTop, LegLength, -dAngle, ArmscyeTop)
        LegLength = LINELENGTH(DartPoint, LArmMid)
        LinePt(DartPoint, LArmMid, LegLength, -dAngle, LArmMid)
        LegLength = LINELENGTH(DartPoint, ArmDepth)
        LinePt(DartPoint, ArmDepth, LegLength, -dAngle, ArmDepth)
    End Sub
End Module
