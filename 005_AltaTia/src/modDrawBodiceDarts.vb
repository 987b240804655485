' Computes dart leg points for the upper front bodice from existing pattern points. Each step
' measures a distance and passes it, with the dart angle, to modCalculations routines that write
' the result into one of the ByRef point arguments, so the caller's points change. LegLength is
' scratch storage shared by both routines and is overwritten before every use.
Option Strict Off
Option Explicit On
Module modDrawBodiceDarts
	''' <summary>
	''' Holds only the latest distance, so no value carries over between steps or calls.
	''' </summary>
	Dim LegLength As Double 'Lenght of dart legs
	
	
    Friend Sub CalcUpperFrontDarts(ByRef NeckPt As modStructures.Point2d, ByRef ShoulderPt As modStructures.Point2d, ByRef DartPoint As modStructures.Point2d, ByRef UarmMid As modStructures.Point2d, ByRef LArmMid As modStructures.Point2d, ByRef ArmDepth As modStructures.Point2d, ByRef SideDartAngle As Double, ByRef ShoulderRight As modStructures.Point2d, ByRef ShoulderLeft As modStructures.Point2d, ByRef ArmscyeTop As modStructures.Point2d, ByRef ArmscyeBottom As modStructures.Point2d)
		
		'Shoulder - Locate shoulder dart point -
		LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
        ' The shoulder dart sits past the middle of the shoulder line by the ShoulderDartPos
        ' setting. A 12 unit line with a setting of 1 gives 12/2 + 1 = 7 from NeckPt.
        LegLength = (LegLength / 2) + modStructures.udtSetting.ShoulderDartPos
		modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
		
		
		'Side - Locate side bust dart points
		LegLength = modCalculations.LINELENGTH(DartPoint, ArmscyeTop)
		' The result goes into ArmscyeBottom, while ArmscyeTop is left unchanged.
		modCalculations.LinePt(DartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
        LegLength = modCalculations.LINELENGTH(DartPoint, LArmMid)
		' LArmMid is both the line end and the output, so its length must be taken before the call
		' replaces it.
		modCalculations.LinePt(DartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
        LegLength = modCalculations.LINELENGTH(DartPoint, ArmDepth)
		modCalculations.LinePt(DartPoint, ArmDepth, LegLength, SideDartAngle, ArmDepth)
	End Sub
	
	Friend Sub CalcCowlUpperFrontDarts(ByRef NeckPt As modStructures.Point2d, ByRef ShoulderPt As modStructures.Point2d, ByRef DartPoint As modStructures.Point2d, ByRef UarmMid As modStructures.Point2d, ByRef LArmMid As modStructures.Point2d, ByRef ArmDepth As modStructures.Point2d, ByRef SideDartAngle As Double, ByRef ArmscyeTop As modStructures.Point2d, ByRef ArmscyeBottom As modStructures.Point2d)

        'Side - Locate side bust dart legs
        LegLength = modCalculations.LINELENGTH(DartPoint, ArmscyeTop)
        ' These are the same side dart steps as in CalcUpperFrontDarts.
        modCalculations.LinePt(DartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
        LegLength = modCalculations.LINELENGTH(DartPoint, LArmMid)
        modCalculations.LinePt(DartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
        LegLength = modCalculations.LINELENGTH(DartPoint, ArmDepth)
        modCalculations.LinePt(DartPoint, ArmDepth, LegLength, SideDartAngle, ArmDepth)

        'Shoulder - Locate shoulder dart legs
        LegLength = modCalculations.LINELENGTH(DartPoint, UarmMid)
        ' Each shoulder point gets the same call as the side points, using its own distance from
        ' DartPoint, and is overwritten in place.
        modCalculations.LinePt(DartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)
        LegLength = modCalculations.LINELENGTH(DartPoint, ShoulderPt)
        modCalculations.LinePt(DartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
        LegLength = modCalculations.LINELENGTH(DartPoint, NeckPt)
        modCalculations.LinePt(DartPoint, NeckPt, LegLength, SideDartAngle, NeckPt)

    End Sub

End Module
