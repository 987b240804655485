' Draws the front and back shoulder seams of the bodice, choosing the construction from the
' neckline, dart and body-side style codes. The front routine records the drawn shoulder length in
' gdFShLth, and the back routine reads it back to size the back shoulder, so the front must run
' first. NeckPt and ShoulderPt are passed ByRef, so draped, deflected or pleat-shifted points flow
' back to the caller. The pleated styles run the same steps in four places: cut the shoulder into
' thirds, drop fold points by 1.5 and 3, then extend the fold lines. The module-level points are
' scratch values that each method overwrites before it uses them.
Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET

Module modDrawShoulderlines
	'
	'---------------------------------------------
	'OuterEdge of Bodice plus Neckline
	'
	Private dpP0 As New modStructures.Point2d
	''' <summary>
	''' dpP0 and dpP1 hold the center-back reference line for the deflection angle and the anchor
	''' for the pleat label; they are reused by every call.
	''' </summary>
	Private dpP1 As New modStructures.Point2d

	'
	Private LegLength As Double
	'
	Private P0 As New modStructures.Point2d
	''' <summary>
	''' P0 to P3 are the pleat construction points; each is assigned before it is read in a call, so
	''' nothing from an earlier call leaks into the result.
	''' </summary>
	Private P1 As New modStructures.Point2d
	Private P2 As New modStructures.Point2d
	Private P3 As New modStructures.Point2d
	Private P4 As New modStructures.Point2d
	Private P5 As New modStructures.Point2d
	'--------------------------------------------
    'FRONT SHOULDER LINE -- AFTER PROCESSING...
	Friend Sub DrawFrontShoulderLine(ByRef NeckPt As modStructures.Point2d, ByRef ShoulderPt As modStructures.Point2d, ByRef ShoulderRight As modStructures.Point2d, ByRef ShoulderLeft As modStructures.Point2d)

        ' The back neckline code is tested first, even in the front routine; when it is 7, the
        ' front neckline style is ignored and the sub exits early.
        Select Case modStructures.udtStyle.BNeckline

			Case 7
                ' ShoulderPt is both input and output and is ByRef, so the caller's shoulder point
                ' is replaced by the midpoint; a 5.0 shoulder is drawn and recorded as 2.5.
                modCalculations.LocateMid(NeckPt, ShoulderPt, ShoulderPt)
                modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
                'SET MEASUREMENT
                modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
                Exit Sub
        End Select
        Select Case modStructures.udtStyle.FNeckline

            Case 22
                ' Body side 0 builds the draped neck point and records gdFShLth; side 1 only draws
                ' between the given points and leaves gdFShLth unchanged.
                Select Case modGlobals.giFBodySide
                    Case 0

                        'CREATE DRAPE NECK POINT
                        modCalculations.Locate(ShoulderPt, modGlobals.gdpDrapedFNeckPt, modStructures.udtMeas.ShLth / 2, modGlobals.gdpDrapedFNeckPt)
                        'RESET NECKPT.X=0,NECKPT.Y=0 LOCATION TO DRAPED LOCATION..
                        NeckPt.X = modGlobals.gdpDrapedFNeckPt.X
                        ' Both the global draped point and the caller's NeckPt now hold the same
                        ' position, so later drawing by the caller starts from the draped neck.
                        NeckPt.Y = modGlobals.gdpDrapedFNeckPt.Y
                        modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
                        modGlobals.gdFShLth = modCalculations.LINELENGTH(modGlobals.gdpDrapedFNeckPt, ShoulderPt)
                    Case 1
                        modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)

                End Select
            Case 23
                Select Case modGlobals.giFBodySide
                    Case 0

                        'CREATE DRAPE NECK POINT
                        modCalculations.Locate(ShoulderPt, modGlobals.gdpDrapedFNeckPt, modStructures.udtMeas.ShLth / 2, modGlobals.gdpDrapedFNeckPt)
                        'RESET NECKPT.X=0,NECKPT.Y=0 LOCATION TO DRAPED LOCATION..
                        NeckPt.X = modGlobals.gdpDrapedFNeckPt.X
                        ' Style 23 on side 0 drapes the neck point as style 22 does, then replaces
                        ' the plain seam with a pleat.
                        NeckPt.Y = modGlobals.gdpDrapedFNeckPt.Y
                        ' Thirds of the shoulder: with a 6.0 shoulder, P0 is 2.0 in from
                        ' ShoulderPt and P2 is 2.0 in from NeckPt, which leaves a 2.0 middle span
                        ' for the pleat.
                        LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
                        modCalculations.Locate(ShoulderPt, NeckPt, LegLength / 3, P0)
                        modCalculations.Locate(NeckPt, ShoulderPt, LegLength / 3, P2)
                        ' Only the outer third is drawn as seam; the rest of the shoulder is
                        ' expressed by the fold lines below.
                        modFunctionCalls.AddLineBP(ShoulderPt, P0)
                        modMarkings.RectangleMarking(P0)
                        P1.X = P0.X
                        P1.Y = P0.Y + 1.5
                        P2.Y = P2.Y + 1.5
                        modMarkings.RectangleMarking(P1)
                        LegLength = modCalculations.LINELENGTH(P1, P2)
                        ' P1 is both source and result, and the distance is doubled, so the fold
                        ' line from P2 runs past the dropped P1 point instead of stopping at it.
                        modCalculations.Locate(P2, P1, LegLength * 2, P1)
                        modFunctionCalls.AddLineBP(P1, P2)
                        modMarkings.CircleMarking(P2)

                        P3.X = P2.X
                        P3.Y = P2.Y + 1.5
                        ' NeckPt is ByRef, so this 3.0 drop reaches the caller's neck point as
                        ' well as the last fold line.
                        NeckPt.Y = NeckPt.Y + 3
                        ' The circle goes on P3 before P3 is moved, so the marking sits at the
                        ' dropped point and not at the extended end.
                        modMarkings.CircleMarking(P3)
                        LegLength = modCalculations.LINELENGTH(P3, NeckPt)
                        modCalculations.Locate(NeckPt, P3, LegLength * 2, P3)
                        modFunctionCalls.AddLineBP(P3, NeckPt)
                        modFunctionCalls.AddLineBP(P1, P0)
                        modFunctionCalls.AddLineBP(P2, P3)
                        ' The length is taken from the draped neck point, not from the shifted
                        ' NeckPt or the pleat points, so it covers the whole shoulder.
                        modGlobals.gdFShLth = modCalculations.LINELENGTH(modGlobals.gdpDrapedFNeckPt, ShoulderPt)
                        dpP0.X = P0.X + 0.5
                        dpP0.Y = P0.Y
                        modGlobals.gsPieceName = "Pleats Fold Up"
                        modText.DrawTextToAngle(dpP0, 0)
                    ' Side 1 builds the same pleat from the given neck point, with no draping, no
                    ' gdFShLth update and no label.
                    Case 1
                        LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
                        modCalculations.Locate(ShoulderPt, NeckPt, LegLength / 3, P0)
                        modCalculations.Locate(NeckPt, ShoulderPt, LegLength / 3, P2)
                        modFunctionCalls.AddLineBP(ShoulderPt, P0)
                        modMarkings.RectangleMarking(P0)
                        P1.X = P0.X
                        P1.Y = P0.Y + 1.5
                        P2.Y = P2.Y + 1.5
                        modMarkings.RectangleMarking(P1)
                        LegLength = modCalculations.LINELENGTH(P1, P2)
                        modCalculations.Locate(P2, P1, LegLength * 2, P1)
                        modFunctionCalls.AddLineBP(P1, P2)
                        modMarkings.CircleMarking(P2)

                        P3.X = P2.X
                        P3.Y = P2.Y + 1.5
                        NeckPt.Y = NeckPt.Y + 3
                        modMarkings.CircleMarking(P3)
                        LegLength = modCalculations.LINELENGTH(P3, NeckPt)
                        modCalculations.Locate(NeckPt, P3, LegLength * 2, P3)
                        modFunctionCalls.AddLineBP(P3, NeckPt)
                        modFunctionCalls.AddLineBP(P1, P0)
                        modFunctionCalls.AddLineBP(P2, P3)

                End Select
            ' Styles 14 and 18 draw nothing here and leave gdFShLth at its previous value.
            Case 14, 18

            Case Else
                Select Case modStructures.udtStyle.FDarts
                    ' In dart style 10, CalcUpperFrontDarts has split the shoulder at the dart
                    ' into ShoulderRight and ShoulderLeft, so the seam is drawn as two pieces
                    ' around the dart opening.
                    Case 10
                        modFunctionCalls.AddLineBP(NeckPt, ShoulderRight)
                        modFunctionCalls.AddLineBP(ShoulderLeft, ShoulderPt)
                        ' The two pieces are summed so that the dart gap is left out; legs of 2.4
                        ' and 2.6 give 5.0.
                        modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderRight) + modCalculations.LINELENGTH(ShoulderLeft, ShoulderPt)
                    Case Else
                        modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
                        modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
                End Select
        End Select
    End Sub
    '-----------------------------------------------------
    'BACK SHOULDER LINE -- AFTER PROCESSING...
	Friend Sub DrawBackShoulderLine(ByRef NeckPt As modStructures.Point2d, ByRef ShoulderPt As modStructures.Point2d)

        Dim OppAngle As Double = 0


        ' A coordinate of exactly 0 counts as unset and is filled from the stored back points;
        ' each axis is checked on its own.
        If NeckPt.X = 0 Then NeckPt.X = modGlobals.gdpBNeckPt.X
        If NeckPt.Y = 0 Then NeckPt.Y = modGlobals.gdpBNeckPt.Y
        If ShoulderPt.X = 0 Then ShoulderPt.X = modGlobals.gdpBShldPt.X
        If ShoulderPt.Y = 0 Then ShoulderPt.Y = modGlobals.gdpBShldPt.Y
        Select Case modStructures.udtStyle.BNeckline

            Case 9
                Select Case modGlobals.giBBodySide

                    Case 0
                        'MANIP NECKPT.X,NECKPT.Y and SHOULDERPT.X,SHOULDERPT.Y POINTS AS
                        'WE DRAW THE INITIAL BODY SHAPE (TO DEFLECT A SHOULDER SEAM ON THE BACK!)
                        NeckPt.X = modGlobals.gdpBNeckPt.X
                        NeckPt.Y = modGlobals.gdpBNeckPt.Y

                        ShoulderPt.X = modGlobals.gdpBShldPt.X
                        ShoulderPt.Y = modGlobals.gdpBShldPt.Y
                        'FIND THE ANGLE FROM THE CB AND DEFLECT IT... //
                        dpP0.X = -modGlobals.gdBodyWidth
                        ' Vertical reference line at the center back x = -gdBodyWidth, from Y =
                        ' Cb/2 down to 0; its angle to NeckPt drives the deflection.
                        dpP0.Y = modStructures.udtMeas.Cb / 2
                        dpP1.X = -modGlobals.gdBodyWidth
                        dpP1.Y = 0
                        OppAngle = modCalculations.CalcAngle(dpP0, dpP1, NeckPt)
                        ' Only half the angle is applied; if CalcAngle gives 0.4 radians, both
                        ' points turn by 0.2.
                        OppAngle = OppAngle / 2

                        LegLength = modCalculations.LINELENGTH(modGlobals.gdpBSideWaist, NeckPt)
                        ' Each point is passed to LinePt with its own distance from gdpBSideWaist
                        ' and the same angle, so neck and shoulder turn together about the side
                        ' waist.
                        modCalculations.LinePt(modGlobals.gdpBSideWaist, NeckPt, LegLength, OppAngle, NeckPt)
                        LegLength = modCalculations.LINELENGTH(modGlobals.gdpBSideWaist, ShoulderPt)
                        modCalculations.LinePt(modGlobals.gdpBSideWaist, ShoulderPt, LegLength, OppAngle, ShoulderPt)

                        modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)

                    ' Side 1 draws between the points as passed, after the zero-fill above.
                    Case 1
                        modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
                End Select

            ' Style 10 on side 0 applies the same deflection as style 9, then builds the pleat on
            ' the deflected points.
            Case 10
                Select Case modGlobals.giBBodySide
                    Case 0
                        'MANIP NECKPT.X,NECKPT.Y and SHOULDERPT.X,SHOULDERPT.Y POINTS AS
                        'WE DRAW THE INITIAL BODY SHAPE (TO DEFLECT A SHOULDER SEAM ON THE BACK!)
                        NeckPt.X = modGlobals.gdpBNeckPt.X
                        NeckPt.Y = modGlobals.gdpBNeckPt.Y

                        ShoulderPt.X = modGlobals.gdpBShldPt.X
                        ShoulderPt.Y = modGlobals.gdpBShldPt.Y
                        'FIND THE ANGLE FROM THE CB AND DEFLECT IT... //
                        dpP0.X = -modGlobals.gdBodyWidth
                        dpP0.Y = modStructures.udtMeas.Cb / 2
                        dpP1.X = -modGlobals.gdBodyWidth
                        dpP1.Y = 0
                        OppAngle = modCalculations.CalcAngle(dpP0, dpP1, NeckPt)
                        OppAngle = OppAngle / 2

                        LegLength = modCalculations.LINELENGTH(modGlobals.gdpBSideWaist, NeckPt)
                        modCalculations.LinePt(modGlobals.gdpBSideWaist, NeckPt, LegLength, OppAngle, NeckPt)
                        LegLength = modCalculations.LINELENGTH(modGlobals.gdpBSideWaist, ShoulderPt)
                        modCalculations.LinePt(modGlobals.gdpBSideWaist, ShoulderPt, LegLength, OppAngle, ShoulderPt)

                        LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
                        modCalculations.Locate(ShoulderPt, NeckPt, LegLength / 3, P0)
                        modCalculations.Locate(NeckPt, ShoulderPt, LegLength / 3, P2)
                        modFunctionCalls.AddLineBP(ShoulderPt, P0)
                        modMarkings.RectangleMarking(P0)
                        P1.X = P0.X
                        P1.Y = P0.Y + 1.5
                        P2.Y = P2.Y + 1.5
                        modMarkings.RectangleMarking(P1)
                        LegLength = modCalculations.LINELENGTH(P1, P2)
                        modCalculations.Locate(P2, P1, LegLength * 2, P1)
                        modFunctionCalls.AddLineBP(P1, P2)
                        modMarkings.CircleMarking(P2)

                        P3.X = P2.X
                        P3.Y = P2.Y + 1.5
                        NeckPt.Y = NeckPt.Y + 3
                        modMarkings.CircleMarking(P3)
                        LegLength = modCalculations.LINELENGTH(P3, NeckPt)
                        modCalculations.Locate(NeckPt, P3, LegLength * 2, P3)
                        modFunctionCalls.AddLineBP(P3, NeckPt)
                        modFunctionCalls.AddLineBP(P1, P0)
                        modFunctionCalls.AddLineBP(P2, P3)

                    ' Side 1 builds the pleat without deflection and labels it one unit right of
                    ' P0, where the front style 23 label sits only 0.5 right.
                    Case 1
                        LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
                        modCalculations.Locate(ShoulderPt, NeckPt, LegLength / 3, P0)
                        modCalculations.Locate(NeckPt, ShoulderPt, LegLength / 3, P2)
                        modFunctionCalls.AddLineBP(ShoulderPt, P0)
                        modMarkings.RectangleMarking(P0)
                        P1.X = P0.X
                        P1.Y = P0.Y + 1.5
                        P2.Y = P2.Y + 1.5
                        modMarkings.RectangleMarking(P1)
                        LegLength = modCalculations.LINELENGTH(P1, P2)
                        modCalculations.Locate(P2, P1, LegLength * 2, P1)
                        modFunctionCalls.AddLineBP(P1, P2)
                        modMarkings.CircleMarking(P2)

                        P3.X = P2.X
                        P3.Y = P2.Y + 1.5
                        NeckPt.Y = NeckPt.Y + 3
                        modMarkings.CircleMarking(P3)
                        LegLength = modCalculations.LINELENGTH(P3, NeckPt)
                        modCalculations.Locate(NeckPt, P3, LegLength * 2, P3)
                        modFunctionCalls.AddLineBP(P3, NeckPt)
                        modFunctionCalls.AddLineBP(P1, P0)
                        modFunctionCalls.AddLineBP(P2, P3)
                        dpP0.X = P0.X + 1
                        dpP0.Y = P0.Y
                        modGlobals.gsPieceName = "Pleats Fold Up"

                        modText.DrawTextToAngle(dpP0, 0)
                End Select
            ' Styles 13 and 16 draw no back shoulder line.
            Case 13, 16
            Case Else
                Select Case modStructures.udtStyle.BDarts
                    Case 2, 3
                        'FLOP Requires Some LENGTH...
                        If modStructures.udtSetting.ShoulderLength > 0 Then
                            ' The 0.25 drop is applied before the length is set, so it changes
                            ' only the slope of the seam, not its length.
                            ShoulderPt.Y = ShoulderPt.Y + 0.25
                        End If
                        'Set Back Neck Point to Shoulder
                        modCalculations.Locate(NeckPt, ShoulderPt, modGlobals.gdFShLth, ShoulderPt)
                        'Draw Shld Line
                        modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
                    Case Else
                        'Just Draw Back Shoulder Line
                        modCalculations.Locate(modGlobals.gdpBNeckPt, modGlobals.gdpBShldPt, modGlobals.gdFShLth, ShoulderPt)
                        modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
                End Select

        End Select
    End Sub
    '---------------------------------------------------------------------------------------------------------
    'FRONT SHOULDERLINE WITH DARTS PRESENT
	Friend Sub DrawFrontDartsShoulderLine(ByVal NeckPt As modStructures.Point2d, ByVal ShoulderPt As modStructures.Point2d, ByVal ShoulderRight As modStructures.Point2d, ByVal ShoulderLeft As modStructures.Point2d)

        Select Case modStructures.udtStyle.FNeckline

            Case 14, 18

            Case Else
                ' The global gdpFNeckPt is used, not the NeckPt parameter; all arguments are
                ' ByVal, so the caller's points stay unchanged.
                modFunctionCalls.AddLineBP(modGlobals.gdpFNeckPt, ShoulderPt)
                modGlobals.gdFShLth = modCalculations.LINELENGTH(modGlobals.gdpFNeckPt, ShoulderPt)
        End Select
    End Sub
    '----------------------------------------------------------------------------------------------------------

End Module
