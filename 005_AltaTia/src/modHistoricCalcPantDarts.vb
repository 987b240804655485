' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modHistoricCalcPantDarts

    Private dpP0, dpP1, RDart2, RDart3, LDart2, LDart3, RDart4, LDart4 As modStructures.Point2d
    Private LegLength As Double
    Private CbWaistPt, CfWaistPt As modStructures.Point2d  ' Center Front & Back Waist points
    Private FHip, BHip, FWaist, BWaist, FCwd, BCwd, Sideseam, CFront, CBack, Crotch As Double
    Private FSideWaist, BSideWaist, CenterWaist, SideHip As modStructures.Point2d
    Private FCrotchExt, BCrotchExt, FDart, BDart, SDart, FWaistLen, BWaistLen, FWaistLenBefore, BWaistLenBefore, BustAdj As Double
    Private dAngle As Double
    Private CrotchPt, BCrotchPt, CfWaist, CbWaist As modStructures.Point2d
    Private LeftTop, LeftBot, RightTop, RightBot, MidHip, FMidHip, BMidHip, FSideHip, BSideHip As modStructures.Point2d
    Private FMidCrotch, BMidCrotch As modStructures.Point2d
    Private FGrain, BGrain, FHem, BHem As Double
    Private CbDartPt As modStructures.Point2d
    Dim WaistLen1, WaistLen2, WaistLen3, WaistLen4 As Double

    ''' <summary>
    ''' Front crotch extension for CrotchCut 3, looked up from HipCir. Example: 38 gives 2.0 and 45
    ''' gives 2.375.
    ''' </summary>
    Friend Function JEANSCROTCH() As Double

        ' The tests run in order with no exit, so the last match wins. A HipCir of 0 or below also
        ' passes the next test and returns 1.375.
        If udtMeas.HipCir = 0 Then JEANSCROTCH = 0
        If udtMeas.HipCir < 32 Then JEANSCROTCH = 1.375
        If udtMeas.HipCir >= 32 And udtMeas.HipCir < 33 Then JEANSCROTCH = 1.5
        If udtMeas.HipCir >= 33 And udtMeas.HipCir < 34 Then JEANSCROTCH = 1.625
        If udtMeas.HipCir >= 34 And udtMeas.HipCir < 35 Then JEANSCROTCH = 1.75
        If udtMeas.HipCir >= 35 And udtMeas.HipCir < 36 Then JEANSCROTCH = 1.875
        ' Steps are 1/8 per inch from 32 to 36, then 1/8 per 2 inches from 40 up. 36 up to 40 is
        ' one 4-inch band.
        If udtMeas.HipCir >= 36 And udtMeas.HipCir < 40 Then JEANSCROTCH = 2.0
        If udtMeas.HipCir >= 40 And udtMeas.HipCir < 42 Then JEANSCROTCH = 2.125
        If udtMeas.HipCir >= 42 And udtMeas.HipCir < 44 Then JEANSCROTCH = 2.25
        If udtMeas.HipCir >= 44 And udtMeas.HipCir < 46 Then JEANSCROTCH = 2.375
        If udtMeas.HipCir >= 46 And udtMeas.HipCir < 48 Then JEANSCROTCH = 2.5
        If udtMeas.HipCir >= 48 And udtMeas.HipCir < 50 Then JEANSCROTCH = 2.625
        If udtMeas.HipCir >= 50 And udtMeas.HipCir < 52 Then JEANSCROTCH = 2.75
        If udtMeas.HipCir >= 52 And udtMeas.HipCir < 54 Then JEANSCROTCH = 2.875
        If udtMeas.HipCir >= 54 And udtMeas.HipCir < 56 Then JEANSCROTCH = 3.0
        If udtMeas.HipCir >= 56 And udtMeas.HipCir < 58 Then JEANSCROTCH = 3.125
        If udtMeas.HipCir >= 58 And udtMeas.HipCir < 60 Then JEANSCROTCH = 3.25
        If udtMeas.HipCir >= 60 And udtMeas.HipCir < 62 Then JEANSCROTCH = 3.375
        If udtMeas.HipCir >= 62 And udtMeas.HipCir < 64 Then JEANSCROTCH = 3.5
        If udtMeas.HipCir >= 64 And udtMeas.HipCir < 66 Then JEANSCROTCH = 3.625
        If udtMeas.HipCir >= 66 And udtMeas.HipCir < 68 Then JEANSCROTCH = 3.75
        If udtMeas.HipCir >= 68 And udtMeas.HipCir < 70 Then JEANSCROTCH = 3.875
        ' Caps at 4.0 for any HipCir of 70 or more.
        If udtMeas.HipCir >= 70 Then JEANSCROTCH = 4.0
    End Function

End Module
