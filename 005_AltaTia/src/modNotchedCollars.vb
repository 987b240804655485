''' <summary>
''' All collar routines share the fields below, and their values persist between calls. A routine
''' that reads a field without setting it gets whatever the last routine left there, so the order in
''' which these routines are called matters.
''' </summary>
Module modNotchedCollars

    'collar variables
    Dim FHip As Double
    Dim BHip As Double
    Dim CfNeckPt, CbNeckPt, CbStylePt As Point2d
    Dim dRollAmount As Double
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim bReturnVal As Boolean = False
    Dim LegLength As Double
    Dim FNeckPt, P0, P1, P2, P3, P4, P5, P6, P7, P8, P9, P10 As Point2d
    Dim TopNotch, BotNotch, NotchPt, MidNotch As Point2d
    Dim dAngle, FExtension, BExtension, FacingFinLength, HemAllowance As Double
    Dim Distance, Cb As Double
    Dim dpMidNeck As Point2d
    Dim dpRollBot As Point2d
    Dim LapelPt As Point2d

    Friend Sub LapelNeckline(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        ' These locals hide the module CfNeckPt and Distance, so the values computed here do not
        ' reach later routines through the fields.
        Dim CfNeckPt As Point2d, Plap As Point2d, lFlag As Long
        Dim dRound As Double, Distance As Double
        lFlag = 0 : Distance = 0.0#
        dRound = 2.0#
        'check for square necklines
        Select Case udtStyle.LapelStyle
            Case GarmentConstants.LG_SQUARE
                SquareLapelNeckline(iLayerNum, LayerColor)
                Exit Sub

            Case Else
        End Select


        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        'Get the extension for the front of the garment
        GetExtensions(FExtension, BExtension)

        'Set the Cf locations
        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        'start with a duplicate of the undercollar pattern
        'locate the neckline point
        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y


        'Find the length from the back shoulder to the sleeve notch
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        ' The Cf neck point is pushed past FNeckPt by half the collar width less 0.25. CollarWidth
        ' 3 gives 1.25.
        Distance = udtSetting.CollarWidth / 2 - 0.25

        'Locate Cf Neck Location
        Locate(gdpFShldPt, FNeckPt, LegLength + Distance, CfNeckPt)

        'locate the point to roll the collar to
        'Need to add a .25 curve so the collar matches the back collar
        Locate(FNeckPt, gdpFShldPt, 0.25, dpMidNeck) 'Get point to locate the midneck point
        LinePt(FNeckPt, dpMidNeck, 0.25, gdRAngle, dpMidNeck) 'locate the middle of the curve


        dpP0.X = 0 : dpP0.Y = udtMeas.Cf
        dpP1.X = -0.25 : dpP1.Y = udtMeas.Cf
        ' dpP0 is passed both as an input and as the last output, so after this call it no longer
        ' holds the (0, Cf) point. The two points 0.25 apart at height Cf only give FindArcInt a
        ' horizontal reference at the Cf level.
        FindArcInt(dpRollBot, CfNeckPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lFlag)

        ' Same variable in and out: the roll line top moves NotchDepth along the roll line toward
        ' dpRollBot. Later code and later routines read this moved point through gdpRollLineTop.
        Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)
        'horizontal line from Fwidth to F to select Plap1
        dpP1.X = 0 : dpP1.Y = gdpRollLineTop.Y
        LegLength = LINELENGTH(gdpRollLineTop, dpP1)
        'locate the lapel point
        Locate(gdpRollLineTop, dpP1, LegLength + udtSetting.LapelWidth, LapelPt)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        'Find the intersection point to intersect with the original shoulder line
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        ' P4 sits the full shoulder length from FNeckPt, turned by -gdRAngle off the shoulder
        ' direction. FindInt then crosses the lapel line with the FNeckPt–P4 line.
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4) 'locate the armhole point for the point to fine the collar point
        'find the location for where the second shape should go
        FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, NotchPt)

        'locate the shape angle
        LegLength = LINELENGTH(NotchPt, LapelPt)
        ' LegLength is the current NotchPt–LapelPt distance, so LapelPt swings about NotchPt by
        ' the lapel angle and keeps its distance.
        LinePt(NotchPt, LapelPt, LegLength, dAngle, LapelPt)

        'draw the lines and markings
        DrawMarkings(gdpRollLineTop, dpRollBot)
        CircleMarking(gdpRollLineTop)

        'locate the point to add the shape and place a block marking
        Locate(gdpRollLineTop, LapelPt, udtSetting.NotchWidth, NotchPt)
        DrawTriangleMarking(NotchPt)

        'add the roll arc to the Current sketch
        AddArcBP(FNeckPt, dpMidNeck, gdpRollLineTop)
        Select Case udtStyle.LapelShape
            Case GarmentConstants.LG_TALL
                Select Case udtStyle.LapelStyle
                    Case GarmentConstants.LG_FLATSHAPED
                        ' Only Y is replaced. The peak keeps its rotated X and sits PeakDepth from
                        ' the notch height.
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        'add lines and arcs to the existing layer
                        AddLineBP(gdpRollLineTop, NotchPt)
                        ' The arc's middle point is chosen before LocatePtArc, which reads dpP1.
                        ' For buttonhole closures it is 0.5 above dpRollBot, otherwise just off
                        ' the lapel point.
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                        End If

                        LegLength = LINELENGTH(NotchPt, LapelPt)
                        LocateMid(NotchPt, LapelPt, Plap)

                        ' P1 and P0 are taken along the lapel-to-roll-bottom arc at half the
                        ' notch–peak length and 0.25 further. P1 becomes the bend point of the
                        ' curve from the midpoint Plap to P0.
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2, P1)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, (LegLength / 2 + 0.25), P0)

                        'drawing from the plap to the roll line along the lapel.
                        AddLineBP(NotchPt, Plap)
                        'add the arc
                        AddArcBP(Plap, P1, P0)

                        'create an arc from lap to roll bot for the Plap
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = P0.X + 0.03 : dpP1.Y = P0.Y - 0.5
                        End If

                        AddArcBP(P0, dpP1, dpRollBot)

                    Case Else
                        'set up the working plane
                        Locate(LapelPt, gdpRollLineTop, dRound, P0)
                        Locate(LapelPt, gdpRollLineTop, dRound - 0.25, P1)
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                        End If

                        Locate(LapelPt, dpRollBot, dRound, P4)
                        AddArcBP(P0, P1, P4) 'place the lapel rounding
                        'draw the line down the center
                        AddLineBP(gdpRollLineTop, P0)
                        AddLineBP(P4, dpRollBot)
                End Select

            Case Else
                Select Case udtStyle.LapelStyle
                    Case GarmentConstants.LG_FLATSHAPED
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        'draw the lines and markings
                        AddLineBP(gdpRollLineTop, NotchPt)
                        AddLineBP(LapelPt, NotchPt)

                    Case Else
                        AddLineBP(LapelPt, gdpRollLineTop)

                End Select
                'add on the neckline side lapel arc
                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)
                End If
        End Select
    End Sub

    Friend Sub LapelNecklineFacing()
        Dim CfNeckPt As Point2d, lFlag As Long, dRound As Double, R0 As Point2d
        Dim iUOExt As Double, Distance As Double

        lFlag = 0 : Distance = 0.0# 'initialize variables
        dRound = 2.0#
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)
        'Check for square corner
        Select Case udtStyle.LapelStyle
            Case GarmentConstants.LG_SQUARE
                SquareLapelNecklineFacing()
                Exit Sub

            Case Else
        End Select

        'Find the facing extension for this collar
        Select Case giGarmentType
            Case GarmentConstants.LT_BLOUSE, GarmentConstants.LT_CAPE, GarmentConstants.LT_ONEPIECEDRESS 'n, b, e
                iUOExt = -udtSetting.FinLength
                ' HemAllowance is set only for these types and jackets. A poncho keeps the module
                ' value left by an earlier call.
                HemAllowance = udtSetting.HemWidth

            Case GarmentConstants.LT_PONCHO
                Select Case udtStyle.ULength
                    Case GarmentConstants.UL_HIGHWAIST, GarmentConstants.UL_RAISEDWAIST
                        iUOExt = -udtSetting.Blousing
                    Case GarmentConstants.UL_HIP
                        iUOExt = udtSetting.RaiseWaist
                    Case Else
                        iUOExt = -udtSetting.HipDepth / 2
                End Select

            Case GarmentConstants.LT_JACKET
                Select Case udtStyle.ULength
                    Case GarmentConstants.UL_HIP
                        iUOExt = udtSetting.RaiseWaist
                    Case GarmentConstants.UL_HIGHWAIST, GarmentConstants.UL_RAISEDWAIST
                        iUOExt = -udtSetting.Blousing
                    Case GarmentConstants.UL_KNEELENGTH
                        iUOExt = -udtSetting.HipDepth
                    Case GarmentConstants.UL_THIGH
                        iUOExt = -udtSetting.FinLength
                End Select
                HemAllowance = udtSetting.HemWidth

        End Select

        'Get the extension for the front of the garment
        GetExtensions(FExtension, BExtension)

        'setup the front and back hip locations
        GetHip(FHip, BHip)


        'Set the Cf locations
        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        'start with a duplicate of the undercollar pattern
        'locate the neckline point
        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y


        'Find the length from the back shoulder to the sleeve notch
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        Distance = udtSetting.CollarWidth / 2 - 0.25
        'Locate Cf Neck Location
        Locate(gdpFShldPt, FNeckPt, LegLength + Distance, CfNeckPt)

        'locate the point to roll the collar to
        'Need to add a .25 curve so the collar matches the back collar.
        Locate(FNeckPt, gdpFShldPt, 0.25, dpMidNeck) 'Get point to locate the midneck point
        LinePt(FNeckPt, dpMidNeck, 0.25, gdRAngle, dpMidNeck) 'locate the middle of the curve

        dpP0.X = 0 : dpP0.Y = udtMeas.Cf
        dpP1.X = -0.25 : dpP1.Y = udtMeas.Cf
        FindArcInt(dpRollBot, CfNeckPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lFlag)

        'Move the roll line up from the hem
        Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)

        'add the roll arc to the Current sketch
        AddArcBP(FNeckPt, dpMidNeck, gdpRollLineTop)

        'horizontal line from Fwidth to F to select Plap1
        dpP1.X = 0 : dpP1.Y = gdpRollLineTop.Y
        LegLength = LINELENGTH(gdpRollLineTop, dpP1)
        'locate the lapel point
        Locate(gdpRollLineTop, dpP1, LegLength + udtSetting.LapelWidth, LapelPt)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        'Find the intersection point to intersect with the original shoulder line
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4) 'locate the armhole point for the point to fine the collar point

        'find the location for where the second shape should go
        FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, NotchPt)

        'locate the shape angle
        LegLength = LINELENGTH(NotchPt, LapelPt)
        LinePt(NotchPt, LapelPt, LegLength, dAngle, LapelPt)

        'draw the lines and markings
        DrawMarkings(gdpRollLineTop, dpRollBot)
        CircleMarking(gdpRollLineTop)

        'locate the point to add the shape and place a block marking
        Locate(gdpRollLineTop, LapelPt, udtSetting.NotchWidth, NotchPt)
        DrawTriangleMarking(NotchPt)

        Select Case udtStyle.LapelShape
            Case GarmentConstants.LG_TALL
                Select Case udtStyle.LapelStyle
                    Case GarmentConstants.LG_FLATSHAPED
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        'add lines and arcs to the existing layer
                        AddLineBP(gdpRollLineTop, NotchPt)
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                        End If

                        LegLength = LINELENGTH(NotchPt, LapelPt)
                        LocateMid(NotchPt, LapelPt, R0)

                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2, P1)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, (LegLength / 2 + 0.25), P0)

                        'drawing from the plap to the roll line along the lapel.
                        AddLineBP(NotchPt, R0)
                        'add the arc
                        AddArcBP(R0, P1, P0)

                        'create an arc from lap to roll bot for the Plap
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = P0.X + 0.03 : dpP1.Y = P0.Y - 0.5
                        End If

                        AddArcBP(P0, dpP1, dpRollBot)

                    Case Else
                        'set up the working plane
                        Locate(LapelPt, gdpRollLineTop, dRound, P0)
                        Locate(LapelPt, gdpRollLineTop, dRound - 0.25, P1)
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                        End If
                        Locate(LapelPt, dpRollBot, dRound, P4)
                        AddArcBP(P0, P1, P4) 'place the lapel rounding
                        'draw the line down the center
                        AddLineBP(gdpRollLineTop, P0)
                        AddLineBP(P4, dpRollBot)
                End Select

            Case Else
                Select Case udtStyle.LapelStyle
                    Case GarmentConstants.LG_FLATSHAPED
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        'draw the lines and markings
                        AddLineBP(gdpRollLineTop, NotchPt)
                        AddLineBP(LapelPt, NotchPt)

                    Case Else
                        AddLineBP(LapelPt, gdpRollLineTop)

                End Select
                'add on the neckline side lapel arc
                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)
                End If
        End Select

        'Bring in the Shoulder line and add the facing width
        Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        'Set the facing shape
        Select Case udtStyle.HemShape
            ' The extended hem stops the facing 3 above iUOExt. The front then curves down to the
            ' hem between X = -2.75 and -3, and the band continues to -FHip.
            Case GarmentConstants.HL_EXTENDED
                dpP0.X = 0 : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0 : dpP1.Y = iUOExt + 3
                DrawCF(dpP0, dpP1)

                dpP1.X = FExtension : dpP1.Y = iUOExt + 3
                AddLineBP(dpRollBot, dpP1)

                'Arc
                dpP0.X = FExtension : dpP0.Y = iUOExt + 3
                dpP1.X = -2.75 : dpP1.Y = iUOExt
                dpP2.X = -(2.75 + 0.25) : dpP2.Y = iUOExt
                AddArcBP(dpP0, dpP1, dpP2)

                'Add the line to the hip location
                dpP0.X = -(2.75 + 0.25) : dpP0.Y = iUOExt
                dpP1.X = -FHip : dpP1.Y = iUOExt
                AddLineBP(dpP0, dpP1)

                'add the facing width line
                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = iUOExt + 3
                dpP1.X = -FHip : dpP1.Y = iUOExt + 3
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = iUOExt + 3
                AddLineBP(dpP0, dpP1)

                'Add a line for the Front hip line
                dpP0.X = -FHip : dpP0.Y = iUOExt
                dpP1.X = -FHip : dpP1.Y = iUOExt + 3
                AddLineBP(dpP0, dpP1)

            Case Else
                dpP0.X = 0 : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0 : dpP1.Y = iUOExt
                DrawCF(dpP0, dpP1)
                dpP1.X = FExtension : dpP1.Y = iUOExt
                AddLineBP(dpRollBot, dpP1)

                ' Allowance box below the hem. With FExtension 1, SeamAll 0.625, FacingWidth 3 and
                ' HemAllowance 1.5 at iUOExt -20, it spans X 1.625 to -3.625 and Y -20 to -21.5.
                If udtSetting.SeamAll > 0 Then
                    'get the awayfrom value for the hemline only and any shaping
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = iUOExt
                    dpP1.X = FExtension
                    dpP1.Y = iUOExt
                    DrawHemlineSeam(dpP0, dpP1)

                    'get the iNumCopies value for the hemlint to the facing width point
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = iUOExt - HemAllowance
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = iUOExt - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    'Add the Vertical hemline
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = iUOExt
                    dpP1.X = FExtension + udtSetting.SeamAll
                    dpP1.Y = iUOExt - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    'add the facing width line
                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP0.Y = iUOExt
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = iUOExt - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If

                'add the facing width line
                dpP0.X = FExtension : dpP0.Y = iUOExt
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = iUOExt
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = iUOExt
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
                AddLineBP(dpP0, dpP1)

        End Select

        'Add the Piece Information
        dpP0.X = -udtSetting.FacingWidth + 0.5 : dpP0.Y = iUOExt + 2
        gsPieceName = "Notched Collar Facing"
        DrawText(dpP0, 129)

        'Add the Seamlines
        If udtSetting.SeamAll > 0 Then
            AddSeams(129, colFacingFront, True)
        End If

        ' The upper collar, and through it the under collar, are drawn from the same module fields
        ' this routine just set. The back facing comes after.
        NotchedUpperCollar()
        'draw the back neckline facing
        BackNecklineFacings()

    End Sub

    ''' <summary>
    ''' Upper collar on layer 116: it recomputes the roll line, then builds the back collar from the
    ''' center back and the front notch and peak, and places the piece.
    ''' </summary>
    Friend Sub NotchedUpperCollar()
        Dim C4 As Point2d
        Dim LapelAngle, NotchAngle As Double, CfNeckPt As Point2d
        Dim P7 As Point2d, P8 As Point2d, dpMidLap As Point2d
        Dim LegLength As Double, dpBstyleMid As Point2d
        Dim dRound As Double, lFlag As Long
        Dim Distance As Double
        lFlag = 0
        dRound = 2.0#

        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        'Get the extensions for the garment
        GetExtensions(FExtension, BExtension)

        ' With no Case Else, a CollarRollType matching none of these leaves dRollAmount at its
        ' previous module value, or 0 before any set. With SeamAll 0.5 the cases give 0.25, 0.375,
        ' 0.5 and 1.0.
        Select Case udtStyle.CollarRollType
            Case GarmentConstants.RT_HALF
                dRollAmount = udtSetting.SeamAll / 2
            Case GarmentConstants.RT_3QUARTER
                dRollAmount = udtSetting.SeamAll * 3 / 4
            Case GarmentConstants.RT_FULL
                dRollAmount = udtSetting.SeamAll
            Case GarmentConstants.RT_DOUBLE
                dRollAmount = udtSetting.SeamAll * 2
        End Select

        'Change the Angles to Radians
        NotchAngle = DEG2RAD(udtSetting.NotchAngle)
        LapelAngle = DEG2RAD(udtSetting.LapelAngle)

        'Set the Cf locations
        dpRollBot.X = FExtension : dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        'start with a duplicate of the undercollar pattern
        'locate the neckline point
        FNeckPt.X = gdpFNeckPt.X : FNeckPt.Y = gdpFNeckPt.Y

        'Find the length from the back shoulder to the sleeve notch
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        Distance = udtSetting.CollarWidth / 2 - 0.25

        'Locate Cf Neck Location
        Locate(gdpFShldPt, FNeckPt, LegLength + Distance, CfNeckPt)
        'Locate the back Shoulder Location
        LegLength = LINELENGTH(dpRollBot, CfNeckPt)
        ' P8 continues the roll bottom through CfNeckPt by the back neck length. It is replaced
        ' further down by a point built from the center back.
        Locate(dpRollBot, CfNeckPt, LegLength + gdBNeckLength, P8)

        'Find where the CF roll line
        dpP0.X = 0 : dpP0.Y = udtMeas.Cf
        dpP1.X = -0.25 : dpP1.Y = udtMeas.Cf
        FindArcInt(dpRollBot, CfNeckPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lFlag)

        'set the notch depth out
        Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)


        'locate the point to roll the collar to
        Locate(P8, CfNeckPt, Distance + dRollAmount, P7)
        LinePt(P8, P7, Distance + dRollAmount, -gdRAngle, P7)

        'Locate the center back point
        Locate(FNeckPt, gdpFShldPt, 0.5, dpMidLap)
        'Locate the roll point for the center back style line
        Locate(dpMidLap, P7, gdBNeckLength, CbStylePt)
        'locate the back Style line point
        AddLineBP(dpMidLap, CbStylePt)

        'Draw the back collar and apply the mirror xdata
        Locate(CbStylePt, dpMidLap, udtSetting.CollarWidth, CbNeckPt)
        'Locate the angle of the center back
        LinePt(CbStylePt, CbNeckPt, udtSetting.CollarWidth, gdRAngle, CbNeckPt)

        'Draw the collar depending upon the CB Closure Style
        Select Case udtStyle.BClosure
            Case GarmentConstants.BC_ZIPPER, GarmentConstants.BC_OPEN
                'Add the hide extension
                DrawCB(CbStylePt, CbNeckPt)
                Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
                LinePt(CbNeckPt, dpP0, BExtension, -gdRAngle, dpP0)

                Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
                LinePt(CbStylePt, dpP1, BExtension, gdRAngle, dpP1)

                'add the top and bottom center back seamlines and only add the hem to convert
                'I want the hemlines for fashion fabric
                AddLineBP(dpP0, dpP1)
                ' gActiveCAD.Last must come straight after the AddLineBP it tags. Any drawing call
                ' in between would put the no roll data on the wrong entity.
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetNumCopiesXData(glEHandle0, iNOROLL) 'doesn't roll
                AddLineBP(CbStylePt, dpP1)
                AddLineBP(CbNeckPt, dpP0)

            Case GarmentConstants.BC_BUTTONHOLE, GarmentConstants.BC_BUTTON
                AddLineBP(CbStylePt, CbNeckPt)
                'mark as no roll
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetNumCopiesXData(glEHandle0, iNOROLL)

            Case Else
                'Will need to remove the seamline for the back of the collar for the CB Fold logic
                DrawCB(CbStylePt, CbNeckPt)
                ' The mirror data goes on the DrawCB line just drawn, so DrawCB must stay directly
                ' before Last.
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                ' dpP0 still holds the point FindArcInt wrote when the roll line was found,
                ' because nothing in this branch has reassigned it yet. The marking drawn there is
                ' the entity tagged iROLL next.
                TinyCircleMarking(dpP0)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetNumCopiesXData(glEHandle0, iROLL) 'ROLLABLE

                'add the seams to the top & bottom center back lines
                If udtSetting.SeamAll > 0 Then
                    ' Negative distances carry the points past each end of the center back line,
                    ' away from the other end, by SeamAll. The CB extensions then cover the
                    ' allowance.
                    Locate(CbNeckPt, CbStylePt, -udtSetting.SeamAll, dpP0)
                    Locate(CbStylePt, CbNeckPt, -udtSetting.SeamAll, dpP1)
                    DrawCB(CbNeckPt, dpP0)
                    DrawCB(CbStylePt, dpP1)
                End If

        End Select

        'Get the Facial reference location for the mid neck
        Locate(CbStylePt, CbNeckPt, Distance, dpBstyleMid)

        'Add the mid neck arc
        Locate(dpMidLap, CbStylePt, -0.25, dpMidNeck)
        AddArcBP(dpMidLap, dpMidNeck, gdpRollLineTop)

        'Locate the back shoulder neck point
        Locate(CbNeckPt, CbStylePt, gdBNeckLength, P8)
        LinePt(CbNeckPt, P8, gdBNeckLength, gdRAngle, P8)

        'Set the Collar Shape information

        'horizontal line from Fwidth to F to select Plap1
        dpP1.X = 0 : dpP1.Y = gdpRollLineTop.Y
        LegLength = LINELENGTH(gdpRollLineTop, dpP1)
        'locate the lapel point
        Locate(gdpRollLineTop, dpP1, LegLength + udtSetting.LapelWidth, LapelPt)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        'Find the intersection point to intersect with the original shoulder line
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4) 'locate the armhole point for the point to fine the collar point

        'find the location for where the second shape should go
        FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, NotchPt)

        'locate the shape angle
        LegLength = LINELENGTH(NotchPt, LapelPt)
        LinePt(NotchPt, LapelPt, LegLength, dAngle, LapelPt)

        'locate the point to add the shape and place a block marking
        Locate(gdpRollLineTop, LapelPt, udtSetting.NotchWidth, NotchPt)
        AddLineBP(gdpRollLineTop, NotchPt)

        'draw the lines and markings
        FilledRectangleMarking(dpMidLap)
        DrawMarkings(gdpRollLineTop, CfNeckPt)
        DrawMarkings(CfNeckPt, dpBstyleMid)
        CircleMarking(gdpRollLineTop)

        'Add the Front Middle Shape and Peak
        Select Case udtStyle.NotchShape
            Case GarmentConstants.SN_TRIANGLE
                'locate the notch width
                TopNotch.X = NotchPt.X + udtSetting.NotchPoint : TopNotch.Y = NotchPt.Y
                ' A NotchAngle of 0 or less leaves TopNotch level with the notch, NotchPoint to
                ' its right.
                If NotchAngle > 0 Then LinePt(NotchPt, TopNotch, udtSetting.NotchPoint, NotchAngle, TopNotch)
                'get the location for the back neckline
                Locate(TopNotch, NotchPt, udtSetting.NotchPoint / 2, C4)

                'Add the line to from the Topnotch to the Bty1
                AddLineBP(C4, NotchPt)
                DrawTriangleMarking(NotchPt)

                'add the back upper collar shape
                Locate(P8, CbNeckPt, gdBNeckLength / 3, P0)
                Locate(P8, CbNeckPt, gdBNeckLength / 3 - 0.25, P1)

                ' P2 is a third of the way from P8 to TopNotch. The triangle notch then bends from
                ' P2 toward C4 through a point 0.25 past the halfway mark.
                LegLength = LINELENGTH(P8, TopNotch) / 3
                Locate(P8, TopNotch, LegLength, P2)
                AddArcBP(P0, P1, P2)
                AddLineBP(CbNeckPt, P0)
                LegLength = LINELENGTH(TopNotch, P2)
                Locate(TopNotch, P2, LegLength / 2, P3)
                Locate(P2, TopNotch, LegLength / 2 + 0.25, P7)

                AddLineBP(P2, P3)
                AddArcBP(P3, P7, C4)

            Case Else
                'locate the notch width
                TopNotch.X = NotchPt.X + udtSetting.NotchPoint : TopNotch.Y = NotchPt.Y
                If NotchAngle > 0 Then LinePt(NotchPt, TopNotch, udtSetting.NotchPoint, NotchAngle, TopNotch)

                'Add the line to from the Topnotch to the Bty1
                AddLineBP(TopNotch, NotchPt)
                DrawTriangleMarking(NotchPt)

                'add the back upper collar shape
                Locate(P8, CbNeckPt, gdBNeckLength / 3, P0)
                Locate(P8, CbNeckPt, gdBNeckLength / 3 - 0.25, P1)
                LegLength = LINELENGTH(P8, TopNotch) / 3
                Locate(P8, TopNotch, LegLength, P2)
                AddArcBP(P0, P1, P2)

                AddLineBP(CbNeckPt, P0)
                AddLineBP(P2, TopNotch)

        End Select

        'add the seams for the hemline and sides
        If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)

        'Auto Align the Fabric pieces
        dpP0.X = CbStylePt.X : dpP0.Y = CbStylePt.Y + udtSetting.CollarWidth
        ' Alignment uses the center back style line as the reference and a point CollarWidth above
        ' CbStylePt as the target direction.
        AlignPieces(116, CbStylePt, CbNeckPt, CbStylePt, dpP0)

        'Add the Piece Information
        dpP0.X = CbNeckPt.X + 3 : dpP0.Y = CbNeckPt.Y + udtSetting.CollarWidth / 2
        gsPieceName = "Notched Upper Collar"
        DrawText(dpP0, 116)

        'place on fold text
        dpP0.X = CbStylePt.X + 0.25 : dpP0.Y = CbStylePt.Y + udtSetting.CollarWidth / 2
        DrawPlaceOnFoldText(dpP0, gdRAngle)

        'separate and place all of the pieces on the work mat
        dpP0.X = -(udtSetting.CollarWidth * 3) : dpP0.Y = 1.0#
        SeparatePieces(116, dpP0)

        'add the back under collar
        If udtStyle.BClosure <> GarmentConstants.BC_ZIPPER Then
            NotchedUnderCollar()
        End If

    End Sub

    ''' <summary>
    ''' Under collar on layer 117. It repeats the upper collar geometry, tags the style line and
    ''' adds a bias grainline instead of a fold mark.
    ''' </summary>
    Friend Sub NotchedUnderCollar()
        Dim C4 As Point2d
        Dim LapelAngle, NotchAngle As Double, CfNeckPt As Point2d
        Dim P7 As Point2d, P8 As Point2d, dpMidLap As Point2d
        Dim LegLength As Double, dpBstyleMid As Point2d
        Dim dRound As Double, lFlag As Long
        Dim Distance As Double
        lFlag = 0
        dRound = 2.0#

        gActiveCAD.SetLayer(-1, 117)
        gActiveCAD.SetColor(-1, colUCollar)

        'Get the extensions for the garment
        GetExtensions(FExtension, BExtension)

        ' Same roll table as the upper collar. Both must agree or the upper and under collars roll
        ' by different amounts. Unmatched types keep the old dRollAmount.
        Select Case udtStyle.CollarRollType
            Case GarmentConstants.RT_HALF
                dRollAmount = udtSetting.SeamAll / 2
            Case GarmentConstants.RT_3QUARTER
                dRollAmount = udtSetting.SeamAll * 3 / 4
            Case GarmentConstants.RT_FULL
                dRollAmount = udtSetting.SeamAll
            Case GarmentConstants.RT_DOUBLE
                dRollAmount = udtSetting.SeamAll * 2
        End Select

        'Change the Angles to Radians
        NotchAngle = DEG2RAD(udtSetting.NotchAngle)
        LapelAngle = DEG2RAD(udtSetting.LapelAngle)

        'Set the Cf locations
        dpRollBot.X = FExtension : dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        'start with a duplicate of the undercollar pattern
        'locate the neckline point
        FNeckPt.X = gdpFNeckPt.X : FNeckPt.Y = gdpFNeckPt.Y

        'Find the length from the back shoulder to the sleeve notch
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        Distance = udtSetting.CollarWidth / 2 - 0.25


        'Locate Cf Neck Location
        Locate(gdpFShldPt, FNeckPt, LegLength + Distance, CfNeckPt)
        'Locate the back Shoulder Location
        LegLength = LINELENGTH(dpRollBot, CfNeckPt)
        Locate(dpRollBot, CfNeckPt, LegLength + gdBNeckLength, P8)

        'Find where the CF roll line
        dpP0.X = 0 : dpP0.Y = udtMeas.Cf
        dpP1.X = -0.25 : dpP1.Y = udtMeas.Cf
        FindArcInt(dpRollBot, CfNeckPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lFlag)

        'set the notch depth out
        Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)

        'locate the point to roll the collar to
        Locate(P8, CfNeckPt, Distance + dRollAmount, P7)
        LinePt(P8, P7, Distance + dRollAmount, -gdRAngle, P7)

        'Locate the center back point
        Locate(FNeckPt, gdpFShldPt, 0.5, dpMidLap)
        'Locate the roll point for the center back style line
        Locate(dpMidLap, P7, gdBNeckLength, CbStylePt)
        'locate the back Style line point
        AddLineBP(dpMidLap, CbStylePt)

        'mark as centerback line
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, iUNDERCOLLAR)

        'Locate the Back center for the Under Collar
        Locate(CbStylePt, dpMidLap, udtSetting.CollarWidth, CbNeckPt)
        'Locate the angle of the center back
        LinePt(CbStylePt, CbNeckPt, udtSetting.CollarWidth, gdRAngle, CbNeckPt)

        'add the lines for the Edge line
        Select Case udtStyle.BClosure
            Case GarmentConstants.BC_ZIPPER, GarmentConstants.BC_OPEN
                'mark as centerback line
                AddLineBP(CbStylePt, CbNeckPt)
                Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
                LinePt(CbNeckPt, dpP0, BExtension, -gdRAngle, dpP0)

                Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
                LinePt(CbStylePt, dpP1, BExtension, gdRAngle, dpP1)

                'add the top and bottom center back seamlines and only add the hem to convert
                'I want the hemlines for fashion fabric
                AddLineBP(dpP0, dpP1)
                AddLineBP(CbStylePt, dpP1)
                AddLineBP(CbNeckPt, dpP0)

            Case GarmentConstants.BC_BUTTONHOLE, GarmentConstants.BC_BUTTON
                'mark as centerback line
                AddLineBP(CbStylePt, CbNeckPt)

            Case Else
                'mark as centerback line
                AddLineBP(CbStylePt, CbNeckPt)
        End Select

        'Get the Facial reference location for the mid neck
        Locate(CbStylePt, CbNeckPt, Distance, dpBstyleMid)

        'Add the mid neck arc
        Locate(dpMidLap, CbStylePt, -0.25, dpMidNeck)
        AddArcBP(dpMidLap, dpMidNeck, gdpRollLineTop)

        'locate the back shoulder neck point
        Locate(CbNeckPt, CbStylePt, gdBNeckLength, P8)
        LinePt(CbNeckPt, P8, gdBNeckLength, gdRAngle, P8)

        'Set the Collar Shape information

        'horizontal line from Fwidth to F to select Plap1
        dpP1.X = 0 : dpP1.Y = gdpRollLineTop.Y
        LegLength = LINELENGTH(gdpRollLineTop, dpP1)
        'locate the lapel point
        Locate(gdpRollLineTop, dpP1, LegLength + udtSetting.LapelWidth, LapelPt)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        'Find the intersection point to intersect with the original shoulder line
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4) 'locate the armhole point for the point to fine the collar point

        'find the location for where the second shape should go
        FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, NotchPt)

        'locate the shape angle
        LegLength = LINELENGTH(NotchPt, LapelPt)
        LinePt(NotchPt, LapelPt, LegLength, dAngle, LapelPt)

        'locate the point to add the shape and place a block marking
        Locate(gdpRollLineTop, LapelPt, udtSetting.NotchWidth, NotchPt)
        AddLineBP(gdpRollLineTop, NotchPt)

        'draw the lines and markings
        FilledRectangleMarking(dpMidLap)
        DrawMarkings(gdpRollLineTop, CfNeckPt)
        DrawMarkings(CfNeckPt, dpBstyleMid)
        CircleMarking(gdpRollLineTop)

        'Add the marking to stitch to
        Locate(CfNeckPt, dpBstyleMid, 0.25, P0)
        Locate(dpBstyleMid, CfNeckPt, 0.25, P1)
        LinePt(CfNeckPt, P0, 0.25, gdRAngle, P0)
        LinePt(dpBstyleMid, P1, 0.25, -gdRAngle, P1)
        'set bias line marking
        Locate(P0, P1, 1, P0)
        Locate(P1, P0, 1, P1)
        DrawBiasGrainline(P0, P1, -gd45Angle)

        Select Case udtStyle.NotchShape
            Case GarmentConstants.SN_TRIANGLE
                'locate the notch width
                TopNotch.X = NotchPt.X + udtSetting.NotchPoint : TopNotch.Y = NotchPt.Y
                If NotchAngle > 0 Then LinePt(NotchPt, TopNotch, udtSetting.NotchPoint, NotchAngle, TopNotch)
                'get the location for the back neckline
                Locate(TopNotch, NotchPt, udtSetting.NotchPoint / 2, C4)

                'Add the line to from the Topnotch to the Bty1
                AddLineBP(C4, NotchPt)
                DrawTriangleMarking(NotchPt)

                'add the back upper collar shape
                Locate(P8, CbNeckPt, gdBNeckLength / 3, P0)
                Locate(P8, CbNeckPt, gdBNeckLength / 3 - 0.25, P1)

                LegLength = LINELENGTH(P8, TopNotch) / 3
                Locate(P8, TopNotch, LegLength, P2)
                AddArcBP(P0, P1, P2)
                AddLineBP(CbNeckPt, P0)
                LegLength = LINELENGTH(TopNotch, P2)
                Locate(TopNotch, P2, LegLength / 2, P3)
                Locate(P2, TopNotch, LegLength / 2 + 0.25, P7)

                AddLineBP(P2, P3)
                AddArcBP(P3, P7, C4)

            Case Else
                'locate the notch width
                TopNotch.X = NotchPt.X + udtSetting.NotchPoint : TopNotch.Y = NotchPt.Y
                If NotchAngle > 0 Then LinePt(NotchPt, TopNotch, udtSetting.NotchPoint, NotchAngle, TopNotch)

                'Add the line to from the Topnotch to the Bty1
                AddLineBP(TopNotch, NotchPt)
                DrawTriangleMarking(NotchPt)

                'add the back upper collar shape
                Locate(P8, CbNeckPt, gdBNeckLength / 3, P0)
                Locate(P8, CbNeckPt, gdBNeckLength / 3 - 0.25, P1)
                LegLength = LINELENGTH(P8, TopNotch) / 3
                Locate(P8, TopNotch, LegLength, P2)
                AddArcBP(P0, P1, P2)

                AddLineBP(CbNeckPt, P0)
                AddLineBP(P2, TopNotch)

        End Select

        'add the seams for the hemline and sides
        If udtSetting.SeamAll > 0 Then AddSeams(117, colUCollar, True)

        'Auto Align the Fabric pieces
        dpP0.X = CbStylePt.X : dpP0.Y = CbStylePt.Y + udtSetting.CollarWidth
        AlignPieces(117, CbStylePt, CbNeckPt, CbStylePt, dpP0)

        'Add the Piece Information
        dpP0.X = CbNeckPt.X + 3 : dpP0.Y = CbNeckPt.Y + udtSetting.CollarWidth / 2
        gsPieceName = "Notched Under Collar"
        DrawText(dpP0, 117)

        dpP0.X = CbStylePt.X + 0.25 : dpP0.Y = CbStylePt.Y + udtSetting.CollarWidth / 2
        DrawCBText(dpP0)

        'separate and place all of the pieces on the work mat
        dpP0.X = udtSetting.CollarWidth + 4 : dpP0.Y = 1.0#
        SeparatePieces(117, dpP0)

    End Sub

    ''' <summary>
    ''' Square lapel front. The roll point is where the line from P1 through the origin meets the
    ''' horizontal at Cf minus NotchDepth.
    ''' </summary>
    Friend Sub SquareLapelNeckline(ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        'Get the extension for the front of the garment
        GetExtensions(FExtension, BExtension)

        'Set the Cf locations
        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        'start with a duplicate of the undercollar pattern
        'locate the neckline point
        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        'Find the length from the back shoulder to the sleeve notch
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)

        'Locate Cf Neck Location
        Locate(gdpFShldPt, FNeckPt, LegLength + 1, P1)

        'locate the point to roll the collar by
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth
        ' dpP2 only gives the horizontal its direction; its X of -2 carries no size.
        dpP2.X = -2 : dpP2.Y = udtMeas.Cf - udtSetting.NotchDepth
        FindInt(P1, dpP0, dpP1, dpP2, P2)

        dpP1.X = 0 : dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth
        LegLength = LINELENGTH(P2, dpP1)
        'locate the lapel point
        Locate(P2, dpP1, LegLength + udtSetting.LapelWidth, TopNotch)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        'Find the intersection point to intersect with the original shoulder line
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4) 'locate the armhole point for the point to fine the collar point
        FindInt(TopNotch, P2, FNeckPt, P4, NotchPt)
        AddLineBP(FNeckPt, NotchPt)

        'locate the shape angle
        LegLength = LINELENGTH(NotchPt, TopNotch)
        LinePt(NotchPt, TopNotch, LegLength, dAngle, TopNotch)

        'Check and correct Lapel Shape - default is 1
        If udtStyle.LapelShape = 0 Then udtStyle.LapelShape = GarmentConstants.LL_STRAIGHT

        Select Case udtStyle.LapelShape
            Case GarmentConstants.LL_ROUNDED
                'set up the mirror plane
                Locate(TopNotch, NotchPt, 0.5, P0)
                Locate(TopNotch, NotchPt, 0.25, P1)
                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                Else
                    dpP1.X = TopNotch.X + 0.03 : dpP1.Y = TopNotch.Y - 0.5
                End If
                LocatePtArc(TopNotch, dpP1, dpRollBot, 0.5, P4)
                AddArcBP(P0, P1, P4)
                'Add the line down the center back
                AddLineBP(NotchPt, P0)
                AddLineBP(P4, dpRollBot)

                'locate the point to add the shape and place a block marking
                LegLength = LINELENGTH(NotchPt, TopNotch)
                Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                DrawTriangleMarking(P10)

            Case Else
                AddLineBP(TopNotch, NotchPt)

                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                    AddArcBP(TopNotch, dpP1, dpRollBot)
                Else
                    dpP1.X = TopNotch.X + 0.03 : dpP1.Y = TopNotch.Y - 0.5
                    AddArcBP(TopNotch, dpP1, dpRollBot)
                End If

                'locate the point to add the shape and place a block marking
                LegLength = LINELENGTH(NotchPt, TopNotch)
                Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                DrawTriangleMarking(P10)

        End Select

        'set the draftlines
        Locate(NotchPt, TopNotch, 1, gdpRollLineTop)
        DrawMarkings(gdpRollLineTop, dpRollBot)

        'Add the circle marking
        CircleMarking(NotchPt)

    End Sub

    ''' <summary>
    ''' One piece squared collar on layer 116, placed on the fold at the center back. Its notch is
    ''' square or rounded by NotchShape.
    ''' </summary>
    Friend Sub SquaredNotchedCollar()
        Dim LapelAngle, NotchAngle As Double, CfNeckPt As Point2d
        Dim LegLength As Double
        Dim dRound As Double
        Dim Distance As Double


        Distance = 0.0
        dRound = 2.0#

        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        ' Same roll table again. An unmatched CollarRollType keeps the previous dRollAmount, which
        ' here feeds the swing angle below.
        Select Case udtStyle.CollarRollType
            Case GarmentConstants.RT_HALF
                dRollAmount = udtSetting.SeamAll / 2
            Case GarmentConstants.RT_3QUARTER
                dRollAmount = udtSetting.SeamAll * 3 / 4
            Case GarmentConstants.RT_FULL
                dRollAmount = udtSetting.SeamAll
            Case GarmentConstants.RT_DOUBLE
                dRollAmount = udtSetting.SeamAll * 2
        End Select

        'Change the Angles to Radians
        NotchAngle = DEG2RAD(udtSetting.NotchAngle)
        LapelAngle = DEG2RAD(udtSetting.LapelAngle)

        'Set the Cf locations
        dpRollBot.X = FExtension : dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        'start with a duplicate of the undercollar pattern
        'locate the neckline point
        FNeckPt.X = gdpFNeckPt.X : FNeckPt.Y = gdpFNeckPt.Y

        'Find the length from the back shoulder to the sleeve notch
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        Distance = udtSetting.CollarWidth / 2 - 0.25

        'Locate Cf Neck Location
        Locate(gdpFShldPt, FNeckPt, LegLength + Distance, CfNeckPt)

        'locate the point to roll the collar by
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth
        dpP2.X = -2 : dpP2.Y = udtMeas.Cf - udtSetting.NotchDepth
        FindInt(CfNeckPt, dpP0, dpP1, dpP2, P2)

        dpP1.X = 0 : dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth
        LegLength = LINELENGTH(P2, dpP1)
        'locate the lapel point
        Locate(P2, dpP1, LegLength + udtSetting.NotchWidth, TopNotch)
        dAngle = LapelAngle


        'Find the intersection point to intersect with the original shoulder line
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4) 'locate the armhole point for the point to fine the collar point
        FindInt(TopNotch, P2, FNeckPt, P4, NotchPt)
        AddLineBP(FNeckPt, NotchPt)

        'locate the shape angle
        LegLength = LINELENGTH(NotchPt, TopNotch)
        LinePt(NotchPt, TopNotch, LegLength, dAngle, TopNotch)

        'add the circle marking
        CircleMarking(NotchPt)

        'Set the back collar = as the CfNeck location, the bottom roll line location
        'and locate the shoulder seam.
        LegLength = LINELENGTH(FNeckPt, NotchPt)
        ' P9 runs from NotchPt through FNeckPt and past it by the back neck length plus an eighth
        ' of the seam allowance. With SeamAll 0.5 the extra is 0.0625.
        Locate(NotchPt, FNeckPt, LegLength + gdBNeckLength + (udtSetting.SeamAll / 8), P9)

        'locate the point to roll the collar to
        LegLength = gdBNeckLength + (udtSetting.SeamAll / 8)
        ' dAngle is reused here for the roll swing and no longer holds the lapel angle set above.
        ' The swing comes from dRollAmount measured on the NotchPt–P9 line.
        dAngle = INCHtoRAD(NotchPt, P9, dRollAmount)
        'locate the point to roll the collar to
        LinePt(NotchPt, P9, LegLength, dAngle, P9)
        Locate(FNeckPt, P9, gdBNeckLength, CbNeckPt)

        'Add the center back neck line
        AddLineBP(FNeckPt, CbNeckPt)
        FilledRectangleMarking(FNeckPt)

        'Locate the Back center for the Under Collar
        LegLength = udtSetting.CollarWidth
        ' CbStylePt is set off perpendicular from the center back neck line and then reset to
        ' exactly CollarWidth from CbNeckPt.
        LinePt(CbNeckPt, FNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        DrawCB(CbStylePt, CbNeckPt)
        ' Tags the DrawCB center back line as the mirror line. Nothing may be drawn between DrawCB
        ' and Last.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        'add the seams to the top & bottom center back lines
        If udtSetting.SeamAll > 0 Then
            ' As in the upper collar, negative distances extend the center back line past both
            ' ends by SeamAll for the fold seam.
            Locate(CbStylePt, CbNeckPt, -udtSetting.SeamAll, P0)
            Locate(CbNeckPt, CbStylePt, -udtSetting.SeamAll, P1)
            DrawCB(CbStylePt, P0)
            DrawCB(CbNeckPt, P1)
        End If


        Dim n As Point2d
        'Get the Facial reference location for the mid neck
        Locate(CbNeckPt, CbStylePt, Distance, n)

        'set the Draft lines
        DrawMarkings(gdpRollLineTop, CfNeckPt)
        DrawMarkings(CfNeckPt, n)

        'Now add the back shoulder
        LinePt(CbStylePt, CbNeckPt, gdBNeckLength, gdRAngle, P9)
        Locate(CbStylePt, P9, gdBNeckLength, P9)
        AddLineBP(CbStylePt, P9)

        'Add the Front Middle Shape and Peak
        If udtStyle.NotchShape = 0 Then udtStyle.NotchShape = GarmentConstants.SN_SQUARE
        Select Case udtStyle.NotchShape
            Case GarmentConstants.SN_SQUARE
                'locate the notch width
                LegLength = LINELENGTH(NotchPt, TopNotch)
                Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                AddLineBP(NotchPt, P10)

                'locate the lower corner
                P0.X = P10.X + udtSetting.NotchPoint : P0.Y = P10.Y
                'locate the angle for the notch
                If NotchAngle > 0 Then LinePt(P10, P0, udtSetting.NotchPoint, NotchAngle, P0)
                AddLineBP(P10, P0)
                DrawTriangleMarking(P10)
                AddLineBP(P9, P0) 'add the neckline collar line

            Case GarmentConstants.SN_ROUNDED
                'locate the notch width
                LegLength = LINELENGTH(NotchPt, TopNotch)
                Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                AddLineBP(NotchPt, P10)

                'locate the low corner of the notch object
                P0.X = P10.X + udtSetting.NotchPoint : P0.Y = P10.Y
                'locate the angle for the notch
                If NotchAngle > 0 Then LinePt(P10, P0, udtSetting.NotchPoint, NotchAngle, P0)
                'locate the low corner of the marking
                Locate(P0, P9, udtSetting.NotchPoint - 0.25, P1)
                Locate(P0, P9, udtSetting.NotchPoint, P0)
                AddArcBP(P10, P1, P0)

                DrawTriangleMarking(P10)
                AddLineBP(P9, P0)

        End Select

        'add the seams for the hemline and sides
        If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)

        'Auto Align the Fabric pieces
        dpP0.X = CbNeckPt.X : dpP0.Y = CbNeckPt.Y + udtSetting.CollarWidth
        AlignPieces(116, CbNeckPt, CbStylePt, CbNeckPt, dpP0)

        'Add the Piece Information
        dpP0.X = CbStylePt.X + 1 : dpP0.Y = CbStylePt.Y - 0.25
        gsPieceName = "Notched Collar"
        DrawText(dpP0, 116)

        dpP0.X = CbNeckPt.X + 0.25 : dpP0.Y = CbNeckPt.Y + udtSetting.CollarWidth / 2
        DrawPlaceOnFoldText(dpP0, gdRAngle)

        'separate and place all of the pieces on the work mat
        dpP0.X = 4 : dpP0.Y = 3
        SeparatePieces(116, dpP0)

    End Sub

    Friend Sub SquareLapelNecklineFacing()
        ' This local dpRollBot hides the module field. The module dpRollBot keeps whatever the
        ' previous routine stored there, and SquaredNotchedCollar sets its own.
        Dim dpRollBot As Point2d, iUOExt As Double

        iUOExt = 0.0#

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        'Find the facing extension for this collar
        Select Case giGarmentType
            Case GarmentConstants.LT_BLOUSE, GarmentConstants.LT_CAPE, GarmentConstants.LT_ONEPIECEDRESS 'n, b, e
                iUOExt = -udtSetting.FinLength
                HemAllowance = udtSetting.HemWidth

            Case GarmentConstants.LT_PONCHO
                Select Case udtStyle.ULength
                    Case GarmentConstants.UL_HIGHWAIST, GarmentConstants.UL_RAISEDWAIST
                        iUOExt = -udtSetting.Blousing
                    Case GarmentConstants.UL_HIP
                        iUOExt = udtSetting.RaiseWaist
                    Case Else
                        iUOExt = -udtSetting.HipDepth / 2
                End Select

            Case GarmentConstants.LT_JACKET
                Select Case udtStyle.ULength
                    Case GarmentConstants.UL_HIP
                        iUOExt = udtSetting.RaiseWaist
                    Case GarmentConstants.UL_HIGHWAIST, GarmentConstants.UL_RAISEDWAIST
                        iUOExt = -udtSetting.Blousing
                    Case GarmentConstants.UL_KNEELENGTH
                        iUOExt = -udtSetting.HipDepth
                    Case GarmentConstants.UL_THIGH
                        iUOExt = -udtSetting.FinLength
                End Select
                HemAllowance = udtSetting.HemWidth

        End Select

        'Get the extension for the front of the garment
        GetExtensions(FExtension, BExtension)

        'setup the front and back hip locations
        GetHip(FHip, BHip)


        'Set the Cf locations
        dpRollBot.X = FExtension : dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        'start with a duplicate of the undercollar pattern
        'locate the neckline point
        FNeckPt.X = gdpFNeckPt.X : FNeckPt.Y = gdpFNeckPt.Y

        'Find the length from the back shoulder to the sleeve notch
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)

        'Locate Cf Neck Location
        Locate(gdpFShldPt, FNeckPt, LegLength + 1, P1)

        'locate the point to roll the collar by
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth
        dpP2.X = -2 : dpP2.Y = udtMeas.Cf - udtSetting.NotchDepth
        FindInt(P1, dpP0, dpP1, dpP2, P2)

        dpP1.X = 0 : dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth
        LegLength = LINELENGTH(P2, dpP1)
        'locate the lapel point
        Locate(P2, dpP1, LegLength + udtSetting.LapelWidth, TopNotch)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        'Find the intersection point to intersect with the original shoulder line
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4) 'locate the armhole point for the point to fine the collar point
        FindInt(TopNotch, P2, FNeckPt, P4, NotchPt)
        AddLineBP(FNeckPt, NotchPt)

        'locate the shape angle
        LegLength = LINELENGTH(NotchPt, TopNotch)
        LinePt(NotchPt, TopNotch, LegLength, dAngle, TopNotch)

        Select Case udtStyle.LapelShape
            Case GarmentConstants.LL_ROUNDED
                'set up the mirror plane
                Locate(TopNotch, NotchPt, 0.5, P0)
                Locate(TopNotch, NotchPt, 0.25, P1)
                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                Else
                    dpP1.X = TopNotch.X + 0.03 : dpP1.Y = TopNotch.Y - 0.5
                End If
                LocatePtArc(TopNotch, dpP1, dpRollBot, 0.5, P4)
                AddArcBP(P0, P1, P4)
                'Add the line down the center back
                AddLineBP(NotchPt, P0)
                AddLineBP(P4, dpRollBot)

                'locate the point to add the shape and place a block marking
                LegLength = LINELENGTH(NotchPt, TopNotch)
                Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                DrawTriangleMarking(P10)

            Case Else
                AddLineBP(TopNotch, NotchPt)

                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                    AddArcBP(TopNotch, dpP1, dpRollBot)
                Else
                    dpP1.X = TopNotch.X + 0.03 : dpP1.Y = TopNotch.Y - 0.5
                    AddArcBP(TopNotch, dpP1, dpRollBot)
                End If

                'locate the point to add the shape and place a block marking
                LegLength = LINELENGTH(NotchPt, TopNotch)
                Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                DrawTriangleMarking(P10)

        End Select

        'Draw the draftlines
        Locate(NotchPt, TopNotch, 1, gdpRollLineTop)
        DrawMarkings(gdpRollLineTop, dpRollBot)

        CircleMarking(NotchPt)

        'Bring in the Shoulder line and add the facing width
        Locate(FNeckPt, gdpFShldPt, udtSetting.FacingWidth, P0)
        AddLineBP(FNeckPt, P0)

        dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)


        'Set the facing shape
        Select Case udtStyle.HemShape
            Case GarmentConstants.HL_EXTENDED
                dpP0.X = 0 : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0 : dpP1.Y = iUOExt + 3
                DrawCF(dpP0, dpP1)

                dpP1.X = FExtension : dpP1.Y = iUOExt + 3
                AddLineBP(dpRollBot, dpP1)

                'Arc
                dpP0.X = FExtension : dpP0.Y = iUOExt + 3
                dpP1.X = -2.75 : dpP1.Y = iUOExt
                dpP2.X = -(2.75 + 0.25) : dpP2.Y = iUOExt
                AddArcBP(dpP0, dpP1, dpP2)

                'Add the line to the hip location
                dpP0.X = -(2.75 + 0.25) : dpP0.Y = iUOExt
                dpP1.X = -FHip : dpP1.Y = iUOExt
                AddLineBP(dpP0, dpP1)

                'add the facing width line
                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = iUOExt + 3
                dpP1.X = -FHip : dpP1.Y = iUOExt + 3
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = iUOExt + 3
                AddLineBP(dpP0, dpP1)

                'Add a line for the Front hip line
                dpP0.X = -FHip : dpP0.Y = iUOExt
                dpP1.X = -FHip : dpP1.Y = iUOExt + 3
                AddLineBP(dpP0, dpP1)

            Case Else

                dpP0.X = 0 : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0 : dpP1.Y = iUOExt
                DrawCF(dpP0, dpP1)
                dpP1.X = FExtension : dpP1.Y = iUOExt
                AddLineBP(dpRollBot, dpP1)

                If udtSetting.SeamAll > 0 Then
                    'get the away value for the hemline only and any shaping
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = iUOExt
                    dpP1.X = FExtension
                    dpP1.Y = iUOExt
                    DrawHemlineSeam(dpP0, dpP1)

                    'get the Total value for the hemlint to the facing width point
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = iUOExt - HemAllowance
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = iUOExt - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    'Add the Vertical hemline
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = iUOExt
                    dpP1.X = FExtension + udtSetting.SeamAll
                    dpP1.Y = iUOExt - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    'add the facing width line
                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP0.Y = iUOExt
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = iUOExt - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If

                'add the facing width line
                dpP0.X = FExtension : dpP0.Y = iUOExt
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = iUOExt
                DrawHemlineSeam(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = iUOExt
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
                AddLineBP(dpP0, dpP1)

        End Select

        'Add the Piece Information
        dpP0.X = -udtSetting.FacingWidth + 0.5 : dpP0.Y = udtSetting.CollarWidth
        ' The label Y is CollarWidth, not a height taken from iUOExt as in the notched facing.
        gsPieceName = "Notched Collar Facing"
        DrawText(dpP0, 129)

        'Add the Seamlines
        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)

        'draw the back neckline facing
        BackNecklineFacings()
        ' SquaredNotchedCollar calls no GetExtensions of its own and draws from gdpRollLineTop
        ' without setting it. It depends on FExtension set at the GetExtensions call above and on
        ' gdpRollLineTop set just before the draft lines, so it must stay after both.
        SquaredNotchedCollar()

    End Sub

    ''' <summary>
    ''' Revere front: the lapel turns directly from the neck point with no roll line intersection.
    ''' The roll line is the straight FNeckPt to dpRollBot line.
    ''' </summary>
    Friend Sub RevereNeckline(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim dpBstyleMid As Point2d, dRound As Double

        dRound = 2.0#

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        'Get the extension for the front of the garment
        GetExtensions(FExtension, BExtension)


        'Set the Cf locations
        dpRollBot.X = FExtension : dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        'start with a duplicate of the undercollar pattern
        'locate the neckline point
        FNeckPt.X = gdpFNeckPt.X : FNeckPt.Y = gdpFNeckPt.Y


        dAngle = DEG2RAD(udtSetting.LapelAngle)

        'locate the lapel point
        LapelPt.X = FExtension + udtSetting.LapelWidth
        LapelPt.Y = FNeckPt.Y
        LegLength = LINELENGTH(FNeckPt, LapelPt)
        LinePt(FNeckPt, LapelPt, LegLength, dAngle, LapelPt)

        'locate the point to add the shape
        Locate(FNeckPt, LapelPt, udtSetting.NotchWidth, NotchPt)

        DrawMarkings(FNeckPt, dpRollBot)

        Select Case udtStyle.LapelShape

            Case GarmentConstants.LG_TALL

                Select Case udtStyle.LapelStyle
                    Case GarmentConstants.LG_FLATSHAPED
                        ' NotchPt is set NotchWidth along the lapel line from FNeckPt. Both this
                        ' line and the line from FNeckPt read that point.
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        'add lines and arcs to the existing layer
                        AddLineBP(FNeckPt, NotchPt)
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                        End If

                        LegLength = LINELENGTH(NotchPt, LapelPt)
                        LocateMid(NotchPt, LapelPt, dpBstyleMid)

                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2, P1)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, (LegLength / 2 + 0.25), P0)

                        'drawing from the plap to the roll line along the lapel.
                        AddLineBP(NotchPt, dpBstyleMid)
                        'add the arc
                        AddArcBP(dpBstyleMid, P1, P0)

                        'create an arc from lap to roll bot for the Plap
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = P0.X + 0.03 : dpP1.Y = P0.Y - 0.5
                        End If

                        AddArcBP(P0, dpP1, dpRollBot)

                    Case Else
                        'set up the working plane
                        Locate(LapelPt, FNeckPt, dRound, P0)
                        Locate(LapelPt, FNeckPt, dRound - 0.25, P1)
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                        End If

                        Locate(LapelPt, dpRollBot, dRound, P4)
                        AddArcBP(P0, P1, P4) 'place the lapel rounding
                        'draw the line down the center
                        AddLineBP(FNeckPt, P0)
                        AddLineBP(P4, dpRollBot)

                End Select

            Case Else

                Select Case udtStyle.LapelStyle
                    Case GarmentConstants.LG_FLATSHAPED
                        ' As in the tall branch, NotchPt here is the point set NotchWidth along
                        ' this revere lapel.
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        'draw the lines and markings
                        AddLineBP(FNeckPt, NotchPt)
                        AddLineBP(LapelPt, NotchPt)

                    Case Else
                        AddLineBP(FNeckPt, LapelPt)

                End Select

                'add on the neckline side lapel arc
                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)

                End If

        End Select

    End Sub

    ''' <summary>
    ''' Revere facing on layer 129. It matches the revere front shape and adds the facing band and
    ''' hem, but draws no collar.
    ''' </summary>
    Friend Sub RevereNecklineFacing()
        Dim dpBstyleMid As Point2d, iUOExt As Double, dRound As Double

        iUOExt = 0.0# : dRound = 2.0#

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        'Find the facing extension for this collar
        Select Case giGarmentType
            Case GarmentConstants.LT_BLOUSE, GarmentConstants.LT_CAPE, GarmentConstants.LT_ONEPIECEDRESS 'n, b, e
                iUOExt = -udtSetting.FinLength
                HemAllowance = udtSetting.HemWidth

            Case GarmentConstants.LT_PONCHO
                Select Case udtStyle.ULength
                    Case GarmentConstants.UL_HIGHWAIST, GarmentConstants.UL_RAISEDWAIST
                        iUOExt = -udtSetting.Blousing
                    Case GarmentConstants.UL_HIP
                        iUOExt = udtSetting.RaiseWaist
                    Case Else
                        iUOExt = -udtSetting.HipDepth / 2
                End Select

            Case GarmentConstants.LT_JACKET
                Select Case udtStyle.ULength
                    Case GarmentConstants.UL_HIP
                        iUOExt = udtSetting.RaiseWaist
                    Case GarmentConstants.UL_HIGHWAIST, GarmentConstants.UL_RAISEDWAIST
                        iUOExt = -udtSetting.Blousing
                    Case GarmentConstants.UL_KNEELENGTH
                        iUOExt = -udtSetting.HipDepth
                    Case GarmentConstants.UL_THIGH
                        iUOExt = -udtSetting.FinLength
                End Select
                HemAllowance = udtSetting.HemWidth

        End Select

        'Get the extension for the front of the garment
        GetExtensions(FExtension, BExtension)

        'setup the front and back hip locations
        GetHip(FHip, BHip)

        'Set the Cf locations
        dpRollBot.X = FExtension : dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        'start with a duplicate of the undercollar pattern
        'locate the neckline point
        FNeckPt.X = gdpFNeckPt.X : FNeckPt.Y = gdpFNeckPt.Y


        dAngle = DEG2RAD(udtSetting.LapelAngle)

        'locate the lapel point
        LapelPt.X = FExtension + udtSetting.LapelWidth
        LapelPt.Y = FNeckPt.Y
        LegLength = LINELENGTH(FNeckPt, LapelPt)
        LinePt(FNeckPt, LapelPt, LegLength, dAngle, LapelPt)

        'locate the point to add the shape
        Locate(FNeckPt, LapelPt, udtSetting.NotchWidth, NotchPt)

        DrawMarkings(FNeckPt, dpRollBot)

        Select Case udtStyle.LapelShape

            Case GarmentConstants.LG_TALL
                Select Case udtStyle.LapelStyle

                    Case GarmentConstants.LG_FLATSHAPED
                        ' NotchPt is set along the lapel line above, as in RevereNeckline. The flat
                        ' shaped lapel takes its peak height and its line from it.
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        'add lines and arcs to the existing layer
                        AddLineBP(FNeckPt, NotchPt)
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                        End If

                        LegLength = LINELENGTH(NotchPt, LapelPt)
                        LocateMid(NotchPt, LapelPt, dpBstyleMid)

                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2, P1)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, (LegLength / 2 + 0.25), P0)

                        'drawing from the plap to the roll line along the lapel.
                        AddLineBP(NotchPt, dpBstyleMid)
                        'add the arc
                        AddArcBP(dpBstyleMid, P1, P0)

                        'create an arc from lap to roll bot for the Plap
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = P0.X + 0.03 : dpP1.Y = P0.Y - 0.5
                        End If
                        AddArcBP(P0, dpP1, dpRollBot)

                    Case Else
                        'set up the working plane
                        Locate(LapelPt, FNeckPt, dRound, P0)
                        Locate(LapelPt, FNeckPt, dRound - 0.25, P1)
                        If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                            dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                        End If

                        Locate(LapelPt, dpRollBot, dRound, P4)
                        AddArcBP(P0, P1, P4) 'place the lapel rounding
                        'draw the line down the center
                        AddLineBP(FNeckPt, P0)
                        AddLineBP(P4, dpRollBot)

                End Select

            Case Else

                Select Case udtStyle.LapelStyle
                    Case GarmentConstants.LG_FLATSHAPED
                        ' Same NotchPt as in the tall branch above.
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        'draw the lines and markings
                        AddLineBP(FNeckPt, NotchPt)
                        AddLineBP(LapelPt, NotchPt)

                    Case Else
                        AddLineBP(FNeckPt, LapelPt)

                End Select

                'add on the neckline side lapel arc
                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)
                End If

        End Select

        'Bring in the Shoulder line and add the facing width
        Locate(FNeckPt, gdpFShldPt, udtSetting.FacingWidth, P0)
        AddLineBP(FNeckPt, P0)

        dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        'Set the facing shape
        Select Case udtStyle.HemShape
            Case GarmentConstants.HL_EXTENDED
                dpP0.X = 0 : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0 : dpP1.Y = iUOExt + 3
                DrawCF(dpP0, dpP1)

                dpP1.X = FExtension : dpP1.Y = iUOExt + 3
                AddLineBP(dpRollBot, dpP1)

                'Arc
                dpP0.X = FExtension : dpP0.Y = iUOExt + 3
                dpP1.X = -2.75 : dpP1.Y = iUOExt
                dpP2.X = -(2.75 + 0.25) : dpP2.Y = iUOExt
                AddArcBP(dpP0, dpP1, dpP2)

                'Add the line to the hip location
                dpP0.X = -(2.75 + 0.25) : dpP0.Y = iUOExt
                dpP1.X = -FHip : dpP1.Y = iUOExt
                AddLineBP(dpP0, dpP1)

                'add the facing width line
                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = iUOExt + 3
                dpP1.X = -FHip : dpP1.Y = iUOExt + 3
                AddLineBP(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = iUOExt + 3
                AddLineBP(dpP0, dpP1)

                'Add a line for the Front hip line
                dpP0.X = -FHip : dpP0.Y = iUOExt
                dpP1.X = -FHip : dpP1.Y = iUOExt + 3
                AddLineBP(dpP0, dpP1)

            Case Else
                dpP0.X = 0 : dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0 : dpP1.Y = iUOExt
                DrawCF(dpP0, dpP1)
                dpP1.X = FExtension : dpP1.Y = iUOExt
                AddLineBP(dpRollBot, dpP1)

                If udtSetting.SeamAll > 0 Then
                    'get the away value for the hemline only and any shaping
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = iUOExt
                    dpP1.X = FExtension
                    dpP1.Y = iUOExt
                    DrawHemlineSeam(dpP0, dpP1)

                    'get the Total value for the hemlint to the facing width point
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = iUOExt - HemAllowance
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = iUOExt - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    'Add the Vertical hemline
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = iUOExt
                    dpP1.X = FExtension + udtSetting.SeamAll
                    dpP1.Y = iUOExt - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    'add the facing width line
                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP0.Y = iUOExt
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = iUOExt - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If

                'add the facing width line
                dpP0.X = FExtension : dpP0.Y = iUOExt
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = iUOExt
                DrawHemline(dpP0, dpP1)

                dpP0.X = -udtSetting.FacingWidth : dpP0.Y = iUOExt
                dpP1.X = -udtSetting.FacingWidth : dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
                AddLineBP(dpP0, dpP1)

        End Select

        'Add the Piece Information
        dpP0.X = -udtSetting.FacingWidth + 0.5 : dpP0.Y = udtSetting.CollarWidth
        gsPieceName = "Revere Collar Facing"
        DrawText(dpP0, 129)

        'Add the Seamlines
        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)

        'draw the back neckline facing
        BackNecklineFacings()

    End Sub

    ''' <summary>
    ''' Vest lapel: the front outline goes on layer 100 and the collar outline on layer 116, and
    ''' only the collar layer is seamed and separated.
    ''' </summary>
    Friend Sub LapelVestNeckline()
        Dim dRight As Double, lFlag As Long
        Dim Distance As Double, CfNeckPt As Point2d
        lFlag = 0 : Distance = 0.0#
        dRight = 2.0#

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)


        'Get the extension for the front of the garment
        GetExtensions(FExtension, BExtension)

        'Set the Cf locations
        dpRollBot.X = FExtension : dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        'start with a duplicate of the undercollar pattern
        'locate the neckline point
        FNeckPt.X = gdpFNeckPt.X : FNeckPt.Y = gdpFNeckPt.Y

        'Find the length from the back shoulder to the sleeve notch
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        Distance = udtSetting.CollarWidth / 2 - 0.25

        'Locate Cf Neck Location
        Locate(gdpFShldPt, FNeckPt, LegLength + Distance, CfNeckPt)

        'locate the point to roll the collar to
        'Need to add a .25 curve so the collar matches the back collar.
        Locate(FNeckPt, gdpFShldPt, 0.25, dpMidNeck) 'Get point to locate the midneck point
        LinePt(FNeckPt, dpMidNeck, 0.25, gdRAngle, dpMidNeck) 'locate the middle of the curve

        dpP0.X = 0 : dpP0.Y = udtMeas.Cf
        dpP1.X = -0.25 : dpP1.Y = udtMeas.Cf
        FindArcInt(dpRollBot, CfNeckPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lFlag)

        Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)
        'horizontal line from Fwidth to F to select Plap1
        dpP1.X = 0 : dpP1.Y = gdpRollLineTop.Y
        LegLength = LINELENGTH(gdpRollLineTop, dpP1)
        'locate the lapel point
        Locate(gdpRollLineTop, dpP1, LegLength + udtSetting.LapelWidth, LapelPt)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        'Find the intersection point to intersect with the original shoulder line
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4) 'locate the armhole point for the point to fine the collar point

        'find the location for where the second shape should go
        FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, NotchPt)

        'locate the shape angle
        LegLength = LINELENGTH(NotchPt, LapelPt)
        LinePt(NotchPt, LapelPt, LegLength, dAngle, LapelPt)

        'draw the lines and markings
        AddLineBP(gdpRollLineTop, dpRollBot)

        'add the roll arc to the Current sketch
        AddArcBP(FNeckPt, dpMidNeck, gdpRollLineTop)


        'Add the Collar information
        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)
        ' The roll line is drawn a second time on the collar layer so that piece closes on its
        ' own.
        AddLineBP(gdpRollLineTop, dpRollBot)

        Select Case udtStyle.LapelShape
            Case GarmentConstants.LL_ROUNDED
                'set up the working plane
                Locate(LapelPt, gdpRollLineTop, dRight, P0)
                Locate(LapelPt, gdpRollLineTop, dRight - 0.25, P1)
                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                Else
                    dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                End If

                Locate(LapelPt, dpRollBot, dRight, P4)
                AddArcBP(P0, P1, P4) 'place the lapel rounding
                'draw the line down the center
                AddLineBP(gdpRollLineTop, P0)
                AddLineBP(P4, dpRollBot)

            Case Else
                'Add the Plap
                AddLineBP(LapelPt, gdpRollLineTop)
                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)
                End If

        End Select

        'Add the Piece Information
        dpP0.X = gdpRollLineTop.X + 1 : dpP0.Y = gdpRollLineTop.Y - 2
        gsPieceName = "Collar"
        DrawText(dpP0, 116)

        'Add the Seamlines
        If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)

        'separate and place all of the pieces on the work mat
        dpP0.X = 5 : dpP0.Y = 0.0#
        SeparatePieces(116, dpP0)
    End Sub

    Friend Sub RevereVestNeckline()
        Dim dRound As Double

        dRound = 2.0#

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)


        'Get the extension for the front of the garment
        GetExtensions(FExtension, BExtension)

        'Set the Cf locations
        dpRollBot.X = FExtension : dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        'start with a duplicate of the undercollar pattern
        'locate the neckline point
        FNeckPt.X = gdpFNeckPt.X : FNeckPt.Y = gdpFNeckPt.Y


        dAngle = DEG2RAD(udtSetting.LapelAngle)

        'locate the lapel point
        LapelPt.X = FExtension + udtSetting.LapelWidth
        LapelPt.Y = FNeckPt.Y
        LegLength = LINELENGTH(FNeckPt, LapelPt)
        LinePt(FNeckPt, LapelPt, LegLength, dAngle, LapelPt)

        AddLineBP(FNeckPt, dpRollBot)

        'Add the Collar information
        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)
        ' The neck to roll bottom line is drawn again on the collar layer for the same reason.
        AddLineBP(FNeckPt, dpRollBot)

        Select Case udtStyle.LapelShape
            Case GarmentConstants.LL_ROUNDED
                'set up the working plane
                Locate(LapelPt, FNeckPt, dRound, P0)
                Locate(LapelPt, FNeckPt, dRound - 0.25, P1)
                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                Else
                    dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                End If

                Locate(LapelPt, dpRollBot, dRound, P4)
                AddArcBP(P0, P1, P4) 'place the lapel rounding
                'draw the line down the center
                AddLineBP(FNeckPt, P0)
                AddLineBP(P4, dpRollBot)

            Case Else
                'Add the Plap
                AddLineBP(FNeckPt, LapelPt)
                If udtStyle.UClosure = GarmentConstants.UC_BUTTONHOLE Then
                    dpP1.X = dpRollBot.X : dpP1.Y = dpRollBot.Y + 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03 : dpP1.Y = LapelPt.Y - 0.5
                    AddArcBP(LapelPt, dpP1, dpRollBot)
                End If

        End Select

        'Add the Piece Information
        dpP0.X = gdpRollLineTop.X + 1 : dpP0.Y = gdpRollLineTop.Y - 2
        gsPieceName = "Collar"
        DrawText(dpP0, 116)


        'Add the Seamlines
        If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)

        'separate and place all of the pieces on the work mat
        dpP0.X = 5 : dpP0.Y = 0.0#
        SeparatePieces(116, dpP0)

    End Sub

End Module
