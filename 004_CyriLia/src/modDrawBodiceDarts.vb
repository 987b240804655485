Option Strict Off
Option Explicit On

Imports CADEngineCameo.NET

''' <summary>
''' LegLength is module-wide scratch shared by CalcUpperFrontDarts and TrueDartEnd. Every step
''' re-measures it before use, so never rely on it holding a value across calls.
''' </summary>
Module modDrawBodiceDarts
	
	'Calculates the Shoulder, Front/Side, ArmRd/Side Darts Positions
	'
	Private LegLength As Double
	'==============================================
    '---------------------------------------------------
    Friend Sub CalcUpperFrontDarts(ByVal NeckPt As modStructures.Point2d, ByRef ShoulderPt As modStructures.Point2d, ByVal DartPoint As modStructures.Point2d, ByRef UarmMid As modStructures.Point2d, ByRef LArmMid As modStructures.Point2d, ByRef ArmDepth As modStructures.Point2d, ByVal SideDartAngle As Double, ByRef ShoulderRight As modStructures.Point2d, ByRef ShoulderLeft As modStructures.Point2d, ByRef ArmscyeTop As modStructures.Point2d, ByRef ArmscyeBottom As modStructures.Point2d)
        '
        'Finds the center of the Shoulder Dart
        '
        LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
        ' The shoulder dart centre sits ShoulderDartPos past the halfway mark. A 5.0
        ' neck-to-shoulder line with ShoulderDartPos 0.5 gives 3.0; a zero setting gives 2.5.
        LegLength = (LegLength / 2) + modStructures.udtSetting.ShoulderDartPos
        'NOTE: This finds the center of the shoulder dart in a perfect world
        modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
        'Rotate the ArmRd/Side Dart Positions
        LegLength = modCalculations.LINELENGTH(DartPoint, ArmscyeTop)
        'SideDartAngle is already measured in radians
        modCalculations.LinePt(DartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
        ' LArmMid and ArmDepth are both input and output of LinePt, so the caller's points are
        ' replaced. LegLength is re-measured first because it still holds the ArmscyeTop distance.
        LegLength = modCalculations.LINELENGTH(DartPoint, LArmMid)
        modCalculations.LinePt(DartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
        LegLength = modCalculations.LINELENGTH(DartPoint, ArmDepth)
        modCalculations.LinePt(DartPoint, ArmDepth, LegLength, SideDartAngle, ArmDepth)
        ' Only styles 10, 3, 11 and 12 also move ArmscyeTop, UarmMid and ShoulderPt. Every other
        ' style leaves them as passed in.
        Select Case modStructures.udtStyle.FDarts
            Case 10
                ' This must follow the ArmscyeBottom calculation above, which reads the old
                ' ArmscyeTop. After this both hold the same point.
                ArmscyeTop.X = ArmscyeBottom.X
                ArmscyeTop.Y = ArmscyeBottom.Y
                LegLength = modCalculations.LINELENGTH(DartPoint, UarmMid)
                modCalculations.LinePt(DartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
                LegLength = modCalculations.LINELENGTH(DartPoint, ShoulderPt)
                modCalculations.LinePt(DartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
                LegLength = modCalculations.LINELENGTH(DartPoint, ShoulderRight)
                ' ShoulderRight keeps the position set above and ShoulderLeft gets its turned
                ' copy. DrawFrontUpperDarts style 10 draws dart legs to this pair.
                modCalculations.LinePt(DartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)
            ' These styles make the same moves as style 10 without the shoulder pair, so
            ' ShoulderLeft is left unchanged.
            Case 3, 11, 12
                ArmscyeTop.X = ArmscyeBottom.X
                ArmscyeTop.Y = ArmscyeBottom.Y
                LegLength = modCalculations.LINELENGTH(DartPoint, UarmMid)
                modCalculations.LinePt(DartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
                LegLength = modCalculations.LINELENGTH(DartPoint, ShoulderPt)
                modCalculations.LinePt(DartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
        End Select
    End Sub
    '----------------------------------------------------------
    Friend Sub DrawFrontUpperDarts(ByVal NeckPt As modStructures.Point2d, ByVal DartPoint As modStructures.Point2d, ByVal SideTop As modStructures.Point2d, ByVal SideBottom As modStructures.Point2d, ByVal ShoulderLeft As modStructures.Point2d, ByVal ShoulderRight As modStructures.Point2d, ByVal ArmscyeTop As modStructures.Point2d, ByVal ArmscyeBottom As modStructures.Point2d, ByVal SideDartCenter As modStructures.Point2d, ByVal DartPt As modStructures.Point2d, ByVal ArmDepth As modStructures.Point2d)
        'Draws the End Points for the Side and Shoulder Darts
        Dim UarmMid As New modStructures.Point2d
        '
        Select Case modStructures.udtStyle.FDarts
            ' UarmMid is local and DartPt is ByVal here, so the points found below only feed the
            ' drawing. Styles not listed draw nothing.
            Case 4
                modCalculations.LocateMid(SideTop, SideBottom, UarmMid)
                '
                'Find the DartDepth Coordinates
                modCalculations.Locate(DartPoint, UarmMid, modStructures.udtSetting.UFDartLength, DartPt)
                '
                'Check for the real Dart End based on Center of Dart
                TrueSideDartEnd(SideDartCenter, DartPt, SideTop, SideBottom)
                'Draw True Legs from dart end to seamline
                modMarkings.DrawDartLeg(DartPt, SideTop)
                modMarkings.DrawDartLeg(DartPt, SideBottom)
            ' Same dart end as style 4, but drawn as plain lines with no dart centre.
            Case 7
                modCalculations.LocateMid(SideTop, SideBottom, UarmMid)
                '
                'Find the DartDepth Coordinates
                modCalculations.Locate(DartPoint, UarmMid, modStructures.udtSetting.UFDartLength, DartPt)
                '
                'Draw the Front Apex Lines
                modFunctionCalls.AddLineBP(DartPt, SideTop)
                modFunctionCalls.AddLineBP(DartPt, SideBottom)
            Case 10
                TrueDartEnd(ShoulderRight, ShoulderLeft, NeckPt, DartPoint, DartPt)
                modMarkings.DrawDartLeg(DartPt, ShoulderRight)
                modMarkings.DrawDartLeg(DartPt, ShoulderLeft)
            Case 8
                TrueDartEnd(ArmscyeTop, ArmscyeBottom, ArmDepth, DartPoint, DartPt)
                modMarkings.DrawDartLeg(ArmscyeTop, DartPt)
                modMarkings.DrawDartLeg(ArmscyeBottom, DartPt)
        End Select
        '
    End Sub
    '-----------------------------------------------
    Friend Sub TrueDartEnd(ByRef DartTop As modStructures.Point2d, ByRef DartBottom As modStructures.Point2d, ByRef IntPt As modStructures.Point2d, ByRef DartPoint As modStructures.Point2d, ByRef DartPt As modStructures.Point2d)
        'Checks for the True DartEnd on a Dart
        Dim Pt0 As New modStructures.Point2d
        Dim OppAngle As Double
        Dim Pt1 As New modStructures.Point2d
        'Find the center of the Dart End Leg to Center of Body Dart Leg
        modCalculations.LocateMid(DartTop, DartBottom, Pt0)
        'Find the Opposite Angle from Midway between DartTop/DartBottom to Dart Center and IntPt
        If modStructures.udtStyle.FDarts = 12 Then
            OppAngle = modGlobals.gdRAngle
        Else
            OppAngle = modCalculations.CalcAngle(DartBottom, DartPoint, IntPt)
        End If
        'Now Rotate DartLeg at that Opposite Angle
        LegLength = modCalculations.LINELENGTH(DartPoint, DartBottom)
        ' The supplement of OppAngle is passed: an OppAngle of 1.2 radians gives about 1.9416.
        modCalculations.LinePt(DartBottom, DartPoint, LegLength, (3.14159265358979 - OppAngle), Pt1)
        'NOTE: Yes, DartBottom Does Goto the DartPoint and not return to the Waist!
        modCalculations.FindInt(DartPoint, Pt0, DartBottom, Pt1, Pt0)
        'Draw DartLeg to True Dart Depth
        modCalculations.Locate(DartPoint, Pt0, modStructures.udtSetting.UFDartLength, DartPt)
        modMarkings.DrawDartCenter(Pt0, DartPt)
        'Redraw True Dart Legs from dart end to seamline
        modFunctionCalls.AddLineBP(DartTop, Pt0)
        modFunctionCalls.AddLineBP(DartBottom, Pt0)

    End Sub
    '--------------------------------------------------------------
    Friend Sub TrueSideDartEnd(ByRef SideDartCenter As modStructures.Point2d, ByRef SideDartPt As modStructures.Point2d, ByRef SideTop As modStructures.Point2d, ByRef SideBottom As modStructures.Point2d)
        'Draw True Legs from dart end to seamline
        modMarkings.DrawDartCenter(SideDartCenter, SideDartPt)
        ' The legs end at SideDartCenter, not at SideDartPt.
        modFunctionCalls.AddLineBP(SideTop, SideDartCenter)
        modFunctionCalls.AddLineBP(SideBottom, SideDartCenter)
    End Sub

End Module
