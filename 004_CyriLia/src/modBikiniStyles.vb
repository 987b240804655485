''' <summary>
''' Drafts the front piece of a string bikini top from body measurements, then draws it on the
''' active CAD layer: edges, an arc, a grainline, a label, optional seams and optional straps.
''' Module-level fields hold the points shared between steps. dpP0 and dpP1 serve as scratch values
''' and are overwritten several times. The helper calls at the top run first, in order, before the
''' neck and shoulder globals are copied.
''' </summary>
Module modBikiniStyles

    Dim dpP0, dpP1, dpP2, ShoulderLeft, ShoulderRight, WaistLeft, WaistRight, WaistDartCenter As Point2d
    Dim WaistDartPt, SideDartCenter As Point2d
    Dim DartAngle, FChest, Depth, FWaist, LegLength As Double
    Dim FSideWaist, Int1, Int2, P0, P1, P2, P3, FArmDepth As Point2d
    Dim SideTop, SideBottom, SideDartPt As Point2d
    Dim BustAdj As Double
    Dim NeckPt, ShoulderPt, FUDartPoint As Point2d

    Friend Sub StringBikini()
        '------------------------------------------------------------------------------------------------------ [StringBikini]
        ' DESCRIPTION:  String Bikini is a party dress for the little girl! This is the front.
        '------------------------------------------------------------------------------------------------------ [StringBikini]
        Try

            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, dpP0)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            Call GetChest(FChest, 0.0)
            Call GetWaist(FWaist, 0.0)

            ' Depth is two thirds of the Cf measurement, so a Cf of 12 gives 8.
            Depth = (udtMeas.Cf / 3) * 2
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            Call CalcBodiceSideBustDart(WaistLeft, WaistRight, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt, WaistDartCenter, WaistDartPt)
            DartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' WaistLeft and FSideWaist are each re-placed at their own measured distance from
            ' FUDartPoint, turned by minus DartAngle. This swings the side-dart legs around the
            ' dart point.
            LegLength = LINELENGTH(FUDartPoint, WaistLeft)
            Call LinePt(FUDartPoint, WaistLeft, LegLength, -DartAngle, WaistLeft)
            LegLength = LINELENGTH(FSideWaist, FUDartPoint)
            Call LinePt(FUDartPoint, FSideWaist, LegLength, -DartAngle, FSideWaist)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The top point lies 5 units from the dart point toward the shoulder point. The strap
            ' width is then centred horizontally on it.
            Call Locate(FUDartPoint, ShoulderPt, 5, dpP1)           ' use u-shld pt to define top of front....
            ShoulderRight.X = dpP1.X + udtSetting.StrapWidth / 2
            ShoulderRight.Y = dpP1.Y
            ShoulderLeft.X = dpP1.X - udtSetting.StrapWidth / 2
            ShoulderLeft.Y = dpP1.Y
            Call AddLineBP(ShoulderLeft, ShoulderRight)         ' draw line between shoulders

            Call Locate(FUDartPoint, WaistRight, udtMeas.BustRadius + 0.5, P0)
            Call LinePt(P0, FUDartPoint, udtMeas.BustRadius + 0.5, -gdRAngle, P1)  ' set up line to find right side int for shoulder....
            ' dpP0 and dpP1 are reused as a vertical line at X = 0 running from 0 to Cf. Int1 is
            ' where the perpendicular through P0 meets it.
            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = 0
            dpP1.Y = udtMeas.Cf
            Call FindInt(dpP0, dpP1, P0, P1, Int1)
            Call AddLineBP(ShoulderRight, Int1)
            LegLength = LINELENGTH(ShoulderRight, Int1)             ' store leg length

            Call Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius + 0.5, P2)
            Call LinePt(P2, FUDartPoint, udtMeas.BustRadius + 0.5, gdRAngle, P3)   ' set up line to find int for armhole....
            Call FindInt(P2, P3, FArmDepth, FSideWaist, Int2)
            Call Locate(ShoulderLeft, Int2, LegLength, Int2)
            Call AddLineBP(ShoulderLeft, Int2)
            ' AddArcBP receives Int1, a helper point 0.25 left of Int1, and Int2 to shape the
            ' lower edge.
            dpP0.X = Int1.X - 0.25
            dpP0.Y = Int1.Y
            Call AddArcBP(Int1, dpP0, Int2)

            ' The grainline runs at ShoulderLeft.X, from 0.75 off the shoulder line to 0.5 past
            ' P0.
            dpP0.X = ShoulderLeft.X                         ' draw straight of grain
            dpP0.Y = ShoulderRight.Y - 0.75
            dpP1.X = ShoulderLeft.X
            dpP1.Y = P0.Y + 0.5
            Call DrawGrainline(dpP0, dpP1)

            dpP0.X = FUDartPoint.X - 2
            dpP0.Y = FUDartPoint.Y + 0.5
            gsPieceName = "Front"
            Call DrawText(dpP0, 100)

            ' Seam allowances are added only when SeamAll is positive.
            If udtSetting.SeamAll > 0# Then Call AddSeams(100, colUFront, True)

            ' Strap styles 1 and 2 draw straps starting 3 from the shoulder line. Any other value
            ' draws no straps.
            Select Case udtStyle.StrapStyle
                Case 1
                    Call Straps(ShoulderLeft.Y + 3, 25)
                Case 2
                    Call ShapedStraps(ShoulderLeft.Y + 3, 25)
            End Select

        Catch ex As System.Exception
            ' ------------------------------------------------------------------------ [ Error ]
            Dim sMethod As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            ' Any exception is reported through GeneralError together with this method's name.
            Call GeneralError(sMethod, ex)
            ' ------------------------------------------------------------------------ [ Error ]
        End Try

    End Sub


End Module
