''' <summary>
''' All pattern points are module fields shared by the three layouts, and each layout overwrites
''' them. Center front lies on X = 0, the waist on Y = 0, and the body extends into negative X.
''' </summary>
Module modBraSlopers
    Private dBodyWidth As Double
    Private FStrapPt As modStructures.Point2d
    Private BStrapPt As modStructures.Point2d
    Private CfTop As modStructures.Point2d
    Private CFBottom As modStructures.Point2d
    Private CBTop As modStructures.Point2d
    Private CBBottom As modStructures.Point2d
    Private SSTop As modStructures.Point2d
    Private SSBottom As modStructures.Point2d
    Private FSSTop As modStructures.Point2d
    Private FSSBottom As modStructures.Point2d
    Private BWaistLeft As modStructures.Point2d
    Private BWaistRight As modStructures.Point2d
    Private BDartPoint As modStructures.Point2d
    Private BustPtDiff As Double
    Private BustMoundDiff As Double
    Private CurveLength1 As Double
    Private CurveLength2 As Double
    Private CurveLength3 As Double
    Private CurveLength4 As Double
    Private UFSSMid As modStructures.Point2d
    Private LFSSMid As modStructures.Point2d
    Private FSSMid As modStructures.Point2d
    Private CFLowerMid As modStructures.Point2d
    Private CFUpperMid As modStructures.Point2d
    Private CfMid As modStructures.Point2d
    Private MidBustCurve As modStructures.Point2d
    Private MidLtWireCurve As modStructures.Point2d
    Private MidRtWireCurve As modStructures.Point2d
    Private MidRtBustCurve As modStructures.Point2d
    Private CurveAdj As Double
    Private SideTopLength As Double
    Private SideBottomLength As Double
    Private BWaistDartAngle As Double
    Private FHip As Double
    Private BHip As Double
    Private WDartLength As Double
    Private TopDartAngle As Double
    Private BottomDartAngle As Double
    Private FArmDepth As modStructures.Point2d
    Private FSideWaist As modStructures.Point2d
    Private BArmDepth As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d
    Private ShoulderLeft As modStructures.Point2d
    Private ShoulderRight As modStructures.Point2d
    Private SideDartAngle As Double
    Private SideDartPt As modStructures.Point2d
    Private WaistDartPt As modStructures.Point2d
    Private WaistDartAngle As Double
    Private WaistDartCenter As modStructures.Point2d
    Private SideTop As modStructures.Point2d
    Private SideBottom As modStructures.Point2d
    Private WaistLeft As modStructures.Point2d
    Private WaistRight As modStructures.Point2d
    Private FWaist As Double
    Private BChest As Double
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private RtWireCurveLength As Double
    Private LtWireCurveLength As Double
    Private BodSideseam As Double
    Private dBraBandDiff As Double
    Private CFDartAngle As Double
    Private SSDartAngle As Double
    Private ShoulderDartAngle As Double
    Private FChest As Double
    Private Depth As Double
    Private Chest As Double
    Private BWaist As Double
    Private SideWaist As modStructures.Point2d
    Private FUDartPoint As modStructures.Point2d
    Private LegLength As Double
    Private Int1 As modStructures.Point2d
    Private Int2 As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    Private P4 As modStructures.Point2d
    Private P5 As modStructures.Point2d
    Private dAngle As Double
    Private CbWaist As Double
    Private BWaistDart As Double
    Private Cb As Double
    Private ArmDepth As modStructures.Point2d
    Private BustAdj As Double
    ''' <summary>
    ''' Vertical layout: computes the front cup and back band points, then adds the center front,
    ''' dart and side lines and both wire arcs. Any exception is passed to GeneralError with this
    ''' Sub's name, leaving the fields partly computed.
    ''' </summary>
    Friend Sub VerticalBraSloper()
        Try
            BraBustCupAdjustment(BustAdj)
            GetBraChest(FChest, BChest)
            GetFrontBraDartPoint(FUDartPoint)

            'Waist 
            GetWaist(udtMeas.WaistCir, FWaist, BWaist)
            CalcNeckline(Cb, BustAdj)
            CalcNeckShoulderPoints(BustAdj) 'Creates shoulder neck points

            Depth = udtMeas.Cb / 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            BWaistDart = BraBackDartWidth()

            'Create the front and back Strap lines Locations
            LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            LocateMid(gdpBShldPt, gdpBNeckPt, BStrapPt)

            CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)

            '2007-08-02 calculate side waist term
            Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            'side dart legs
            LocateMid(gdpFNeckPt, gdpFShldPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            'Move side dart legs down 
            Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            '2007-03-26 rotate sh dart 1/4
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            ' Each leg turns a quarter of SideDartAngle, in opposite directions, so the angle
            ' between the legs changes by half of SideDartAngle in total.
            LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            LinePt(FUDartPoint, ShoulderLeft, LegLength, SideDartAngle / 4, ShoulderLeft)

            'Calculate Cloth width
            dBodyWidth = -(ArmDepth.X - BChest)

            CfTop.X = 0
            ' The center front height is centered on the dart point's Y. For example, a
            ' BraCfHeight of 2 puts CfTop 1 above and CFBottom 1 below.
            CfTop.Y = FUDartPoint.Y + udtSetting.BraCfHeight / 2
            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - udtSetting.BraCfHeight / 2
            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y
            CFUpperMid.X = 0
            CFUpperMid.Y = FUDartPoint.Y
            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y
            CBTop.X = -dBodyWidth
            ' CBTop sits 1/2 above the dart point and CBBottom sits BraCbHeight - 1/2 below it, so
            ' the center back spans exactly BraCbHeight.
            CBTop.Y = FUDartPoint.Y + 1 / 2
            CBBottom.X = -dBodyWidth
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight - 1 / 2)
            'changed 3.8" to 3" to derterminte dart location 2007-12-26
            BDartPoint.X = -(dBodyWidth - 3.0 - BWaistDart / 2)
            BDartPoint.Y = FUDartPoint.Y + 1
            BWaistRight.X = -(dBodyWidth - 3.0 - BWaistDart)
            BWaistRight.Y = 0
            BWaistLeft.X = -(dBodyWidth - 3.0)
            BWaistLeft.Y = 0

            'Calculate the back dart width
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)
            ' The measured half-spread is doubled here. Turning each leg by half of this value
            ' turns each one by the full measured angle, in opposite directions.
            BWaistDartAngle = BWaistDartAngle * 2
            'Lines aren't equal, so I halved the angle then 
            'Increased the lines until they were of equal length
            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            'This increases the body side bust darts' side length..
            Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + 1 / 4, BWaistRight)
            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + 1 / 4, BWaistLeft)

            'found the real angle, now the form it by these coordinates
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            '3/30/2007 end

            'begin bust dart calcs
            'find int of the high point and the top side seam
            '3/30/2007 Body side seam 
            dpP0.X = ArmDepth.X
            ' dpP0 and dpP1 share X = ArmDepth.X, so together they define a vertical line at the
            ' arm depth for FindInt.
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1
            FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)
            ' This uses dpP1 from the lines just above. dpP0 and dpP1 are reused scratch points
            ' and are overwritten on the next lines, so this call must stay before them.
            Locate(SSTop, dpP1, (udtSetting.BraCbHeight + 1 / 2), SSBottom)

            'Body Side Seam to Front Dart Shoulder Line
            dpP0.X = -udtMeas.BustMound
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -udtMeas.BustMound
            dpP1.Y = FUDartPoint.Y - 1

            FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)

            dpP0.X = FSSTop.X
            ' A second point 5 below FSSTop gives a vertical line through FSSTop for the
            ' intersection on the next line.
            dpP0.Y = FSSTop.Y - 5.0#

            FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)
            ' FSSBottom is shifted 3/8 along X after the intersection, so it no longer lies on the
            ' vertical through FSSTop.
            FSSBottom.X = FSSBottom.X + 3 / 8

            '2007-04-02 
            dpP0.X = -udtMeas.BustMound
            dpP0.Y = FUDartPoint.Y
            ' FSSMid is where the horizontal through the dart point, at X = -BustMound, meets the
            ' FSSTop–FSSBottom side.
            FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            '2007-04-02 rotate the back dart the same angle as
            'used to rotate the front dart..
            LegLength = LINELENGTH(BDartPoint, CBTop)
            ' CBTop and CBBottom are both turned about BDartPoint by the final back dart angle.
            ' This must follow the re-measure above.
            LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)

            'figure length of FR A1000 Side 1 and 2 short and long side
            CurveLength1 = LINELENGTH(FSSTop, FSSMid)

            'Take Mid Point and Locate .25 to reduce
            Locate(WaistLeft, FSSBottom, 1 / 4, MidLtWireCurve)

            'End Locating

            'Calculate Back Curve
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)
            ' The arcs are added after the curve adjustment below moves WaistLeft, WaistRight and
            ' CFLowerMid.

            'Calculate Front Curve
            Locate(WaistRight, CFBottom, 1 / 4, MidRtWireCurve)

            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)

            ' Total cup edge length: the straight FSSTop–FSSMid piece, both wire arcs, and the
            ' full center front height. It is compared against the measured BustCurve below.
            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight
            ' An excess under 1/4, or a total shorter than BustCurve, changes nothing. In that
            ' case UFSSMid and LFSSMid keep whatever values the module fields already hold.
            If CurveLength4 - udtMeas.BustCurve < 1 / 4 Then
                'Do Nothing
            ElseIf CurveLength4 - udtMeas.BustCurve >= 1 / 4 Then
                ' One sixth of the excess goes to each of the six points moved by CurveAdj below.
                ' For example, a total of 13.5 against a BustCurve of 12 leaves 1.5 over, so
                ' CurveAdj is 0.25.
                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 6
                ' FSSTop must move before UFSSMid is placed from it on the next line. Swapping the
                ' two changes where UFSSMid lands.
                Locate(FSSTop, FSSMid, .15, FSSTop)
                Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                ' CfTop is rebuilt from the moved CFUpperMid and now sits a full BraCfHeight above
                ' it, not half of it above FUDartPoint.
                Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight
                ' LFSSMid is taken on the arc that still uses the old WaistLeft. WaistLeft is only
                ' moved two lines down, so this order matters.
                LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)
                ' After the point is moved along the arc, the next Locate puts it back at
                ' BustRadius from FUDartPoint. This keeps both wire ends at the bust radius.
                LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)
                LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            End If

            AddArcBP(WaistLeft, MidLtWireCurve, FSSMid)
            AddArcBP(WaistRight, MidRtWireCurve, CFLowerMid)

            'Create the bust side and front center lines
            AddLineBP(CfTop, CFBottom)
            AddLineBP(CfTop, ShoulderRight)
            AddLineBP(CFBottom, WaistRight)
            AddLineBP(FUDartPoint, ShoulderRight)
            AddLineBP(FUDartPoint, WaistRight)

            'Create the Back Center and Back Side Lines
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y

            AddLineBP(FSSTop, FSSBottom)
            AddLineBP(ShoulderLeft, FSSTop)
            AddLineBP(WaistLeft, FSSBottom)

            AddLineBP(FUDartPoint, ShoulderLeft)
            AddLineBP(FUDartPoint, WaistLeft)
            dpP1.X = -udtMeas.BustMound
            dpP1.Y = FUDartPoint.Y

        Catch ex As Exception
            ' The reported name is this Sub's own, so errors from the shared helpers are reported
            ' under the layout that called them.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Same point calculation as the vertical layout, but it adds no lines or arcs. It also keeps
    ''' ShoulderDartAngle, and always defines UFSSMid and LFSSMid.
    ''' </summary>
    Friend Sub VerticalBraSloperAdjusted()
        Try
            BraBustCupAdjustment(BustAdj)
            GetFrontBraDartPoint(FUDartPoint)
            GetChest(udtMeas.ChestCir, udtMeas.UnderBust, FChest, BChest)
            GetBraChest(FChest, BChest)

            GetWaist(udtMeas.WaistCir, FWaist, BWaist)
            CalcNeckline(Cb, BustAdj)

            CalcNeckShoulderPoints(BustAdj) 'Creates shoulder neck points


            Depth = udtMeas.Cb / 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            BWaistDart = BraBackDartWidth()

            'Create the front and back Strap lines Locations
            LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            LocateMid(gdpBShldPt, gdpBNeckPt, BStrapPt)

            CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)
            'end 2007-03-26

            'this measurement is from fabric edge to center fabric
            'Calculate Cloth width
            dBodyWidth = -(ArmDepth.X - BChest)

            'calculate side waist term
            Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            'side dart legs
            LocateMid(gdpFShldPt, gdpFNeckPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            'Move side dart legs down 
            Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)

            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            '2007-03-26 rotate sh dart 1/4
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            LinePt(FUDartPoint, ShoulderLeft, LegLength, SideDartAngle / 4, ShoulderLeft)

            ' The angle between the final shoulder-side dart legs, measured after the quarter
            ' rotations above.
            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)

            CfTop.X = 0
            CfTop.Y = FUDartPoint.Y + udtSetting.BraCfHeight / 2
            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - udtSetting.BraCfHeight / 2
            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y
            CFUpperMid.X = 0
            CFUpperMid.Y = FUDartPoint.Y
            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y

            'moved the bottom front waistline up 1/4"  01/24/2007
            CBTop.X = -dBodyWidth
            CBTop.Y = FUDartPoint.Y + 1 / 2
            CBBottom.X = -dBodyWidth
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight - 1 / 2)

            'changed 3.8" to 3" to derterminte dart location 2007-12-26

            BDartPoint.X = -(dBodyWidth - 3.0 - BWaistDart / 2)
            BDartPoint.Y = FUDartPoint.Y + 1
            BWaistRight.X = -(dBodyWidth - 3.0 - BWaistDart)
            BWaistRight.Y = 0
            BWaistLeft.X = -(dBodyWidth - 3.0)
            BWaistLeft.Y = 0

            'Calculate the back dart width
            '3/30/2007 Recalculated angle of back waist dart
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)
            BWaistDartAngle = BWaistDartAngle * 2
            'Lines aren't equal, so I halved the angle then 
            'Increased the lines until they were of equal length
            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + 1 / 4, BWaistRight)
            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)
            Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + 1 / 4, BWaistLeft)

            'found the real angle, now the form it by these coordinates
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            '3/30/2007 end


            'begin bust dart calcs

            'find int of the high point and the top side seam
            'previous given 2", but figured that out to be 2 1/2" 2007-0-2-23

            '3/30/2007 Body side seam 
            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1

            FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)
            '2007-04-02 Moved SS up 1/4"
            Locate(SSTop, dpP1, (udtSetting.BraCbHeight + 1 / 2), SSBottom)

            'BodySide Seam to Front Dart Shoulder Line
            dpP0.X = -udtMeas.BustMound
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -udtMeas.BustMound
            dpP1.Y = FUDartPoint.Y - 1
            FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)

            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5.0#

            FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)
            FSSBottom.X = FSSBottom.X + 3 / 8

            '2007-04-02 
            dpP0.X = -udtMeas.BustMound
            dpP0.Y = FUDartPoint.Y

            FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)


            '2007-04-02 rotate the back dart the same angle as
            'used to rotate the front dart..
            LegLength = LINELENGTH(BDartPoint, CBTop)
            LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)
            LegLength = LINELENGTH(BDartPoint, CBBottom)
            LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)

            'figure length of FR A1000 Side 1 and 2 short and long side
            CurveLength1 = LINELENGTH(FSSTop, FSSMid)

            'Take Mid Point and Locate .25 to reduce
            Locate(WaistLeft, FSSBottom, 1 / 4, MidLtWireCurve)

            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)


            Locate(WaistRight, CFBottom, 1 / 4, MidRtWireCurve)

            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)

            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight

            If CurveLength4 - udtMeas.BustCurve < 1 / 4 Then
                'Just to define these points..
                UFSSMid.X = FSSMid.X
                UFSSMid.Y = FSSMid.Y
                LFSSMid.X = FSSMid.X
                LFSSMid.Y = FSSMid.Y

            ElseIf CurveLength4 - udtMeas.BustCurve >= 1 / 4 Then
                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 6
                Locate(FSSTop, FSSMid, .15, FSSTop)
                Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight
                LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)
                LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)
                LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)

            End If

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Horizontal layout: after the same cup calculation, it turns the center front pieces about
    ''' FUDartPoint by the dart angles, then adds its lines and the lower arc.
    ''' </summary>
    Friend Sub VerticalBraSloperHorizontal()
        Try
            BraBustCupAdjustment(BustAdj)
            GetFrontBraDartPoint(FUDartPoint)
            GetChest(udtMeas.ChestCir, udtMeas.UnderBust, FChest, BChest)
            GetBraChest(FChest, BChest)
            GetWaist(udtMeas.WaistCir, FWaist, BWaist)

            CalcNeckline(Cb, BustAdj)
            CalcNeckShoulderPoints(BustAdj)

            Depth = udtMeas.Cb / 2
            CbWaist = Depth + 1 - udtMeas.Cb / 2
            BWaistDart = BraBackDartWidth()

            'Create the front and back Strap lines Locations
            LocateMid(gdpFShldPt, gdpFNeckPt, FStrapPt)
            ' The back strap point is taken from the back neck and shoulder points, which the two
            ' calls above it create.
            LocateMid(gdpBNeckPt, gdpBShldPt, BStrapPt)

            'this measurement is from fabric edge to center fabric
            CalcBraBodiceSideBustDart(WaistLeft, WaistRight, SideDartAngle, SideWaist, ArmDepth)
            dBodyWidth = -(ArmDepth.X - BChest)
            'end 5-15-2007

            'calculate side waist term
            Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)

            'side dart legs
            LocateMid(gdpFShldPt, gdpFNeckPt, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            'Move side dart legs down 
            Locate(FUDartPoint, ShoulderRight, udtSetting.BraHeight, ShoulderRight)
            LegLength = LINELENGTH(ShoulderRight, FUDartPoint)

            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            '2007-03-26 rotate sh dart 1/4
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, -(SideDartAngle / 4), ShoulderRight)
            LegLength = LINELENGTH(ShoulderLeft, FUDartPoint)
            LinePt(FUDartPoint, ShoulderLeft, LegLength, SideDartAngle / 4, ShoulderLeft)

            CfTop.X = 0
            CfTop.Y = FUDartPoint.Y + udtSetting.BraCfHeight / 2
            CFBottom.X = 0
            CFBottom.Y = FUDartPoint.Y - udtSetting.BraCfHeight / 2
            CfMid.X = 0
            CfMid.Y = FUDartPoint.Y
            CFUpperMid.X = 0
            CFUpperMid.Y = FUDartPoint.Y
            CFLowerMid.X = 0
            CFLowerMid.Y = FUDartPoint.Y

            'moved the bottom bra waistline up 1/4"  01/24/2007
            CBTop.X = -dBodyWidth
            CBTop.Y = FUDartPoint.Y + (1 / 2)
            CBBottom.X = -dBodyWidth
            CBBottom.Y = FUDartPoint.Y - (udtSetting.BraCbHeight - (1 / 2))

            'changed 3.8" to 3" to derterminte dart location 2007-12-26

            BDartPoint.X = -(dBodyWidth - 3.0 - BWaistDart / 2)
            BDartPoint.Y = FUDartPoint.Y + 1
            BWaistRight.X = -(dBodyWidth - 3.0 - BWaistDart)
            BWaistRight.Y = 0
            BWaistLeft.X = -(dBodyWidth - 3.0)
            BWaistLeft.Y = 0

            'Calculate the back dart width
            '3/30/2007 Recalculated angle of back waist dart
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)
            BWaistDartAngle = BWaistDartAngle * 2
            'Lines aren't equal, so I halved the angle then 
            'Increased the lines until they were of equal length
            LegLength = LINELENGTH(BDartPoint, BWaistRight)
            LinePt(BDartPoint, BWaistRight, LegLength, BWaistDartAngle / 2, BWaistRight)
            Locate(BDartPoint, BWaistRight, udtSetting.BraCbHeight + 1 / 4, BWaistRight)

            LegLength = LINELENGTH(BDartPoint, BWaistLeft)
            LinePt(BDartPoint, BWaistLeft, LegLength, -(BWaistDartAngle / 2), BWaistLeft)

            Locate(BDartPoint, BWaistLeft, udtSetting.BraCbHeight + 1 / 4, BWaistLeft)

            'found the real angle, now the form it by these coordinates
            BWaistDartAngle = CalcAngle(BDartPoint, BWaistLeft, BWaistRight)

            '3/30/2007 end


            'begin bust dart calcs

            'find int of the high point and the top side seam
            'previous given 2", but figured that out to be 2 1/2" 2007-0-2-23

            '3/30/2007 Body side seam 
            dpP0.X = ArmDepth.X
            dpP0.Y = FUDartPoint.Y + 1
            dpP1.X = ArmDepth.X
            dpP1.Y = FUDartPoint.Y - 1

            FindInt(CBTop, BDartPoint, dpP0, dpP1, SSTop)
            'move ss up 1/4'
            Locate(SSTop, dpP1, (udtSetting.BraCbHeight + 1 / 2), SSBottom)

            dpP0.X = -udtMeas.BustMound
            dpP0.Y = FUDartPoint.Y
            dpP1.X = -udtMeas.BustMound
            dpP1.Y = FUDartPoint.Y - 1

            FindInt(SSTop, ShoulderLeft, dpP0, dpP1, FSSTop)

            dpP0.X = FSSTop.X
            dpP0.Y = FSSTop.Y - 5.0#

            FindInt(SSBottom, WaistLeft, FSSTop, dpP0, FSSBottom)
            FSSBottom.X = FSSBottom.X + 0.375

            '2007-4-2 change  This is the dart point! 
            dpP0.X = -udtMeas.BustMound
            dpP0.Y = FUDartPoint.Y
            FindInt(FUDartPoint, dpP0, FSSTop, FSSBottom, FSSMid)

            '2007-04-02 rotate the back dart the same angle as
            'used to rotate the front dart..
            LegLength = LINELENGTH(BDartPoint, CBTop)
            LinePt(BDartPoint, CBTop, LegLength, BWaistDartAngle, CBTop)

            LegLength = LINELENGTH(BDartPoint, CBBottom)
            LinePt(BDartPoint, CBBottom, LegLength, BWaistDartAngle, CBBottom)

            'figure length of FR A1000 Side 1 and 2 short and long side
            CurveLength1 = LINELENGTH(FSSTop, FSSMid)

            'Take Mid Point and Locate .25 to reduce
            Locate(WaistLeft, FSSBottom, 1 / 4, MidLtWireCurve)

            'End Locating
            '5.15.2007
            CurveLength2 = LENGTHOFARC(WaistLeft, MidLtWireCurve, FSSMid)


            Locate(WaistRight, CFBottom, 1 / 4, MidRtWireCurve)

            '5.15.2007
            CurveLength3 = LENGTHOFARC(WaistRight, MidRtWireCurve, CFLowerMid)

            CurveLength4 = CurveLength1 + CurveLength2 + CurveLength3 + udtSetting.BraCfHeight
            If CurveLength4 - udtMeas.BustCurve < 1 / 4 Then
                'Just to define these points..
                UFSSMid.X = FSSMid.X
                UFSSMid.Y = FSSMid.Y
                LFSSMid.X = FSSMid.X
                LFSSMid.Y = FSSMid.Y
            ElseIf CurveLength4 - udtMeas.BustCurve >= 1 / 4 Then
                CurveAdj = (CurveLength4 - udtMeas.BustCurve) / 6
                Locate(FSSTop, FSSMid, .15, FSSTop)
                Locate(FSSMid, FSSTop, CurveAdj, UFSSMid)
                Locate(CFUpperMid, CfTop, CurveAdj, CFUpperMid)
                CfTop.X = CFUpperMid.X
                CfTop.Y = CFUpperMid.Y + udtSetting.BraCfHeight
                LocatePtArc(FSSMid, MidLtWireCurve, WaistLeft, CurveAdj, LFSSMid)
                LocatePtArc(CFLowerMid, MidRtWireCurve, WaistRight, CurveAdj, CFLowerMid)
                LocatePtArc(WaistLeft, MidLtWireCurve, FSSMid, CurveAdj, WaistLeft)
                Locate(FUDartPoint, WaistLeft, udtMeas.BustRadius, WaistLeft)
                LocatePtArc(WaistRight, MidRtWireCurve, CFLowerMid, CurveAdj, WaistRight)
                Locate(FUDartPoint, WaistRight, udtMeas.BustRadius, WaistRight)
            End If

            'end calculation for the bust dart length Change done on 03/27/07
            WaistDartAngle = CalcAngle(FUDartPoint, WaistLeft, WaistRight)
            ShoulderDartAngle = CalcAngle(FUDartPoint, ShoulderLeft, ShoulderRight)

            'Rotate the front bust center first
            LegLength = LINELENGTH(FUDartPoint, CfTop)
            ' CfTop and CFUpperMid turn about FUDartPoint by the shoulder dart angle. This moves
            ' the upper center front across the closed dart.
            LinePt(FUDartPoint, CfTop, LegLength, -ShoulderDartAngle, CfTop)

            '2007-03-26 we need to change CFUpperMid side since these are in radian form
            LegLength = LINELENGTH(FUDartPoint, CFUpperMid)
            LinePt(FUDartPoint, CFUpperMid, LegLength, -ShoulderDartAngle, CFUpperMid)
            'first i'll convert the angle from radian form to degree form 2007-3-23
            Dim dDegrees As Double = RAD2DEG(WaistDartAngle)
            LegLength = LINELENGTH(FUDartPoint, CFLowerMid)
            ' A trial turn goes into the scratch point P0. If the negative turn would lift
            ' CFLowerMid above the dart point, the opposite sign is used instead.
            LinePt(FUDartPoint, CFLowerMid, LegLength, -(WaistDartAngle), P0)
            If (P0.Y > FUDartPoint.Y) Then
                LinePt(FUDartPoint, CFLowerMid, LegLength, (WaistDartAngle), CFLowerMid)
            Else
                LinePt(FUDartPoint, CFLowerMid, LegLength, -(WaistDartAngle), CFLowerMid)
            End If

            WaistRight.X = WaistRight.X
            WaistRight.Y = WaistRight.Y
            WaistLeft.X = WaistLeft.X
            WaistLeft.Y = WaistLeft.Y

            'Create the Front Center and Shoulder Lines
            'Create Front Center and Front Shoulder Line
            AddLineBP(CfTop, CFUpperMid)
            AddLineBP(CfTop, ShoulderLeft)
            AddLineBP(CFUpperMid, FUDartPoint)
            AddLineBP(ShoulderLeft, FSSTop)
            AddLineBP(FUDartPoint, ShoulderLeft)

            'Create Right Side Bust
            AddLineBP(FSSTop, UFSSMid)
            AddLineBP(FUDartPoint, UFSSMid)

            'Create the left side bust
            Locate(WaistLeft, LFSSMid, 1 / 4, MidLtWireCurve)
            MidLtWireCurve.Y = MidLtWireCurve.Y - 0.1
            ' The lower edge arc runs through CFLowerMid, WaistLeft and LFSSMid, so it depends on
            ' the rotated CFLowerMid above.
            AddArcBP(CFLowerMid, WaistLeft, LFSSMid)
            AddLineBP(FUDartPoint, WaistLeft)
            AddLineBP(LFSSMid, FUDartPoint)
            AddLineBP(CFLowerMid, FUDartPoint)
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub
    Friend Sub VerticalBraSloperRotatedForBand()
        Try

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    Friend Sub VerticalBraSloperDiagonal()

    End Sub
    ''' <summary>
    ''' Places the front dart point. X = -BraBustPt puts it BraBustPt from center front. Y is
    ''' measured up from the waist line. For example, Cf 14 and BustDepth 9 give Y = 14 + 2.75 - 9 =
    ''' 7.75.
    ''' </summary>
    Friend Sub GetFrontBraDartPoint(ByRef FUDartPoint As modStructures.Point2d)
        Dim BustDepth As Double : BustDepth = 0
        FUDartPoint.X = -udtMeas.BraBustPt
        ' The local BustDepth is 0, so only udtMeas.BustDepth affects Y here.
        FUDartPoint.Y = udtMeas.Cf + 2.75 - udtMeas.BustDepth + BustDepth
    End Sub
End Module
