' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modDrawBodiceDarts

    Dim dpP0, dpP1, dpP2, dpMidDart As Point2d
    Dim P0, P1 As Point2d

    Friend Sub DrawFrontUpperDarts(ByVal NeckPt As Point2d, ByVal DartPoint As Point2d, ByVal SideTop As Point2d, ByVal SideBottom As Point2d, ByVal ShoulderLeft As Point2d, ByVal ShoulderRight As Point2d, ByVal ArmscyeTop As Point2d, ByVal ArmscyeBottom As Point2d, ByVal SideDartCenter As Point2d, ByVal DartPt As Point2d, ByVal FArmDepth As Point2d, ByVal FSideWaist As Point2d)
        Dim SectionNumber As Integer = udtStyle.FDarts
        Select Case SectionNumber
            Case 2 'Side Dart
                If udtStyle.FDartShape = CURVED Then
                    'LOCATE CENTER OF SHOULDER SIDE DART
                    LocateMid(DartPt, SideTop, dpMidDart)
                    LegLength = LINELENGTH(DartPt, dpMidDart)
                    LinePt(dpMidDart, DartPt, LegLength, gdRAngle, dpP2)
                    ' dpP2 is input and output here, so it must come from the LinePt call just
                    ' above.
                    Locate(dpMidDart, dpP2, 0.25, dpP2)
                    AddArcBP(DartPt, dpP2, SideTop)
                    'LOCATE CENTER OF WAIST SIDE DART
                    LocateMid(DartPt, SideBottom, dpMidDart)
                    LegLength = LINELENGTH(DartPt, dpMidDart)
                    ' The angle sign flips between the two legs of every curved dart. Keep each
                    ' pair matched when adding cases.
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
                    ' Straight underarm legs run from the armscye point to DartPt, the reverse of
                    ' the other cases.
                    DrawDartLeg(ArmscyeTop, DartPt)
                    DrawDartLeg(ArmscyeBottom, DartPt)
                End If
            Case 1, 16, 19, 20
                ' Shape 2 draws one arc along the side seam instead of dart legs, with ease marks
                ' placed 1.0 in from each end.
                If udtStyle.FDartShape = 2 Then
                    LocateMid(SideTop, SideBottom, dpMidDart)
                    dpMidDart.X -= 0.25
                    AddArcBP(SideTop, dpMidDart, SideBottom)
                    Locate(SideTop, FArmDepth, 1.0, P0)
                    Locate(SideBottom, FSideWaist, 1.0, P1)
                    EaseCircleMarking(P0)
                    EaseCircleMarking(P1)
                ElseIf udtStyle.FDartShape = CURVED Then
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
            ' No upper darts are drawn for style 3 or for any unlisted FDarts value.
            Case 3 'No Upper BackDarts
                Exit Sub
            Case Else
                Exit Sub
        End Select
    End Sub

End Module
