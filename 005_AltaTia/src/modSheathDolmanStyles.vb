' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modSheathDolmanStyles

    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private LegLength As Double
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P4 As Point2d
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private SideFrontFinLength As Double
    Private SideBackFinLength As Double
    Private FChest As Double
    Private BChest As Double
    Private HemAllowance As Double
    Private colLayerColor As System.Drawing.Color
    Private FLDartPoint As Point2d
    Private BArmDepth As Point2d
    Private BUDartPoint As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private LArmMid As Point2d
    Private UarmMid As Point2d
    Private SideDartAngle As Double
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private BWDart As Double
    Private Depth As Double
    Private FWaist As Double
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private FUDartPoint As Point2d
    Private BLDartPoint As Point2d
    Private Int1 As Point2d
    Private FWDart As Double
    Private FHip As Double
    Private BHip As Double
    Private iLayerNum As Integer
    Private BustAdj As Double
    Private FArmDepth As Point2d
    Private BWaist As Double
    Private TopWristPt As Point2d
    Private BottomWristPt As Point2d
    Private BTopWristPt As Point2d
    Private BBottomWristPt As Point2d
    Private MidShlth As Point2d
    Private ShortTopPt As Point2d
    Private ShortBottomPt As Point2d
    Private MidSidePt As Point2d
    Private RNeckPt As Point2d
    Private RShoulderPt As Point2d
    Private RFArmDepth As Point2d
    Private RMidSidePt As Point2d
    Private RTopWristPt As Point2d
    Private RBottomWristPt As Point2d
    Private RShoulderLeft As Point2d
    Private RShoulderRight As Point2d
    Private RFNeckPt As Point2d
    Private RFSideWaist As Point2d
    Private RFSideHem As Point2d
    Private RFSideHip As Point2d

    ''' <summary>
    ''' Draws the front underarm and side seam for the KimonoStyle in use; any other value draws
    ''' nothing and leaves MidSidePt unchanged. FSideWaist and MidSidePt are ByRef outputs, and the
    ''' module fields P0, P2, dpP0 and LegLength are overwritten.
    ''' </summary>
    Friend Sub DolmanUnderarmSeamFront(ByVal FArmDepth As Point2d, ByRef FSideWaist As Point2d, ByVal BottomWristPt As Point2d, ByRef MidSidePt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case udtStyle.KimonoStyle
            Case 1 ' Kimono Sleeve

                'Draw Curved Seam
                'Adjust Curved Seam according to udtStyle

                LegLength = LINELENGTH(FArmDepth, FSideWaist)
                ' P0 lies half way down the side seam, and MidSidePt lies the same distance out
                ' along the underarm. Example: a side seam of 8 puts both 4 from FArmDepth.
                Call Locate(FArmDepth, FSideWaist, LegLength / 2, P0)
                Call Locate(FArmDepth, BottomWristPt, LegLength / 2, MidSidePt)
                ' P2 starts at the midpoint of P0 and MidSidePt and is then moved half way toward
                ' FArmDepth. The arc through it therefore curves into the armpit without reaching
                ' FArmDepth.
                Call LocateMid(P0, MidSidePt, P2)
                LegLength = LINELENGTH(FArmDepth, P2)
                Call Locate(P2, FArmDepth, LegLength / 2, P2)
                Call AddArcBP(P0, P2, MidSidePt)

                ' With a detachable sleeve, ConvertibleDolmanSleeveFront draws the underarm on the
                ' two pieces instead; with a front yoke this line is left out.
                If udtStyle.SleeveDetachable = False And udtStyle.FYoke <> True Then Call AddLineBP(BottomWristPt, MidSidePt)

                ' WaistFit 3 straightens the side seam by giving the side waist P0's X. The global
                ' gdpFSideWaist is updated as well, and because FSideWaist is ByRef the caller's
                ' skirt drafting sees the change.
                If udtStyle.WaistFit = 3 Then
                    FSideWaist.X = P0.X
                    gdpFSideWaist.X = FSideWaist.X
                End If

                Call AddLineBP(FSideWaist, P0)
                Call DrawDiamondMarking(FSideWaist)
                Call FilledCircleMarking(P0)
                Call FilledCircleMarking(MidSidePt)


            Case 2 'Furisode

                ' Furisode: the underarm runs straight from the wrist to FArmDepth. A rectangle
                ' mark sits SeamAll along the underarm and a triangle mark SeamAll down the side.
                If Not udtStyle.SleeveDetachable Then Call AddLineBP(BottomWristPt, FArmDepth)
                Call Locate(FArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                Call RectangleMarking(dpP0)
                If udtStyle.WaistFit = 3 Then FSideWaist.X = FArmDepth.X
                Call AddLineBP(FSideWaist, FArmDepth)
                Call DrawDiamondMarking(FSideWaist)

                'make flange lines
                Call Locate(FArmDepth, FSideWaist, udtSetting.SeamAll, dpP0)

                Call DrawTriangleMarking(dpP0)

                ' Both seam points sit 3 from FArmDepth, and P0 then ends 3 beyond FArmDepth along
                ' the line from their midpoint. MidSidePt is left 3 out along the underarm, and
                ' that is the point the sleeve hem allowance later uses.
                Call Locate(FArmDepth, FSideWaist, 3, P0)
                Call Locate(FArmDepth, BottomWristPt, 3, MidSidePt)
                P2 = LocateMid1(P0, MidSidePt)
                LegLength = LINELENGTH(FArmDepth, P2)
                Call Locate(P2, FArmDepth, LegLength + 3, P0)
                Call DrawMarkings(FArmDepth, P0)
                Call CircleMarking(P0)

        End Select

    End Sub

    Friend Sub ConvertibleDolmanSleeveFront(ByVal NeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal TopWristPt As Point2d, ByVal BottomWristPt As Point2d, ByVal MidShoulderPt As Point2d, ByVal MidSidePt As Point2d, ByVal FArmDepth As Point2d)

        ' Splits the dolman sleeve at the short-sleeve length. The bodice keeps the short part
        ' with a button extension of 2 × ButtonWidth + 0.375, and layer 126 gets the lower sleeve
        ' with an extension of ButtonWidth + 0.25. Example: ButtonWidth 0.5 gives 1.375 on the
        ' bodice and 0.75 on the sleeve. The parameters shadow module fields of the same names,
        ' while ShortTopPt, ShortBottomPt, P0 and P1 are still the module fields. Layer 126 is
        ' left active on return.
        Dim BtnWidth As Double = (udtSetting.ButtonWidth * 2) + (0.375)


        ' Uses udtDefault.SleeveShortLen, with the same + 6 + shoulder length offset as the full
        ' sleeve.
        Call Locate(NeckPt, ShoulderPt, udtDefault.SleeveShortLen + 6 + gdFShLth, ShortTopPt)
        Call Locate(ShortTopPt, NeckPt, udtSetting.SleeveHemCir / 2, ShortBottomPt)
        Call LinePt(ShortTopPt, ShortBottomPt, udtSetting.SleeveHemCir / 2, -gdRAngle, ShortBottomPt)

        Select Case udtStyle.KimonoStyle
            Case 1 ' Kimono Sleeve
                ' The short hem is cut back to the underarm line so its lower end lands on that
                ' seam. For any other KimonoStyle the short hem keeps the full half hem width and
                ' no underarm line is drawn.
                Call FindInt(ShortTopPt, ShortBottomPt, BottomWristPt, MidSidePt, ShortBottomPt)
                Call AddLineBP(ShortBottomPt, MidSidePt)
            Case 2 ' Furisode
                Call FindInt(ShortTopPt, ShortBottomPt, BottomWristPt, FArmDepth, ShortBottomPt)
                Call AddLineBP(ShortBottomPt, FArmDepth)
        End Select

        Call DrawHemline(ShortTopPt, ShortBottomPt)



        ' The extension goes toward -X on the front bodice and toward +X on the sleeve piece. Its
        ' top edge is drawn only when ShoulderPlacket is False.
        P0.X = ShortTopPt.X - BtnWidth
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        If udtStyle.ShoulderPlacket = False Then Call AddLineBP(ShortTopPt, P0)

        Call AddLineBP(ShortBottomPt, P1)
        Call AddLineBP(P0, P1)

        ' The button marking line runs down the middle of the extension, e.g. 0.6875 in from
        ' ShortTopPt for a 1.375 extension.
        P0.X = ShortTopPt.X - (BtnWidth / 2)
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        Call DrawMarkings(P0, P1)

        ' From here on, lines belong to the detachable sleeve piece. The short hem is drawn again
        ' so both pieces carry it.
        gActiveCAD.SetLayer(-1, 126)
        gActiveCAD.SetColor(-1, colSleeveShort)
        Call DrawHemline(ShortTopPt, ShortBottomPt)
        Call AddLineBP(BottomWristPt, ShortBottomPt)
        If udtStyle.SleeveCuff = 0 Then
            Call DrawHemline(TopWristPt, BottomWristPt)
            DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
        Else
            Call AddLineBP(TopWristPt, BottomWristPt)
        End If

        BtnWidth = udtSetting.ButtonWidth + (0.25)

        P0.X = ShortTopPt.X + BtnWidth
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        If udtStyle.ShoulderPlacket = False Then Call AddLineBP(ShortTopPt, P0)
        Call AddLineBP(ShortBottomPt, P1)
        Call AddLineBP(P0, P1)

        ' FDarts 8 uses the princess shoulder line through MidShoulderPt.
        Select Case udtStyle.FDarts
            Case 8
                Call DrawFrontShoulderLineDolmanPrincess(NeckPt, TopWristPt, MidShoulderPt, ShortTopPt)
            Case Else
                Call DrawFrontShoulderLineDolman(NeckPt, TopWristPt, ShortTopPt)

        End Select

        If udtSetting.SeamAll > 0 Then AddSeams(126, colSleeveShort, True)

    End Sub

    ''' <summary>
    ''' Back counterpart of DolmanUnderarmSeamFront. It uses BYoke and gdpBSideWaist the same way
    ''' the front uses FYoke and gdpFSideWaist.
    ''' </summary>
    Friend Sub DolmanUnderarmSeamBack(ByVal BArmDepth As Point2d, ByRef BSideWaist As Point2d, ByVal BottomWristPt As Point2d, ByRef MidSidePt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case udtStyle.KimonoStyle
            Case 1 ' Kimono

                'Draw Curved Seam
                'Adjust Curved Seam according to udtStyle

                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                Call Locate(BArmDepth, BSideWaist, LegLength / 2, P0)
                Call Locate(BArmDepth, BottomWristPt, LegLength / 2, MidSidePt)
                P2 = LocateMid1(P0, MidSidePt)
                LegLength = LINELENGTH(BArmDepth, P2)
                Call Locate(P2, BArmDepth, LegLength / 2, P2)
                Call AddArcBP(P0, P2, MidSidePt)

                If udtStyle.SleeveDetachable = False And udtStyle.BYoke <> True Then Call AddLineBP(BottomWristPt, MidSidePt)

                If udtStyle.WaistFit = 3 Then
                    BSideWaist.X = P0.X
                    gdpBSideWaist.X = BSideWaist.X
                End If
                Call AddLineBP(BSideWaist, P0)
                Call DrawDiamondMarking(BSideWaist)
                Call FilledCircleMarking(P0)
                Call FilledCircleMarking(MidSidePt)


            Case 2 'Furisode

                If Not udtStyle.SleeveDetachable Then Call AddLineBP(BottomWristPt, BArmDepth)
                Call Locate(BArmDepth, BottomWristPt, udtSetting.SeamAll, dpP0)
                Call RectangleMarking(dpP0)
                If udtStyle.WaistFit = 3 Then BSideWaist.X = BArmDepth.X
                Call AddLineBP(BSideWaist, BArmDepth)
                Call DrawDiamondMarking(BSideWaist)

                'make flange lines
                Call Locate(BArmDepth, BSideWaist, udtSetting.SeamAll, dpP0)

                Call DrawTriangleMarking(dpP0)

                Call Locate(BArmDepth, BSideWaist, 3, P0)
                Call Locate(BArmDepth, BottomWristPt, 3, MidSidePt)
                P2 = LocateMid1(P0, MidSidePt)
                LegLength = LINELENGTH(BArmDepth, P2)
                Call Locate(P2, BArmDepth, LegLength + 3, P0)
                Call DrawMarkings(BArmDepth, P0)
                Call CircleMarking(P0)
        End Select
    End Sub

    Friend Sub ConvertibleDolmanSleeveBack(ByVal NeckPt As Point2d, ByVal ShoulderPt As Point2d, ByVal TopWristPt As Point2d, ByVal BottomWristPt As Point2d, ByVal MidShoulderPt As Point2d, ByVal MidSidePt As Point2d, ByVal BArmDepth As Point2d)

        ' Back counterpart of ConvertibleDolmanSleeveFront with the extensions mirrored: the
        ' bodice extension goes toward +X and the sleeve piece (layer 127) toward -X. Layer 127 is
        ' left active on return, which is why the princess backs set their layer again after
        ' calling it.
        Dim BtnWidth As Double = (udtSetting.ButtonWidth * 2) + (0.375)


        Call Locate(NeckPt, ShoulderPt, udtDefault.SleeveShortLen + 6 + gdFShLth, ShortTopPt)
        Call Locate(ShortTopPt, NeckPt, udtSetting.SleeveHemCir / 2, ShortBottomPt)
        Call LinePt(ShortTopPt, ShortBottomPt, udtSetting.SleeveHemCir / 2, gdRAngle, ShortBottomPt)

        Select Case udtStyle.KimonoStyle
            Case 1 ' Kimono Sleeve
                Call FindInt(ShortTopPt, ShortBottomPt, BottomWristPt, MidSidePt, ShortBottomPt)
                Call AddLineBP(ShortBottomPt, MidSidePt)
            Case 2 ' Furisode
                Call FindInt(ShortTopPt, ShortBottomPt, BottomWristPt, BArmDepth, ShortBottomPt)
                Call AddLineBP(ShortBottomPt, BArmDepth)
        End Select

        Call DrawHemline(ShortTopPt, ShortBottomPt)


        P0.X = ShortTopPt.X + BtnWidth
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        If udtStyle.ShoulderPlacket = False Then Call AddLineBP(ShortTopPt, P0)

        Call AddLineBP(ShortBottomPt, P1)
        Call AddLineBP(P0, P1)

        P0.X = ShortTopPt.X + (BtnWidth / 2)
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        Call DrawMarkings(P0, P1)

        gActiveCAD.SetLayer(-1, 127)
        gActiveCAD.SetColor(-1, colSleeveShortBack)
        Call DrawHemline(ShortTopPt, ShortBottomPt)

        Call AddLineBP(BottomWristPt, ShortBottomPt)

        If udtStyle.SleeveCuff = 0 Then
            Call DrawHemline(TopWristPt, BottomWristPt)
            DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
        Else
            Call AddLineBP(TopWristPt, BottomWristPt)
        End If

        BtnWidth = udtSetting.ButtonWidth + (0.25)

        P0.X = ShortTopPt.X - BtnWidth
        P0.Y = ShortTopPt.Y
        P1.X = P0.X
        P1.Y = ShortBottomPt.Y
        If udtStyle.ShoulderPlacket = False Then Call AddLineBP(ShortTopPt, P0)

        Call AddLineBP(ShortBottomPt, P1)
        Call AddLineBP(P0, P1)
        ' BDarts 5 uses the princess shoulder line through MidShoulderPt.
        Select Case udtStyle.BDarts
            Case 5
                Call DrawBackShoulderLineDolmanPrincess(NeckPt, TopWristPt, MidShoulderPt, ShortTopPt)
            Case Else
                Call DrawBackShoulderLineDolman(NeckPt, TopWristPt, ShortTopPt)
        End Select

        If udtSetting.SeamAll > 0 Then AddSeams(127, colSleeveShortBack, True)

    End Sub

    ''' <summary>
    ''' Marks the cuff placket opening on the wrist line, using the given layer. Point1 lies a
    ''' quarter of the wrist line up from BottomWristPt. Example: a wrist line of 6 puts Point1 at
    ''' 1.5, Point3 at 1.0, PointA at 2.5 and Point2 at 3.0 from BottomWristPt.
    ''' </summary>
    Friend Sub DolmanSleevePlacket(ByVal TopWristPt As Point2d, ByVal BottomWristPt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As System.Drawing.Color)

        Dim SleevePlacketWidth As Double

        Dim Point3 As Point2d
        Dim Point1 As Point2d
        Dim PointA As Point2d
        Dim Point2 As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        'Calculate Placement of Placket

        Dim SleeveLength As Double

        ' SleeveLength here holds the wrist line length between the two wrist points.
        SleeveLength = LINELENGTH(TopWristPt, BottomWristPt)
        Call Locate(BottomWristPt, TopWristPt, SleeveLength / 4, Point1)
        Call Locate(BottomWristPt, TopWristPt, (SleeveLength / 4) - 0.5, Point3)
        Call Locate(Point1, TopWristPt, 1, PointA)
        Call Locate(Point1, TopWristPt, 1.5, Point2)

        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                'Draw Dart

                SleevePlacketWidth = 4.5
                ' Tailored: a 4.5 slash is swung by gdRAngle off the wrist line from Point1.
                Call Locate(Point1, TopWristPt, SleevePlacketWidth, PointA)

                'Rotate
                Call LinePt(Point1, PointA, SleevePlacketWidth, gdRAngle, PointA)
                Call DrawDartLeg(Point1, PointA)
            Case "Bias Bound"
                SleevePlacketWidth = 3
                Call Locate(Point1, TopWristPt, SleevePlacketWidth, PointA)

                'Rotate
                Call LinePt(Point1, PointA, SleevePlacketWidth, gdRAngle, PointA)

                ' The two legs meet the wrist 1/8 either side of Point1, making a wedge 1/4 wide.
                Call Locate(Point1, BottomWristPt, 1 / 8, Point3)
                Call DrawDartLeg(PointA, Point3)
                Call FilledEaseCircleMarking(Point3)
                Call Locate(Point1, BottomWristPt, -(1 / 8), Point3)
                Call DrawDartLeg(PointA, Point3)
                Call DrawDartLeg(Point1, PointA)
            Case Else
                If udtStyle.SleeveCuff > 0 Then
                    Select Case udtStyle.SleeveCuff
                        ' These cuff styles get no placket marks. SleeveCuff 0 gets none either,
                        ' because of the outer test.
                        Case 3, 5, 6, 7, 8, 10, 11, 15, 16, 18
                        Case 2 ' Traditional Cuff
                            SleevePlacketWidth = 3
                            Call Locate(Point1, TopWristPt, SleevePlacketWidth, PointA)

                            'Rotate
                            Call LinePt(Point1, PointA, SleevePlacketWidth, gdRAngle, PointA)

                            Call Locate(Point1, BottomWristPt, 1 / 8, Point3)
                            Call DrawDartLeg(PointA, Point3)
                            Call FilledEaseCircleMarking(Point3)
                            Call Locate(Point1, BottomWristPt, -(1 / 8), Point3)
                            Call DrawDartLeg(PointA, Point3)
                            Call DrawDartLeg(Point1, PointA)
                        ' Other cuffs get ease marks at Point1, PointA, Point3 and Point2 instead
                        ' of a slash.
                        Case Else
                            Call FilledEaseCircleMarking(Point1)
                            Call EaseCircleMarking(PointA)

                            Call EaseRectangleMarking(Point3)
                            Call EaseRectangleMarking(Point2)
                    End Select

                End If
        End Select

    End Sub

    ''' <summary>
    ''' Shoulder-princess front: the front (layer 100) and side front (layer 102) split along a seam
    ''' from the shoulder through FUDartPoint to the waist dart.
    ''' </summary>
    Friend Sub SheathDolmanShoulderPrincessFront()

        Dim BtnWidth As Double = (udtSetting.ButtonWidth * 2) + (0.375)

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Call CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' It moves an Unfitted side waist to the dart's foot; a jumpsuit's side front meets its pant
            ' at the side waist of GetFrontSideWaist.
            If giGarmentType = 5 Then Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cf / 3 * 2
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop
            ' The waist dart is centred under FUDartPoint at Y = 0. Example: FUDartPoint.X -4 and
            ' FWDart 1 put the legs at -3.5 and -4.5.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            WaistRightDart.X = FUDartPoint.X + (FWDart / 2)
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - (FWDart / 2)
            WaistLeftDart.Y = 0

            Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            Call Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            ' The princess seam leaves the shoulder half way along it, shifted by ShoulderDartPos.
            ' Example: a shoulder of 5 and ShoulderDartPos 0.5 give 3 from NeckPt.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            ' Both pieces share one shoulder seam point, so ShoulderLeft is a copy of
            ' ShoulderRight.
            ShoulderLeft.X = ShoulderRight.X
            ShoulderLeft.Y = ShoulderRight.Y
            Call AddLineBP(ShoulderRight, FUDartPoint)
            Call AddLineBP(FUDartPoint, WaistRightDart)

            ' Matching marks sit 2 along each leg from the dart point; the side-front marks below
            ' use the same 2 so they line up.
            Call Locate(FUDartPoint, ShoulderRight, 2, P0)
            Call Locate(FUDartPoint, WaistRightDart, 2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)


            Call GetLayer(iLayerNum, colLayerColor, 7)

            ' On the side front the seam runs straight from the shoulder to 2 before the dart
            ' point. An arc through a point 1.75 down the waist leg then joins the waist leg at 2,
            ' rounding off the corner at the bust point.
            Call Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Call Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Call Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            Call AddLineBP(ShoulderLeft, P0)
            Call AddLineBP(WaistLeftDart, P1)

            Call AddArcBP(P0, P2, P1)
            Call FilledRectangleMarking(P0)
            Call FilledRectangleMarking(P1)
            Call FilledRectangleMarking(ShoulderPt)

            ' In the princess versions the underarm seam belongs to the side front, so it goes on
            ' layer 102.
            Call DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, 102, colUSFront)
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            Call GetLayer(iLayerNum, colLayerColor, 7)
            If udtStyle.SleeveDetachable = True Then
                Call ConvertibleDolmanSleeveFront(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderRight, MidSidePt, FArmDepth)
            Else
                Call DrawFrontShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
                Call GetLayer(iLayerNum, colLayerColor, 7)
                If udtStyle.SleeveCuff = 0 Then
                    Call DrawHemline(TopWristPt, BottomWristPt)
                    DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
                Else
                    Call AddLineBP(TopWristPt, BottomWristPt)
                End If
            End If

            Call GetLayer(iLayerNum, colLayerColor, 7)


            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)
            ' The grainline runs 3 inside the arm depth on the side front, down to 2 past
            ' FrontFinLength.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 2
            Call DrawGrainline(dpP0, dpP1)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If giGarmentType <> 5 Then Call DrawSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 2
            dpP0.Y = FArmDepth.Y + 2
            gsPieceName = "Side Front"
            Call DrawText(dpP0, 102)

            If (Not giGarmentType = 5) And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If (Not giGarmentType = 5) And udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            ' The side front (102) gets an X offset of -4 and the short sleeve (126) an offset of
            ' -10.
            dpP0.X = -4
            dpP0.Y = 0
            ' A jumpsuit's side front takes its princess pant's offset, to meet it at the waist.
            If giGarmentType = 5 Then Call GetSeparatePiecesFrontOffset(dpP0)
            Call SeparatePieces(102, dpP0)
            If udtStyle.SleeveDetachable = True Then
                dpP0.X = -10
                dpP0.Y = 0
                Call SeparatePieces(126, dpP0)
            End If
            If udtStyle.KimonoStyle = 2 Then DrawGusset()


        Catch ex As System.Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Drafts the sheath front on layer 100, with a dolman sleeve cut in one with the bodice. It
    ''' sets gdFShLth, which the back routines read for their shoulder and sleeve length, so it has
    ''' to run before SheathDolmanBack.
    ''' </summary>
    Friend Sub SheathDolmanFront()

        Dim BtnWidth As Double = (udtSetting.ButtonWidth * 2) + (0.375)

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetFrontDartPoint(FUDartPoint, FLDartPoint)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            ' Depth is two thirds of udtMeas.Cf, and FArmDepth.Y is Depth less 2 and Armdrop.
            ' Example: Cf 15 gives Depth 10, and Armdrop 1 gives FArmDepth.Y 7.
            Depth = udtMeas.Cf / 3 * 2
            ' Front widths run toward negative X from x = 0, so the quarter chest becomes a
            ' negative coordinate.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - 2 - udtSetting.Armdrop

            Call DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Call DrawBustPt(BustAdj)

            ' TopWristPt lies on the extended shoulder line, SleeveLength + 6 + shoulder length
            ' from the neck. Example: SleeveLength 20 and gdFShLth 5 give 31.
            Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
            ' Half the hem circumference is used because front and back each carry half of the
            ' wrist; gdFinWrist later doubles the drawn length.
            Call Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            ' Swings the wrist point by -gdRAngle about TopWristPt so the wrist line leaves the
            ' shoulder line at that angle. The back swings by +gdRAngle to turn the opposite way.
            Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)
            ' Places ShoulderPt back on the NeckPt–TopWristPt line at the same shoulder length, so
            ' the shoulder mark sits on the line that is actually drawn.
            Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            Call FilledRectangleMarking(ShoulderPt)
            Call DolmanUnderarmSeamFront(FArmDepth, FSideWaist, BottomWristPt, MidSidePt, 100, colUFront)
            If udtStyle.NumFTorsoDarts > 0 Then Call SheathFrontWaistDarts()
            If udtStyle.SleeveDetachable = True Then
                Call ConvertibleDolmanSleeveFront(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderPt, MidSidePt, FArmDepth)
            Else
                Call DrawFrontShoulderLine(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
                If udtStyle.SleeveCuff = 0 Then
                    Call DrawHemline(TopWristPt, BottomWristPt)
                    DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
                Else
                    Call AddLineBP(TopWristPt, BottomWristPt)
                End If
            End If


            ' Recomputed after the sleeve is drawn. The convertible-sleeve call takes its points
            ' ByVal, so it cannot move these.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' Doubling the half wrist gives the full finished wrist: SleeveHemCir 12 draws 6 and
            ' stores 12.
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2
            gdFArmLength = LINELENGTH(ShoulderPt, FArmDepth)

            ' Garment type 5 gets no skirt here, and the AddSeams call below is skipped for it
            ' too.
            If giGarmentType <> 5 Then Call DrawSheathFrontSkirt(FSideWaist, FHip)

            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            ' SeamAll also acts as a switch: when it is 0, no seam allowances are added.
            If (Not giGarmentType = 5) And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtStyle.KimonoStyle = 2 Then DrawGusset()

            ' The detachable short sleeve is on layer 126. It goes to SeparatePieces with an X
            ' offset of -5 so it is laid out apart from the front.
            If udtStyle.SleeveDetachable = True Then
                dpP0.X = -5
                dpP0.Y = 0
                SeparatePieces(126, dpP0)
            End If

        Catch ex As System.Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    Friend Sub SheathDolmanShoulderPrincessBack()

        Dim BtnWidth As Double = udtSetting.ButtonWidth + (0.25)
        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop
        ' The back waist dart is centred under BUDartPoint at Y = 0, with half of BWDart on each
        ' side.
        BWDart = GetBackDartWidth(BWaist, BHip)
        WaistLeftDart.X = BUDartPoint.X - (BWDart / 2)
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + (BWDart / 2)
        WaistRightDart.Y = 0
        Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
        Call GetLayer(iLayerNum, colLayerColor, 2)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' As in the plain back, the front's gdFShLth sets both the sleeve reach and the shoulder
        ' length.
        Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        LegLength = LINELENGTH(NeckPt, ShoulderPt)
        LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
        Call Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
        ShoulderLeft.X = ShoulderRight.X
        ShoulderLeft.Y = ShoulderRight.Y
        Call AddLineBP(BUDartPoint, WaistLeftDart)
        ' A point 0.25 in +Y from BUDartPoint is the middle of a shallow arc from the dart point
        ' to the shoulder seam point. The side back repeats it with ShoulderRight.
        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        Call AddArcBP(BUDartPoint, dpP0, ShoulderLeft)
        Call GetLayer(iLayerNum, colLayerColor, 8)
        Call FilledRectangleMarking(ShoulderPt)
        Call Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

        Call AddLineBP(WaistRightDart, BUDartPoint)
        dpP0.X = BUDartPoint.X
        dpP0.Y = BUDartPoint.Y + 0.25
        Call AddArcBP(BUDartPoint, dpP0, ShoulderRight)
        dpP0.X = WaistRightDart.X + 2
        dpP0.Y = gdpBArmDepth.Y + 2
        dpP1.X = dpP0.X
        dpP1.Y = BackFinLength + 2
        Call DrawGrainline(dpP0, dpP1)

        Call DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, 105, colUSBack)
        If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()

        Call GetLayer(iLayerNum, colLayerColor, 8)
        If udtStyle.SleeveDetachable = True Then
            Call ConvertibleDolmanSleeveBack(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderLeft, MidSidePt, BArmDepth)
            Call GetLayer(iLayerNum, colLayerColor, 8)
            If udtStyle.SleeveCuff > 0 Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, 127, colSleeveShortBack)
        Else
            Call DrawBackShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
            Call GetLayer(iLayerNum, colLayerColor, 8)
            If udtStyle.SleeveCuff = 0 Then
                Call DrawHemline(TopWristPt, BottomWristPt)
                DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                Call AddLineBP(TopWristPt, BottomWristPt)
            End If
            If udtStyle.SleeveCuff > 0 Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, 105, colUSBack)
        End If


        Call GetLayer(iLayerNum, colLayerColor, 8)

        gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)
        If giGarmentType <> 5 Then Call DrawSheathPrincessBackSkirt(BUDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = Depth + 2
        gsPieceName = "Side Back"
        Call DrawText(dpP0, 105)

        If (Not giGarmentType = 5) And udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If (Not giGarmentType = 5) And udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        ' With a detachable sleeve, SleeveLength 20 puts 127 at -62, 105 at -68 and 104 at -71.
        ' Without one, 105 goes to -57 and 104 to -60.
        If udtStyle.SleeveDetachable = True Then
            dpP0.X = -(10 + ((udtSetting.SleeveLength + 6) * 2))
            dpP0.Y = 0
            Call SeparatePieces(127, dpP0)
        Else
            dpP0.X = -(5 + ((udtSetting.SleeveLength + 6) * 2))
        End If
        If udtStyle.SleeveDetachable = True Then dpP0.X = dpP0.X - 6
        dpP0.Y = 0
        Call SeparatePieces(105, dpP0)

        ' gdSideBackXOffset and gdBackXOffset record these offsets.
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        Call SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Drafts the matching sheath back on layer 104. It has no Try block, so an exception here
    ''' reaches the caller rather than GeneralError.
    ''' </summary>
    Friend Sub SheathDolmanBack()

        Dim BtnWidth As Double = udtSetting.ButtonWidth + (0.25)
        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cf / 3 * 2
        ' The back is measured in from x = -gdBodyWidth, so BArmDepth lies BChest to the right of
        ' that edge. Example: gdBodyWidth 20 and BChest 9 give X = -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth - 2 - udtSetting.Armdrop


        Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        Call GetLayer(iLayerNum, colLayerColor, 2)
        ' gdFShLth is the front shoulder length set by a front routine, so the back sleeve reaches
        ' exactly as far from the neck as the front one. Example: a front shoulder of 5 and
        ' SleeveLength 20 put TopWristPt 31 from NeckPt.
        Call Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6 + gdFShLth, TopWristPt)
        ' Both calls cut the back shoulder to the front length gdFShLth. The second one snaps the
        ' point onto the NeckPt–TopWristPt line that is drawn.
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        Call Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
        Call FilledRectangleMarking(ShoulderPt)
        ' Locates toward ShoulderPt, which lies on the same line as NeckPt, and then swings by
        ' +gdRAngle, mirroring the front.
        Call Locate(TopWristPt, ShoulderPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
        Call LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

        Call DolmanUnderarmSeamBack(BArmDepth, BSideWaist, BottomWristPt, MidSidePt, 104, colUBack)
        If udtStyle.NumBTorsoDarts > 0 Then Call SheathBackWaistDarts()
        If udtStyle.SleeveDetachable = True Then
            Call ConvertibleDolmanSleeveBack(NeckPt, ShoulderPt, TopWristPt, BottomWristPt, ShoulderLeft, MidSidePt, BArmDepth)
            ' With a detachable sleeve the placket goes on the sleeve piece (layer 127); otherwise
            ' it goes on the back layer.
            If udtStyle.SleeveCuff > 0 Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, 127, colSleeveShortBack)
        Else

            Call DrawBackShoulderLinePlacket(NeckPt, TopWristPt, ShoulderRight, ShoulderLeft)
            If udtStyle.SleeveCuff = 0 Then
                Call DrawHemline(TopWristPt, BottomWristPt)
                DrawDolmanSleeveHemAllowance(TopWristPt, BottomWristPt, MidSidePt)
            Else
                Call AddLineBP(TopWristPt, BottomWristPt)
            End If
            If udtStyle.SleeveCuff > 0 Then Call DolmanSleevePlacket(TopWristPt, BottomWristPt, 104, colUBack)
        End If

        gdBArmLength = LINELENGTH(ShoulderPt, BArmDepth)
        If giGarmentType <> 5 Then Call DrawSheathBackSkirt(BSideWaist, BHip)

        dpP0.X = -(gdBodyWidth - 6)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If (Not giGarmentType = 5) And udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        ' Layout offsets scale with sleeve length. SleeveLength 20 puts the short sleeve (127) at
        ' X -60 and the back (104) at -65.
        If udtStyle.SleeveDetachable = True Then
            dpP0.X = -((udtSetting.SleeveLength + 10) * 2)
            dpP0.Y = 0
            Call SeparatePieces(127, dpP0)

            dpP0.X = -((udtSetting.SleeveLength + 10) * 2) + (-5)
            dpP0.Y = 0
            Call SeparatePieces(104, dpP0)
        Else
            dpP0.X = -((udtSetting.SleeveLength + 10) * 2)
            dpP0.Y = 0
            Call SeparatePieces(104, dpP0)
        End If
        ' gdBackXOffset records the X offset last given to layer 104.
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Adds the turned-up hem allowance at the sleeve wrist. P0 starts SleeveHemWidth from
    ''' BottomWristPt along the underarm, and HemAngle is its angle from the +Y direction. P0 is
    ''' turned by twice that angle about BottomWristPt, and the outer hem edge is drawn at P0's X up
    ''' to TopWristPt's height.
    ''' </summary>
    Friend Sub DrawDolmanSleeveHemAllowance(ByVal TopWristPt As Point2d, ByVal BottomWristPt As Point2d, ByVal MidSidePt As Point2d)

        Dim HemAngle As Double

        Call Locate(BottomWristPt, MidSidePt, udtSetting.SleeveHemWidth, P0)
        dpP1.X = BottomWristPt.X
        dpP1.Y = BottomWristPt.Y + udtSetting.SleeveHemWidth
        HemAngle = CalcAngle(BottomWristPt, dpP1, P0)
        Call LinePt(BottomWristPt, P0, udtSetting.SleeveHemWidth, -(HemAngle * 2), P0)
        ' Sets P0 back to exactly SleeveHemWidth from BottomWristPt after the turn; with a hem
        ' width of 1, P0 ends 1 away.
        Call Locate(BottomWristPt, P0, udtSetting.SleeveHemWidth, P0)


        P1.X = P0.X
        P1.Y = TopWristPt.Y
        Call AddLineBP(TopWristPt, P1)
        Call AddLineBP(BottomWristPt, P0)
        Call AddLineBP(P0, P1)

    End Sub 'DrawDolmanSleeveHemAllowance

End Module
