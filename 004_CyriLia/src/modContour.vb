Option Strict Off
Option Explicit On
Module modContour
    ''' <summary>
    ''' These module-level fields keep their values from one call to the next.
    ''' </summary>
    Private TopLeg As modStructures.Point2d
    Private BotLeg As modStructures.Point2d
    Private NewTopLeg As modStructures.Point2d
    Private NewBotLeg As modStructures.Point2d
    Private WaistLeft As modStructures.Point2d
    Private WaistRight As modStructures.Point2d
    Private WaistDartCenter As modStructures.Point2d
    Private WaistDartPt As modStructures.Point2d
    Private SideDartCenter As modStructures.Point2d
    Private WaistDartAngle As Double
    Private RDartPt As modStructures.Point2d
    Private LDartPt As modStructures.Point2d
    Private ArmDepth As modStructures.Point2d
    Private ContourDist As Double
    Private dpP0, dpP1, dpP2 As modStructures.Point2d
    Private FChest As Double
    Private BChest As Double
    Private Depth As Double
    Private FWaist As Double
    Private BWaist As Double
    Private SideWaist As modStructures.Point2d
    Private DartEnd As modStructures.Point2d
    Private BustPt As modStructures.Point2d
    Private FUDartPoint As modStructures.Point2d
    Private MidPoint As modStructures.Point2d
    Private OldPoint As modStructures.Point2d
    Private LegLength As Double
    Private Int1, Int2 As modStructures.Point2d
    Private P0, P1, P2 As modStructures.Point2d
    Private P3, P4 As modStructures.Point2d
    Private dp1, dp2, dp3, dp4 As modStructures.Point2d
    Private NewDepth As modStructures.Point2d
    Private MidChest As modStructures.Point2d
    Private SideTop As modStructures.Point2d
    Private SideBottom As modStructures.Point2d
    Private SideDartPt As modStructures.Point2d
    Private NewSideWaist As modStructures.Point2d
    Private LDartEnd As modStructures.Point2d
    Private RDartEnd As modStructures.Point2d
    Private BustAdj As Double
    Private NewSideTop As modStructures.Point2d
    Private SideWaistNew As modStructures.Point2d
    Private FWaistLen As Double
    Private NewSideArm As modStructures.Point2d
    Private Int11, Int22 As modStructures.Point2d
    Private SideDartAngle As Double
    Private MidShlth As modStructures.Point2d
    Private TopBod As modStructures.Point2d
    Private TRContour As modStructures.Point2d
    Private TLContour As modStructures.Point2d
    Private TContour As modStructures.Point2d
    Private BContour As modStructures.Point2d
    Private NeckPt As modStructures.Point2d
    Private ShoulderPt As modStructures.Point2d
    Private UArmMid As modStructures.Point2d
    Private ArmscyeTop As modStructures.Point2d
    Private FArmDepth As modStructures.Point2d

    ''' <summary>
    ''' The parameters FUDartPoint, TLContour and TRContour share names with module fields, so
    ''' inside this routine those names refer to the caller's variables and not the fields. All
    ''' results go back through the ByRef arguments.
    ''' </summary>
    Friend Sub GetContourPoints(ByRef FUDartPoint As modStructures.Point2d, ByRef CTContour As modStructures.Point2d, ByRef CBContour As modStructures.Point2d, ByRef CBraTop As modStructures.Point2d, ByRef CBraBot As modStructures.Point2d, ByRef TLContour As modStructures.Point2d, ByRef TRContour As modStructures.Point2d, ByRef BLContour As modStructures.Point2d, ByRef BRContour As modStructures.Point2d, ByRef STContour As modStructures.Point2d, ByRef SBContour As modStructures.Point2d, ByRef SideseamInt As modStructures.Point2d, ByRef TopAngle As Double, ByRef BotAngle As Double, ByRef CFAngle As Double)
        Try
            Dim Angle As Double
            'WRITTEN      1/10/97
            'MODIFIED     8/22/1999 to extend tight contours from UBust to 10 inches
            '                       below UBust
            'PURPOSE      To locate the Points that define the contour of a Bodice.
            'DESCRIPTION  This module locates the Points needed to construct
            '             a Bodice Contour.
            'SUBROUTINES  CalcArmscye
            'FUNCTIONS    GetContourDist
            'INPUT        UBust from the database and the Point of FUDartPoint.
            'OUTPUT       Locates points TLContour, TRContour, STContour, BRContour,
            '             BLContour, SBContour, and SideseamInt as well as gets
            '             the angles TopAngle, BotAngle and CFAngle.
            '******************************************************************************
            modStructures.udtStyle.FNeckline = 1
            ' These shared style settings are overwritten on every call.
            modStructures.udtStyle.UClosure = 0
            modGlobals.gActiveCAD.SetLayer(-1, 100)
            modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)
            modDartCalculations.BustCupAdjustment(BustAdj)

            'call subroutine to return the Front Bust Dart Point
            modDartCalculations.GetFrontBraDartPoint(FUDartPoint)
            ' ContourDist must be set here because the centre-line contour points below are spaced
            ' from it.
            ContourDist = GetContourDist()
            'call subroutine to return Front and Back Chest distance
            modDartCalculations.GetChest(FChest, BChest)
            'call subroutine to return Front and Back Waist distance
            modDartCalculations.GetWaist(FWaist, BWaist)

            modNecklineCalculations.CalcNeckline()

            modNecklineCalculations.CalcNeckShoulderPoints(BustAdj)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'locate Point of Armscye Depth from center Back
            Depth = (modStructures.udtMeas.Cb / 2)
            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - modStructures.udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + modStructures.udtSetting.FChestLevel
            'call subroutine to calculate Side Bust Dart
            modDartCalculations.CalcBodiceSideBustDart(WaistLeft, WaistRight,
                                    SideTop, SideBottom, SideWaist, FArmDepth, SideDartCenter,
                                    SideDartPt, WaistDartCenter, WaistDartPt)

            'find angle of Side Dart
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

            'sometimes the gdpFarmdepth encroaches on the sideseam because
            'of the side front tapering angle.  So add .5 inches to gdpfarmdepth.x
            FArmDepth.X = FArmDepth.X + 0.5
            'adjust Left Waist Side for rotated Dart
            LegLength = modCalculations.LINELENGTH(FUDartPoint, WaistLeft)
            ' This rotates WaistLeft about FUDartPoint by minus the side dart angle, which closes
            ' the side dart. The length is measured first because LinePt writes its result back
            ' into WaistLeft.
            modCalculations.LinePt(FUDartPoint, WaistLeft, LegLength, -SideDartAngle, WaistLeft)

            'adjust Right Waist Side for rotated Dart
            LegLength = modCalculations.LINELENGTH(SideWaist, FUDartPoint)
            ' SideWaist is rotated by the same angle, so both waist ends stay consistent.
            ' WaistDartAngle is then measured from the rotated WaistLeft.
            modCalculations.LinePt(FUDartPoint, SideWaist, LegLength, -SideDartAngle, SideWaist)

            'find angle of Bodice Center Back
            Angle = modCalculations.CalcAngle(FUDartPoint, WaistLeft, WaistRight)
            WaistDartAngle = Angle

            'call subroutine to reduce waist to flat measure
            dpP1.X = SideWaist.X + 0.25
            dpP1.Y = SideWaist.Y
            FWaistLen = modCalculations.LENGTHOFARC(WaistLeft, dpP1, SideWaist)
            modFunctionCalls.LocatePtArc(WaistLeft, dpP1, SideWaist, (FWaist - modStructures.udtMeas.BraBustPt), SideWaist)

            'find CTContour, CBContour, and CFAngle
            CTContour.X = 0
            ' CTContour and CBContour sit the same distance above and below the dart point, with a
            ' gap of ContourDist less one eighth. For example, a ContourDist of 0.875 puts each
            ' point 0.375 from FUDartPoint.Y.
            CTContour.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2

            CBContour.X = 0
            CBContour.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2
            'call subroutine to find the bodice Contour dart points
            CBraTop.X = 0
            ' The bra points lie one unit beyond the top and bottom contour points.
            CBraTop.Y = FUDartPoint.Y + (ContourDist - 0.125) / 2 + 1

            CBraBot.X = 0
            CBraBot.Y = FUDartPoint.Y - (ContourDist - 0.125) / 2 - 1

            CFAngle = modCalculations.CalcAngle(FUDartPoint, CTContour, CBContour)

            'find MNPoint
            'find the top of Bodice CL by finding the intersection of
            'ArmDepth and LNKShldLine
            modCalculations.LocateMid(gdpFShldPt, gdpFNeckPt, MidShlth)
            dpP0.X = FUDartPoint.X - 1
            dpP0.Y = FUDartPoint.Y + modStructures.udtSetting.BraHeight

            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + modStructures.udtSetting.BraHeight

            ' TopBod is where the line from MidShlth through the dart point crosses the line from
            ' FArmDepth to a point BraHeight above the dart point. Because FArmDepth.X has already
            ' been moved, the order of these steps matters.
            modCalculations.FindInt(MidShlth, FUDartPoint, FArmDepth, dpP1, TopBod)
            'find the Top Left end of the contour and
            'Top Right end of the contour

            'find a point 1/4 of the waist Contour distance
            'down from Top Bodice CL and on the CL
            'find the intersection of a perpindicular from that point
            'and a radius of BRBustPt from the BDPoint

            'find the intersection of a perpindicular from that point
            'and a radius of BRBustPt from the BDPoint

            'using the X coordinate on the front CL
            'and the Y coordinate at the new x,y location on the radius
            'locate new point to find parallelogram for TRContour
            modCalculations.Locate(TopBod, FUDartPoint, (ContourDist / 2), P0)
            ' Both top ends are offset by ContourDist/2 from the same point P0, at opposite signs
            ' of gdRAngle, so they mirror each other about the TopBod line.
            modCalculations.LinePt(TopBod, P0, ContourDist / 2, -gdRAngle, TLContour)

            'find a point 1/4 of the waist Contour distance
            'down from Top Bodice CL and on the CL
            'find the intersection of a perpindicular from that point
            'and a radius of BRBustPt from the BDPoint

            'find the intersection of a perpindicular from that point
            'and a radius of BRBustPt from the BDPoint

            'using the X coordinate on the front CL
            'and the Y coordinate at the new x,y location on the radius
            'locate new point to find parallelogram for TRContour
            modCalculations.Locate(TopBod, FUDartPoint, (ContourDist / 2), P0)
            modCalculations.LinePt(TopBod, P0, ContourDist / 2, gdRAngle, TRContour)

            'find the Bottom Right end of the contour and
            'Bottom Left end on the Bodice CL

            'using the UBust radius of the circle centered at the Bust Dart point
            'find the intersection with WaistRt a point encompassing the
            'waistline of the bodice so when taped the taper of the front
            'will disappear
            modCalculations.Locate(FUDartPoint, WaistRight, modStructures.udtMeas.BustRadius, P0)

            'find a point 1/4 of the waist Contour distance
            'down from Top Bodice CL and on the CL
            'find the intersection of a perpindicular from that point
            'and a radius of BRBustPt from the BDPoint
            modCalculations.Locate(P0, FUDartPoint, (ContourDist / 2), P1)
            modCalculations.LinePt(P1, P0, ContourDist / 2, gdRAngle, BRContour)

            'find the intersection of the 8 line with a circle
            'radius of BRBustPt that has been reduced to a flat measure
            modCalculations.Locate(FUDartPoint, BRContour, modStructures.udtMeas.BustRadius, BRContour)
            'using the UBust radius of the circle centered at the Bust Dart point
            'find the intersection with WaistLeft a point encompassing the
            'waistline of the bodice so when taped the taper of the front
            'will disappear
            modCalculations.Locate(FUDartPoint, WaistLeft, modStructures.udtMeas.BustRadius, P0)
            modCalculations.Locate(P0, FUDartPoint, ContourDist / 2, P1)
            modCalculations.LinePt(P1, P0, ContourDist / 2, -gdRAngle, BLContour)

            'adjust the y value based on the amout that meets the
            'side front waist
            modCalculations.Locate(FUDartPoint, BLContour, modStructures.udtMeas.BustRadius, BLContour)
            ' These angles are measured only after the BustRadius adjustments, so they describe
            ' the final contour ends.
            TopAngle = modCalculations.CalcAngle(FUDartPoint, TLContour, TRContour)
            BotAngle = modCalculations.CalcAngle(FUDartPoint, BLContour, BRContour)

            'find SBContour, STContour, and SideseamInt
            'rotate the sideseam until parallel to the BDPoint
            'to length of waistline not including BraWidth
            dpP0.X = FUDartPoint.X - 1
            dpP0.Y = FUDartPoint.Y
            modCalculations.FindInt(FUDartPoint, dpP0, FArmDepth, SideWaist, SideseamInt)
            modCalculations.Locate(SideseamInt, FArmDepth, 1, STContour)
            modCalculations.Locate(SideseamInt, SideWaist, 1, SBContour)
        Catch ex As Exception
            ' After an exception, the ByRef outputs keep whatever was assigned before the failure.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            modErrorCodes.GeneralError(sProcName, ex)
        End Try
    End Sub
    Friend Function GetContourDist() As Double
        'assign variables to the Measurements of UBust and ChestCir
        Dim strUBust As String
        Dim iUBust, iDist As Integer
        Dim FinalContour As Double
        'find the second digit of UBust and separate
        'to determine which case the contour belongs
        strUBust = Mid(CStr(CInt(modStructures.udtMeas.UnderBust)), 2, 1)
        'assign to a variable
        iUBust = CInt(strUBust)
        'determine contour length based of UBust digit
        Select Case iUBust
            ' For example, an UnderBust of 33 has the digit 3, so FinalContour is 38. An UnderBust
            ' of 32 has the digit 2, so FinalContour is 36.
            Case 1, 3, 5, 7, 9
                'digit 1,3,5,7 and 9 add five
                FinalContour = modStructures.udtMeas.UnderBust + 5
            Case Else
                'digit 0,2,4,6 and 8 add four
                FinalContour = modStructures.udtMeas.UnderBust + 4
        End Select
        'find the distance between the ChestCir and FinalContour
        iDist = CInt(modStructures.udtMeas.ChestCir - FinalContour)
        ' When the chest measure is at or below FinalContour, the difference is held at 1, which
        ' gives the smallest width of 0.625.
        If iDist < 1 Then
            iDist = 1
        End If
        'find the Contour length based on the distance found earlier
        'in iDist variable
        Select Case iDist
            ' The width grows by one eighth for each unit of difference, running from 0.625 up to
            ' 1.5. Any difference of 8 or more gives 1.5. For example, ChestCir 39 with
            ' FinalContour 36 gives a difference of 3 and a width of 0.875.
            Case 1
                Return 0.625
            Case 2
                Return 0.75
            Case 3
                Return 0.875
            Case 4
                Return 1.0
            Case 5
                Return 1.125
            Case 6
                Return 1.25
            Case 7
                Return 1.375
            Case 8
                Return 1.5
            Case Else
                Return 1.5
        End Select
    End Function
End Module
