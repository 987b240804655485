''' <summary>
''' Every point and length below is a module-level field that all the routines here share. Each
''' routine reassigns the fields it uses. Anything a routine does not assign keeps the value left by
''' the previous call, so the order in which routines run matters.
''' </summary>
Module modShawlCollars
    Dim FHip As Double
    Dim BHip As Double
    Dim CfNeckPt As Point2d
    Dim CbNeckPt As Point2d
    Dim CbStylePt As Point2d
    Dim dRollAmount As Double
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d

    Dim LegLength As Double
    Dim FNeckPt As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim P9 As Point2d
    Dim P10 As Point2d
    Dim TopNotch As Point2d
    Dim BotNotch As Point2d
    Dim NotchPt As Point2d
    Dim MidNotch As Point2d
    Dim dAngle As Double
    Dim FExtension As Double
    Dim BExtension As Double
    ''' <summary>
    ''' The collar routines take a BustAdj parameter that hides this field. Only the facing routines
    ''' write the field: 0 when there are no front darts, otherwise the value from
    ''' BustCupAdjustment.
    ''' </summary>
    Dim BustAdj As Double
    Dim FacingFinLength As Double
    Dim HemAllowance As Double
    Dim Distance As Double
    Dim Cb As Double

    ''' <summary>
    ''' Drafts the shawl collar outline on the given layer: the front neck marking, the back neck
    ''' line swung by the collar roll, the centre back collar edge, the outer collar edge and the
    ''' front edge curve. It reads gdpFNeckPt, gdpFShldPt and gdBNeckLength, so these must be set
    ''' before the call.
    ''' </summary>
    Friend Sub ShawlCollar(BustAdj As Double, iLayerNum As Integer, LayerColor As Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' Roll types 1 to 4 map to a roll of 0, 1, 2 or 3 inches. Any other value leaves
        ' dRollAmount at whatever the last routine set.
        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0.0
            Case 2
                dRollAmount = 1.0
            Case 3
                dRollAmount = 2.0
            Case 4
                dRollAmount = 3.0
        End Select

        GetExtensions(FExtension, BExtension)

        CfNeckPt.X = FExtension
        ' The front neck Y is raised by twice the bust adjustment. Example: Cf 16, FNeckDepth 3
        ' and BustAdj 0.25 give 13.5.
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        DrawMarkings(gdpFNeckPt, CfNeckPt) 'draw Front NeckLine Up

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        ' LegLength + gdBNeckLength carries P6 past gdpFNeckPt by the back neck length, on the
        ' line from the CF neck point through the neck point.
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)

        LegLength = gdBNeckLength
        ' The roll is passed in inches, and the result is used as the angle for LinePt.
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        ' Locate is run again on the same two points with gdBNeckLength, so the distance of
        ' CbNeckPt from gdpFNeckPt comes from gdBNeckLength after the turn.
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        'Draw horizontal line through CbNeckPt
        dpP1.X = CbNeckPt.X
        ' CbNeckPt is raised by the same 2 x BustAdj as the front neck and then placed
        ' gdBNeckLength from gdpFNeckPt again. The bust adjustment tilts the back neck line
        ' without changing its length.
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        ' CbStylePt ends up CollarWidth away from CbNeckPt, at a right angle to the back neck
        ' line; this is the outer collar edge at centre back.
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            ' Back closure types 3 and 4 overwrite the BExtension from GetExtensions. Example:
            ' ButtonWidth 1 gives 0.5 + 0.5 = 1.
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            ' dpP0 and dpP1 are each placed BExtension along the centre back line, from opposite
            ' ends, and then turned out. The turn is gdRAngle at the neck and -gdRAngle at the
            ' style point because the two lines run in opposite directions. The three lines then
            ' close the extension.
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)

        ' P10 lies on the shoulder line extended CollarWidth beyond gdpFNeckPt. Example: a
        ' shoulder of 5 and CollarWidth 3 put P10 8 from the shoulder point.
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP1.X = P10.X
        dpP1.Y = P10.Y + (BustAdj * 2)

        ' Roll types 1 and 2 get a straight outer edge, and 3 and 4 get a curve bowed 0.25 off the
        ' centre back. Any other value draws no outer edge.
        Select Case udtStyle.CollarRollType
            Case 1, 2
                AddLineBP(CbStylePt, dpP1)
            Case 3, 4
                Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
                LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)
                AddArcBP(CbStylePt, dpP0, dpP1)
        End Select

        ' The front edge curve runs from CfNeckPt to the raised P10, passing 0.05 out and 0.25 up
        ' from the CF neck point.
        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2)
        dpP2.X = P10.X
        dpP2.Y = P10.Y + (BustAdj * 2)
        AddArcBP(CfNeckPt, dpP1, dpP2)

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        ' dpP1.Y minus dpP0.Y is always 0.25 here, because both come from Cf - FNeckDepth and dpP1
        ' adds 0.25. Distance is therefore |0.125 - 2| = 1.875 whatever the measurements.
        Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        ' Half the drop from P10 to the unadjusted CF neck, less 3, taken as an absolute value.
        ' Example: a drop of 8 gives |4 - 3| = 1, and a drop of 4 also gives |2 - 3| = 1, so drops
        ' either side of 6 can give the same distance.
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        ' Same rule with 2.5. A drop of 8 gives |4 - 2.5| = 1.5, so P4 sits 0.5 further along the
        ' arc than P3 whenever the drop is over 6.
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)

        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)

        dpP1.X = FExtension
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        ' P1 and P2 are 3 and 6 along the unadjusted neck line from gdpFNeckPt. The bust
        ' adjustment is added afterwards, to the marking points only.
        Locate(gdpFNeckPt, dpP1, 3, P1)
        Locate(gdpFNeckPt, dpP1, 6, P2)
        ' Two arc markings sit 0.125 either side of P1, so 0.25 apart, and both end at P2.
        dpP1.X = P1.X + 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

        dpP1.X = P1.X - 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc
    End Sub

    ''' <summary>
    ''' Draws the front facing for the shawl collar on layer 129. It repeats the collar outline and
    ''' adds the shoulder, the inner facing edge, the front edge, the hemline and the seam lines,
    ''' then draws the back neckline facings.
    ''' </summary>
    Friend Sub ShawlFacing()

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, BExtension)
        ' Writes the module-level BustAdj, which every BustAdj * 2 below uses.
        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        Else : BustCupAdjustment(BustAdj)
        End If

        GetHip(FHip, BHip)

        ' Sets where the facing ends, and the hem allowance, by garment type. Types 2, 4 and 7 end
        ' at -FinLength with SeamAll as the hem. Type 3 follows ULength with HemWidth. Type 5
        ' leaves HemAllowance as it was. For type 3, a ULength outside 1 to 4 leaves
        ' FacingFinLength unchanged, as does any other garment type.
        Select Case giGarmentType
            Case 2, 4, 7
                FacingFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.SeamAll
            Case 3
                Select Case udtStyle.ULength
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 4
                        FacingFinLength = -udtSetting.HipDepth
                End Select
                HemAllowance = udtSetting.HemWidth
            Case 5
                Select Case udtStyle.ULength
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case Else
                        FacingFinLength = -udtSetting.HipDepth / 2.0
                End Select
        End Select

        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0.0
            Case 2
                dRollAmount = 1.0
            Case 3
                dRollAmount = 2.0
            Case 4
                dRollAmount = 3.0
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        DrawMarkings(gdpFNeckPt, CfNeckPt) 'draw Front NeckLine Up

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)

        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        'Draw horizontal line through CbNeckPt
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP1.X = P10.X
        dpP1.Y = P10.Y + (BustAdj * 2)

        Select Case udtStyle.CollarRollType
            Case 1, 2
                AddLineBP(CbStylePt, dpP1)
            Case 3, 4
                Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
                LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)
                AddArcBP(CbStylePt, dpP0, dpP1)
        End Select

        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2)
        dpP2.X = P10.X
        dpP2.Y = P10.Y + (BustAdj * 2)
        AddArcBP(CfNeckPt, dpP1, dpP2)

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)

        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)

        dpP1.X = FExtension
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3, P1)
        Locate(gdpFNeckPt, dpP1, 6, P2)
        dpP1.X = P1.X + 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

        dpP1.X = P1.X - 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

        'Draw Shoulder Facing
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2)
        ' P0 is FacingWidth from the neck point toward the bust-adjusted shoulder point; it is the
        ' shoulder end of the facing.
        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        ' The inner facing edge is the line x = -FacingWidth. This joins its top, at the
        ' unadjusted CF neck height, to the shoulder end.
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        ' Closures 3, 4 and 8 get a CF marking at x = 0 and a cut edge at FExtension. Closures 0
        ' and 2 get only a line at x = 0. Other closures draw no front edge.
        Select Case udtStyle.UClosure
            Case 3, 4, 8
                'Draw STraight Line for CF Lower CF Point
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0
                dpP1.Y = FacingFinLength
                DrawCF(dpP0, dpP1)

                dpP0.X = FExtension
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                dpP1.X = FExtension
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)
            Case 0, 2
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                dpP1.X = 0
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)
        End Select

        'Facing Seam lines for seam allowance
        If udtSetting.SeamAll > 0 Then
            'Hemline
            dpP0.X = FExtension + udtSetting.SeamAll
            ' The seam lines below are offset outward by SeamAll: x = FExtension + SeamAll at the
            ' front and x = -FacingWidth - SeamAll at the inner edge. Example: FacingWidth 3 and
            ' SeamAll 0.625 put the inner seam line at -3.625.
            dpP0.Y = FacingFinLength
            dpP1.X = FExtension
            dpP1.Y = FacingFinLength
            DrawHemlineSeam(dpP0, dpP1)

            'Side seam 
            dpP0.X = FExtension + udtSetting.SeamAll
            ' The cutting line across the bottom sits HemAllowance below FacingFinLength.
            dpP0.Y = FacingFinLength - HemAllowance
            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            ' CF Seam
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = FExtension + udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            'Side Seam
            dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If

        'Hemline
        dpP0.X = FExtension
        dpP0.Y = FacingFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = FacingFinLength
        DrawHemline(dpP0, dpP1)

        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = FacingFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP0, dpP1)

        dpP0.X = (-udtSetting.FacingWidth) + 0.5
        dpP0.Y = udtSetting.CollarWidth
        ' DrawText takes only a position and a layer, so the piece name goes into gsPieceName
        ' first.
        gsPieceName = "Shawl Collar Facing"
        DrawText(dpP0, 129)

        ' Seams are added to layer 129 before BackNecklineFacings runs.
        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
        BackNecklineFacings()
    End Sub
    ''' <summary>
    ''' Same construction as ShawlCollar, except that the outer edge always curves and the front
    ''' edge is split at its midpoint into two bowed arcs that form the scallops.
    ''' </summary>
    Friend Sub ScallopedShawlCollar(BustAdj As Double, iLayerNum As Integer, LayerColor As Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetExtensions(FExtension, BExtension)
        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0.0
            Case 2
                dRollAmount = 1.0
            Case 3
                dRollAmount = 2.0
            Case 4
                dRollAmount = 3.0
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        DrawMarkings(gdpFNeckPt, CfNeckPt) 'draw Front NeckLine Up

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)

        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        'Draw horizontal line through CbNeckPt
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)

        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP0.X = CbStylePt.X
        dpP0.Y = CbStylePt.Y + (BustAdj * 2)

        dpP1.X = P10.X
        dpP1.Y = P10.Y + (BustAdj * 2)

        ' The through point is 0.25 from the raised P10 toward CbStylePt and then shifted 0.25 in
        ' X, which sets how far the outer edge bows.
        Locate(dpP1, CbStylePt, 0.25, P0)
        P0.X = P0.X + 0.25
        AddArcBP(CbStylePt, P0, dpP1)


        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2)
        dpP2.X = P10.X
        dpP2.Y = P10.Y + (BustAdj * 2)
        ' P1 is the midpoint of the front edge curve, and each half is drawn as its own arc.
        LocateMidArc(CfNeckPt, dpP1, dpP2, P1)
        Locate(P1, dpP2, 0.25, P0)
        P0.X = P0.X + 0.25
        ' Each half passes through a point 0.25 from P1 toward its far end, shifted 0.25 in X, so
        ' both scallops bow the same way.
        AddArcBP(dpP2, P0, P1)

        Locate(P1, CfNeckPt, 0.25, P0)
        P0.X = P0.X + 0.25
        AddArcBP(CfNeckPt, P0, P1)

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)

        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)

        dpP1.X = FExtension
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3, P1)
        Locate(gdpFNeckPt, dpP1, 6, P2)
        dpP1.X = P1.X + 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

        dpP1.X = P1.X - 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

    End Sub

    ''' <summary>
    ''' Facing for the scalloped shawl collar. It follows the same steps as ShawlFacing, with the
    ''' scalloped edges.
    ''' </summary>
    Friend Sub ScallopedShawlFacing()

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, BExtension)
        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        Else : BustCupAdjustment(BustAdj)
        End If
        GetHip(FHip, BHip)

        Select Case giGarmentType

            Case 2, 4, 7
                FacingFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.SeamAll
            Case 3
                Select Case udtStyle.ULength
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 4
                        FacingFinLength = -udtSetting.HipDepth
                End Select
                HemAllowance = udtSetting.HemWidth
            Case 5
                Select Case udtStyle.ULength
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case Else
                        FacingFinLength = -udtSetting.HipDepth / 2.0
                End Select
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0.0
            Case 2
                dRollAmount = 1.0
            Case 3
                dRollAmount = 2.0
            Case 4
                dRollAmount = 3.0
        End Select
        DrawMarkings(gdpFNeckPt, CfNeckPt) 'draw Front NeckLine Up

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)

        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        'Draw horizontal line through CbNeckPt
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)

        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP0.X = CbStylePt.X
        dpP0.Y = CbStylePt.Y + (BustAdj * 2)

        dpP1.X = P10.X
        dpP1.Y = P10.Y + (BustAdj * 2)

        Locate(dpP1, CbStylePt, 0.25, P0)
        P0.X = P0.X + 0.25
        AddArcBP(CbStylePt, P0, dpP1)


        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2)
        dpP2.X = P10.X
        dpP2.Y = P10.Y + (BustAdj * 2)
        LocateMidArc(CfNeckPt, dpP1, dpP2, P1)
        Locate(P1, dpP2, 0.25, P0)
        P0.X = P0.X + 0.25
        AddArcBP(dpP2, P0, P1)

        Locate(P1, CfNeckPt, 0.25, P0)
        P0.X = P0.X + 0.25
        AddArcBP(CfNeckPt, P0, P1)

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)

        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)

        dpP1.X = FExtension
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3, P1)
        Locate(gdpFNeckPt, dpP1, 6, P2)
        dpP1.X = P1.X + 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

        dpP1.X = P1.X - 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

        'Draw Shoulder Facing
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        ' Unlike ShawlFacing, closure 0 is not listed here, so it gets no front edge line.
        Select Case udtStyle.UClosure
            Case 3, 4, 8
                'Draw STraight Line for CF Lower CF Point
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0
                dpP1.Y = FacingFinLength
                DrawCF(dpP0, dpP1)

                dpP0.X = FExtension
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                dpP1.X = FExtension
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)
            Case 2
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                dpP1.X = 0
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)
        End Select

        'Facing Seam lines for seam allowance
        If udtSetting.SeamAll > 0 Then
            'Hemline
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = FExtension
            dpP1.Y = FacingFinLength
            DrawHemlineSeam(dpP0, dpP1)

            'Side seam 
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FacingFinLength - HemAllowance
            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            'CF Seam
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = FExtension + udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            'Side Seam
            dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If

        'Hemline
        dpP0.X = FExtension
        dpP0.Y = FacingFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = FacingFinLength
        DrawHemline(dpP0, dpP1)

        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = FacingFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP0, dpP1)

        dpP0.X = (-udtSetting.FacingWidth) + 0.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = "Shawl Collar Facing"
        DrawText(dpP0, 129)

        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
        BackNecklineFacings()
    End Sub
    ''' <summary>
    ''' Shawl collar with a notch cut into the front edge. NotchDepth and NotchWidth place the notch
    ''' along the front edge arc, and NotchShape picks a pointed, square or rounded notch.
    ''' </summary>
    Friend Sub NotchedShawlCollar(BustAdj As Double, iLayerNum As Integer, LayerColor As Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetExtensions(FExtension, BExtension)

        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0.0
            Case 2
                dRollAmount = 1.0
            Case 3
                dRollAmount = 2.0
            Case 4
                dRollAmount = 3.0
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        DrawMarkings(gdpFNeckPt, CfNeckPt)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)

        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        'Draw horizontal line through CbNeckPt
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)

        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP1.X = P10.X
        dpP1.Y = P10.Y + (BustAdj * 2)
        AddLineBP(CbStylePt, dpP1)

        dpP0.X = P10.X
        dpP0.Y = P10.Y + (BustAdj * 2)

        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2)
        dpP2.X = FExtension
        dpP2.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        ' The arc's middle point is 0.25 from the raised P10 toward the CF neck point, then moved
        ' 0.1 in X.
        Locate(dpP0, dpP2, 0.25, dpP1)
        dpP1.X = dpP1.X + 0.1

        ' These are distances along the arc from dpP0. Example: NotchDepth 2 and NotchWidth 1 put
        ' TopNotch at 2, BotNotch at 3, P0 at 1.75, P1 at 3.25 and MidNotch at 2.5.
        LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth, TopNotch)
        LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth - 0.25), P0)
        LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + udtSetting.NotchWidth, BotNotch)
        LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth + udtSetting.NotchWidth + 0.25), P1)

        ' Shape 0 is treated as 1 and written back to udtStyle, so anything reading NotchShape
        ' afterwards sees 1.
        If udtStyle.NotchShape = 0 Then udtStyle.NotchShape = 1

        Select Case udtStyle.NotchShape
            ' Shape 1 is a V whose point lies CollarWidth - 0.25 in from the middle of the notch.
            ' Example: CollarWidth 3 gives 2.75.
            Case 1
                LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + (udtSetting.NotchWidth / 2), MidNotch)
                Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
                LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, -gdRAngle, NotchPt)
                AddLineBP(TopNotch, NotchPt)
                AddLineBP(BotNotch, NotchPt)
                AddArcBP(dpP0, P0, TopNotch)
                AddArcBP(dpP2, P1, BotNotch)

            ' Shape 2 is a squared notch with each side CollarWidth / 2 deep, closed by the line
            ' from P2 to P3.
            Case 2
                LocatePtArc(TopNotch, P0, dpP0, udtSetting.CollarWidth / 2, P2)
                LinePt(TopNotch, P2, udtSetting.CollarWidth / 2, gdRAngle, P2)

                LocatePtArc(BotNotch, P1, dpP2, udtSetting.CollarWidth / 2, P3)
                LinePt(BotNotch, P3, udtSetting.CollarWidth / 2, -gdRAngle, P3)
                AddLineBP(TopNotch, P2)
                AddLineBP(BotNotch, P3)
                AddLineBP(P2, P3)
                AddArcBP(dpP0, P0, TopNotch)
                AddArcBP(dpP2, P1, BotNotch)

            ' Shape 3 is a rounded notch from the same NotchPt as shape 1, curving back to the
            ' front edge at 1 and 1.25 past BotNotch. P1 is overwritten here.
            Case 3
                LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + (udtSetting.NotchWidth / 2), MidNotch)
                Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
                LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, -gdRAngle, NotchPt)

                Locate(NotchPt, TopNotch, 0.25, P2)
                AddArcBP(NotchPt, P2, dpP0)

                Locate(NotchPt, BotNotch, 0.25, P2)
                LocatePtArc(BotNotch, P1, dpP2, 1, P3)
                AddArcBP(NotchPt, P2, P3)
                LocatePtArc(BotNotch, P1, dpP2, 1.25, P1)
                AddArcBP(dpP2, P1, P3)
        End Select

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        dpP2.X = P10.X
        dpP2.Y = P10.Y

        Locate(dpP2, dpP0, 0.25, dpP1)
        dpP1.X = dpP1.X + 0.1

        ' Unlike the plain shawl, dpP1 here comes from the Locate call above, so its Y depends on
        ' P10 and the 1.875 constant does not hold.
        Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)

        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)
        dpP1.X = FExtension
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3, P1)
        Locate(gdpFNeckPt, dpP1, 6, P2)
        dpP1.X = P1.X + 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

        dpP1.X = P1.X - 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

    End Sub

    ''' <summary>
    ''' Facing for the notched shawl collar. The collar part matches NotchedShawlCollar and the
    ''' facing part matches ShawlFacing.
    ''' </summary>
    Friend Sub NotchedShawlFacing()

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, BExtension)
        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0.0
            Case 2
                dRollAmount = 1.0
            Case 3
                dRollAmount = 2.0
            Case 4
                dRollAmount = 3.0
        End Select

        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        Else : BustCupAdjustment(BustAdj)
        End If
        GetHip(FHip, BHip)

        Select Case giGarmentType

            Case 2, 4, 7
                FacingFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.SeamAll
            Case 3
                Select Case udtStyle.ULength
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 4
                        FacingFinLength = -udtSetting.HipDepth
                End Select
                HemAllowance = udtSetting.HemWidth
            Case 5
                Select Case udtStyle.ULength
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case Else
                        FacingFinLength = -udtSetting.HipDepth / 2.0
                End Select
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        DrawMarkings(gdpFNeckPt, CfNeckPt)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)

        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        'Draw horizontal line through CbNeckPt
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)

        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP1.X = P10.X
        dpP1.Y = P10.Y + (BustAdj * 2)
        AddLineBP(CbStylePt, dpP1)

        dpP0.X = P10.X
        dpP0.Y = P10.Y + (BustAdj * 2)

        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25 + (BustAdj * 2)
        dpP2.X = FExtension
        dpP2.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        Locate(dpP0, dpP2, 0.25, dpP1)
        dpP1.X = dpP1.X + 0.1

        LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth, TopNotch)
        LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth - 0.25), P0)
        LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + udtSetting.NotchWidth, BotNotch)
        LocatePtArc(dpP0, dpP1, dpP2, (udtSetting.NotchDepth + udtSetting.NotchWidth + 0.25), P1)

        If udtStyle.NotchShape = 0 Then udtStyle.NotchShape = 1

        Select Case udtStyle.NotchShape
            Case 1
                LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + (udtSetting.NotchWidth / 2), MidNotch)
                Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
                LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, -gdRAngle, NotchPt)
                AddLineBP(TopNotch, NotchPt)
                AddLineBP(BotNotch, NotchPt)
                AddArcBP(dpP0, P0, TopNotch)
                AddArcBP(dpP2, P1, BotNotch)

            Case 2
                LocatePtArc(TopNotch, P0, dpP0, udtSetting.CollarWidth / 2, P2)
                LinePt(TopNotch, P2, udtSetting.CollarWidth / 2, gdRAngle, P2)

                LocatePtArc(BotNotch, P1, dpP2, udtSetting.CollarWidth / 2, P3)
                LinePt(BotNotch, P3, udtSetting.CollarWidth / 2, -gdRAngle, P3)
                AddLineBP(TopNotch, P2)
                AddLineBP(BotNotch, P3)
                AddLineBP(P2, P3)
                AddArcBP(dpP0, P0, TopNotch)
                AddArcBP(dpP2, P1, BotNotch)

            Case 3
                LocatePtArc(dpP0, dpP1, dpP2, udtSetting.NotchDepth + (udtSetting.NotchWidth / 2), MidNotch)
                Locate(MidNotch, BotNotch, udtSetting.CollarWidth - 0.25, NotchPt)
                LinePt(MidNotch, NotchPt, udtSetting.CollarWidth - 0.25, -gdRAngle, NotchPt)

                Locate(NotchPt, TopNotch, 0.25, P2)
                AddArcBP(NotchPt, P2, dpP0)

                Locate(NotchPt, BotNotch, 0.25, P2)
                LocatePtArc(BotNotch, P1, dpP2, 1, P3)
                AddArcBP(NotchPt, P2, P3)
                LocatePtArc(BotNotch, P1, dpP2, 1.25, P1)
                AddArcBP(dpP2, P1, P3)
        End Select

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
        dpP1.X = FExtension + 0.05
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + 0.25
        dpP2.X = P10.X
        dpP2.Y = P10.Y

        Locate(dpP2, dpP0, 0.25, dpP1)
        dpP1.X = dpP1.X + 0.1

        Distance = Math.Abs(((dpP1.Y - dpP0.Y) / 2) - 2)
        LocatePtArc(P10, dpP1, dpP0, Distance, P0)
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 3)
        LocatePtArc(P10, dpP1, dpP0, Distance, P3)
        Distance = Math.Abs(((P10.Y - dpP0.Y) / 2) - 2.5)
        LocatePtArc(P10, dpP1, dpP0, Distance, P4)

        LocatePtArc(P0, P4, P3, 2.5, P2)
        Distance = LINELENGTH(P4, P2)
        LinePt(P4, P2, Distance, gdRAngle, P2)
        dpP1.X = FExtension
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3, P1)
        Locate(gdpFNeckPt, dpP1, 6, P2)
        dpP1.X = P1.X + 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

        dpP1.X = P1.X - 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc


        'Draw Shoulder Facing
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        Select Case udtStyle.UClosure
            Case 3, 4, 8
                'Draw STraight Line for CF Lower CF Point
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0
                dpP1.Y = FacingFinLength
                DrawCF(dpP0, dpP1)

                dpP0.X = FExtension
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                dpP1.X = FExtension
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)
            Case 2
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                dpP1.X = 0
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)
        End Select

        'Facing Seam lines for seam allowance
        If udtSetting.SeamAll > 0 Then
            'Hemline
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = FExtension
            dpP1.Y = FacingFinLength
            DrawHemlineSeam(dpP0, dpP1)

            'Side seam 
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FacingFinLength - HemAllowance
            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            'CF Seam
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = FExtension + udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            'Side Seam
            dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If

        'Hemline
        dpP0.X = FExtension
        dpP0.Y = FacingFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = FacingFinLength
        DrawHemline(dpP0, dpP1)

        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = FacingFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP0, dpP1)

        dpP0.X = (-udtSetting.FacingWidth) + 0.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = "Shawl Collar Facing"
        DrawText(dpP0, 129)

        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
        BackNecklineFacings()
    End Sub
    ''' <summary>
    ''' Shawl collar with a straight wing. Two lines, one from the shoulder extension P10 and one
    ''' from the CF neck point, meet at a wing tip instead of a curved front edge.
    ''' </summary>
    Friend Sub WingShawlCollar(BustAdj As Double, iLayerNum As Integer, LayerColor As Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetExtensions(FExtension, BExtension)
        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0.0
            Case 2
                dRollAmount = 1.0
            Case 3
                dRollAmount = 2.0
            Case 4
                dRollAmount = 3.0
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        DrawMarkings(gdpFNeckPt, CfNeckPt)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)

        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        'Draw horizontal line through CbNeckPt
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)

        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)

        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP1.X = P10.X
        dpP1.Y = P10.Y + (BustAdj * 2)
        AddLineBP(CbStylePt, dpP1)

        ' Wing tip: x is CollarWidth + 1 past FExtension, and y is half the neck depth below Cf,
        ' less 2. Example: CollarWidth 3, FExtension 1, Cf 16 and FNeckDepth 6 give (5, 11) before
        ' the bust adjustment.
        dpP0.X = udtSetting.CollarWidth + 1 + FExtension
        dpP0.Y = udtMeas.Cf - (udtSetting.FNeckDepth / 2) - 2 + (BustAdj * 2)
        dpP1.X = P10.X
        dpP1.Y = P10.Y + (BustAdj * 2)
        AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        dpP1.X = udtSetting.CollarWidth + 1 + FExtension
        dpP1.Y = udtMeas.Cf - (udtSetting.FNeckDepth / 2) - 2 + (BustAdj * 2)

        AddLineBP(dpP0, dpP1)

        dpP1.X = FExtension
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(gdpFNeckPt, dpP1, 3, P1)
        Locate(gdpFNeckPt, dpP1, 6, P2)
        dpP1.X = P1.X + 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

        dpP1.X = P1.X - 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

    End Sub

    ''' <summary>
    ''' Facing for the wing shawl collar. The collar lines follow WingShawlCollar and the facing
    ''' parts follow ShawlFacing.
    ''' </summary>
    Friend Sub WingShawlFacing()

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, BExtension)

        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        Else : BustCupAdjustment(BustAdj)
        End If
        GetHip(FHip, BHip)

        Select Case giGarmentType
            Case 2, 4, 7
                FacingFinLength = -udtSetting.FinLength
                HemAllowance = udtSetting.SeamAll
            Case 3
                Select Case udtStyle.ULength
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 4
                        FacingFinLength = -udtSetting.HipDepth
                End Select
                HemAllowance = udtSetting.HemWidth
            Case 5
                Select Case udtStyle.ULength
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case Else
                        FacingFinLength = -udtSetting.HipDepth / 2.0
                End Select
        End Select

        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0.0
            Case 2
                dRollAmount = 1.0
            Case 3
                dRollAmount = 2.0
            Case 4
                dRollAmount = 3.0
        End Select

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        DrawMarkings(gdpFNeckPt, CfNeckPt)

        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)

        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        'Draw horizontal line through CbNeckPt
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)

        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)

        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)

        dpP1.X = P10.X
        dpP1.Y = P10.Y + (BustAdj * 2)
        AddLineBP(CbStylePt, dpP1)

        dpP0.X = udtSetting.CollarWidth + 1 + FExtension
        dpP0.Y = udtMeas.Cf - (udtSetting.FNeckDepth / 2) - 2 + (BustAdj * 2)
        dpP1.X = P10.X
        dpP1.Y = P10.Y + (BustAdj * 2)
        AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        dpP1.X = udtSetting.CollarWidth + 1 + FExtension
        dpP1.Y = udtMeas.Cf - (udtSetting.FNeckDepth / 2) - 2 + (BustAdj * 2)

        AddLineBP(dpP0, dpP1)

        dpP0.X = gdpFNeckPt.X
        dpP0.Y = gdpFNeckPt.Y
        dpP1.X = FExtension
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(dpP0, dpP1, 3, P1)
        Locate(dpP0, dpP1, 6, P2)

        dpP1.X = P1.X + 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

        dpP1.X = P1.X - 0.125
        dpP1.Y = P1.Y + (BustAdj * 2)
        dpP2.X = P2.X
        dpP2.Y = P2.Y + (BustAdj * 2)
        DrawArcMarkings(gdpFNeckPt, dpP1, dpP2) 'dartarc

        'Draw Shoulder Facing
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)

        AddLineBP(gdpFNeckPt, P0)

        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        Select Case udtStyle.UClosure
            Case 3, 4, 8
                'Draw STraight Line for CF Lower CF Point
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth
                dpP1.X = 0
                dpP1.Y = FacingFinLength
                DrawCF(dpP0, dpP1)

                dpP0.X = FExtension
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                dpP1.X = FExtension
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)
            Case 2
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                dpP1.X = 0
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)
        End Select

        'Facing Seam lines for seam allowance
        If udtSetting.SeamAll > 0 Then
            'Hemline
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = FExtension
            dpP1.Y = FacingFinLength
            DrawHemlineSeam(dpP0, dpP1)

            'Side seam 
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FacingFinLength - HemAllowance
            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            'CF Seam
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = FExtension + udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            'Side Seam
            dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If

        'Hemline
        dpP0.X = FExtension
        dpP0.Y = FacingFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = FacingFinLength
        DrawHemline(dpP0, dpP1)

        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = FacingFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP0, dpP1)

        dpP0.X = (-udtSetting.FacingWidth) + 0.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = "Shawl Collar Facing"
        DrawText(dpP0, 129)

        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
        BackNecklineFacings()
    End Sub
    ''' <summary>
    ''' Draws the band neckline front on layer 100, with a CF edge down to FinLength, the hemline
    ''' and its seam lines.
    ''' </summary>
    Friend Sub BandNeckline(FinLength As Double, BustAdj As Double)

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        GetExtensions(FExtension, BExtension)

        ' Garment types 3 and 5 always take SeamAll as the hem. Otherwise only HemShape 1 with the
        ' treatment "None" takes HemWidth, and even then "Peplum" and "Tail Coat" take SeamAll.
        Select Case giGarmentType
            Case 5
                HemAllowance = udtSetting.SeamAll
            Case 3
                HemAllowance = udtSetting.SeamAll
            Case Else
                Select Case udtStyle.HemShape
                    Case 1
                        Select Case udtStyleText.HemlineTreatment
                            Case "None"
                                Select Case udtStyleText.UStyle
                                    Case "Peplum", "Tail Coat"
                                        HemAllowance = udtSetting.SeamAll
                                    Case Else
                                        HemAllowance = udtSetting.HemWidth
                                End Select
                            Case Else
                                HemAllowance = udtSetting.SeamAll
                        End Select
                    Case Else
                        HemAllowance = udtSetting.SeamAll
                End Select
        End Select

        ' The neck marking runs to x = 0 here, not to FExtension, and dpP1 is also the pivot for
        ' the angle below.
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        DrawMarkings(gdpFNeckPt, dpP1)

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth

        LegLength = LINELENGTH(dpP0, gdpFNeckPt)
        ' Adds 0.125 to the back neck length when placing P6.
        Locate(dpP0, gdpFNeckPt, LegLength + gdBNeckLength + 0.125, P6)

        LegLength = gdBNeckLength + 0.125
        ' The turn is a fixed 0.5 measured from dpP1, not the collar roll.
        dAngle = INCHtoRAD(dpP1, P6, 0.5)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)

        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)
        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        ' LinePt is given dpP1 here, whereas the shawl routines use gdpFNeckPt.
        LinePt(CbNeckPt, dpP1, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)

            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)
        ' P10 is CollarWidth past the neck point on the extended shoulder line, and the band's
        ' outer edge joins it to CbStylePt.
        AddLineBP(CbStylePt, P10)

        'draw Shoulder Line
        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        AddLineBP(dpP0, P10)

        ' Draw CF line
        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        dpP1.X = FExtension
        ' FinLength is the caller's argument, not udtSetting.FinLength.
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)

        'Draw Hemline 
        dpP0.X = FExtension
        dpP0.Y = FinLength

        dpP1.X = 0
        dpP1.Y = FinLength
        DrawHemline(dpP0, dpP1)

        'Draw CF Hemline Seam 
        If udtSetting.SeamAll > 0 Then
            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FinLength

            dpP1.X = FExtension + udtSetting.SeamAll
            dpP1.Y = FinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
            'Draw Hem seam

            dpP0.X = FExtension + udtSetting.SeamAll
            dpP0.Y = FinLength - HemAllowance

            dpP1.X = 0
            dpP1.Y = FinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If
    End Sub
    ''' <summary>
    ''' Band collar front facing on layer 129. Unlike the other facings, it always ends at
    ''' -udtSetting.FinLength with SeamAll as the hem, whatever the garment type.
    ''' </summary>
    Friend Sub BandNeckFacing()
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, BExtension)

        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        Else : BustCupAdjustment(BustAdj)
        End If

        FacingFinLength = -udtSetting.FinLength
        HemAllowance = udtSetting.SeamAll
        GetExtensions(FExtension, BExtension)
        GetHip(FHip, BHip)

        ' The shoulder end is FacingWidth + SeamAll from the neck point toward the unadjusted
        ' shoulder point.
        Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth + udtSetting.SeamAll, P0)
        AddLineBP(gdpFNeckPt, P0)

        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        DrawMarkings(gdpFNeckPt, dpP1)

        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth

        LegLength = LINELENGTH(dpP0, gdpFNeckPt)
        Locate(dpP0, gdpFNeckPt, LegLength + gdBNeckLength + 0.125, P6)

        LegLength = gdBNeckLength + 0.125
        ' The roll is fixed at 0.5, as in BandNeckline.
        dAngle = INCHtoRAD(gdpFNeckPt, P6, 0.5)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        'Draw horizontal line through CbNeckPt
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        LegLength = LINELENGTH(gdpFShldPt, gdpFNeckPt)
        Locate(gdpFShldPt, gdpFNeckPt, LegLength + udtSetting.CollarWidth, P10)
        AddLineBP(CbStylePt, P10)

        'CF Neckline
        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        AddLineBP(dpP0, P10)

        'CF Marking Vertical
        dpP0.X = FExtension
        dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        dpP1.X = FExtension
        dpP1.Y = FacingFinLength
        AddLineBP(dpP0, dpP1)

        ' Facing Shoulder line
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        ' CF Facing hemline
        'Draw STraight Line for CF Lower CF Point
        dpP0.X = 0
        dpP0.Y = FacingFinLength
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        DrawMarkings(dpP0, dpP1)

        'Facing Seam lines for seam allowance
        If udtSetting.SeamAll > 0 Then
            'Hemline
            dpP0.X = udtSetting.CollarWidth + udtSetting.SeamAll
            ' The seam lines here are offset from x = CollarWidth, not from FExtension.
            dpP0.Y = FacingFinLength
            dpP1.X = udtSetting.CollarWidth
            dpP1.Y = FacingFinLength
            DrawHemlineSeam(dpP0, dpP1)

            'Side seam 
            dpP0.X = udtSetting.CollarWidth + udtSetting.SeamAll
            dpP0.Y = FacingFinLength - HemAllowance
            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            'CF Seam
            dpP0.X = udtSetting.CollarWidth + udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = udtSetting.CollarWidth + udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)

            'Side Seam
            dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP0.Y = FacingFinLength
            dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
            dpP1.Y = FacingFinLength - HemAllowance
            DrawHemlineSeam(dpP0, dpP1)
        End If

        'Hemline
        dpP0.X = udtSetting.CollarWidth
        dpP0.Y = FacingFinLength

        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = FacingFinLength
        DrawHemline(dpP0, dpP1)

        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = FacingFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP0, dpP1)

        ' The label sits at a fixed x of -2.5.
        dpP0.X = -2.5
        dpP0.Y = udtSetting.CollarWidth
        gsPieceName = "Band Collar Facing"
        DrawText(dpP0, 129)
        'Add seams if specified
        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
        BackNecklineFacings()
    End Sub
    ''' <summary>
    ''' Shelley neckline: the back neck is swung by a fixed roll of -0.5, and a straight line runs
    ''' from the centre back style point to the CF neck at x = 0.
    ''' </summary>
    Friend Sub ShelleyNeckline(BustAdj As Double, iLayerNum As Integer, LayerColor As Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        dRollAmount = -0.5
        GetExtensions(FExtension, BExtension)

        CfNeckPt.X = 0
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)

        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        'Draw horizontal line through CbNeckPt
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        'Draw CB NeckLine Down
        Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
        LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)

        ' Closures 0 and 6 draw the front neck as a CF marking with seam lines, except garment
        ' type 5, which gets a plain line and no seam lines. Other closures draw a plain line.
        Select Case udtStyle.UClosure
            Case 0, 6
                If giGarmentType = 5 Then
                    AddLineBP(CbStylePt, CfNeckPt)
                Else : DrawCF(CbStylePt, CfNeckPt)
                End If

                If udtSetting.SeamAll > 0 And giGarmentType <> 5 Then
                    ' P0 and P1 are the CF neck point and CbStylePt, each moved SeamAll off the
                    ' style line at a right angle, which gives the offset seam line.
                    Locate(CfNeckPt, CbStylePt, udtSetting.SeamAll, P0)
                    LinePt(CfNeckPt, P0, udtSetting.SeamAll, -gdRAngle, P0)
                    Locate(CbStylePt, CfNeckPt, udtSetting.SeamAll, P1)
                    LinePt(CbStylePt, P1, udtSetting.SeamAll, gdRAngle, P1)
                    Dim FNeckPt As Point2d
                    dpP1.X = FExtension
                    dpP1.Y = 0

                    ' This FNeckPt is a local that hides the module field. It is where the offset
                    ' seam line meets the line from CfNeckPt to (FExtension, 0).
                    FindInt(P0, P1, CfNeckPt, dpP1, FNeckPt)
                    DrawHemlineSeam(P1, FNeckPt)
                    DrawCF(CfNeckPt, FNeckPt)

                    Locate(P1, P0, -udtSetting.SeamAll, P0)
                    DrawHemlineSeam(P1, P0)
                    LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                    DrawHemlineSeam(P0, P1)
                End If
            Case Else
                AddLineBP(CbStylePt, CfNeckPt)
        End Select
    End Sub
    ''' <summary>
    ''' Shelley neck facing on layer 129. Depending on the closure, it ends either FacingWidth below
    ''' the CF neck or at a set length, and the front closure is drawn by the shared closure
    ''' routines.
    ''' </summary>
    Friend Sub ShelleyNecklineFacing()
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, BExtension)
        GetHip(FHip, BHip)

        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        Else : BustCupAdjustment(BustAdj)
        End If

        Dim FacingBottom As Point2d
        ' Closures 2, 3 and 17 run the facing to a length: half the hip depth for garment type 5
        ' and -FinLength otherwise. Other closures store FacingWidth instead.
        Select Case giGarmentType
            Case 5
                Select Case udtStyle.UClosure
                    Case 2, 3, 17
                        FacingFinLength = -udtSetting.HipDepth / 2
                    Case Else
                        FacingFinLength = udtSetting.FacingWidth
                End Select
            Case Else
                Select Case udtStyle.UClosure
                    Case 2, 3, 17
                        FacingFinLength = -udtSetting.FinLength
                    Case Else
                        FacingFinLength = udtSetting.FacingWidth
                End Select
        End Select

        HemAllowance = udtSetting.SeamAll
        ' Same fixed roll of -0.5 as ShelleyNeckline, so the facing's back neck matches.
        dRollAmount = -0.5
        CfNeckPt.X = 0
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
        LegLength = LINELENGTH(CfNeckPt, gdpFNeckPt)
        Locate(CfNeckPt, gdpFNeckPt, LegLength + gdBNeckLength, P6)

        LegLength = gdBNeckLength
        dAngle = INCHtoRAD(gdpFNeckPt, P6, dRollAmount)
        LinePt(gdpFNeckPt, P6, LegLength, dAngle, CbNeckPt)
        Locate(gdpFNeckPt, CbNeckPt, gdBNeckLength, CbNeckPt)

        'Draw horizontal line through CbNeckPt
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, gdBNeckLength, CbNeckPt)

        AddLineBP(gdpFNeckPt, CbNeckPt)

        LegLength = udtSetting.CollarWidth
        LinePt(CbNeckPt, gdpFNeckPt, LegLength, gdRAngle, CbStylePt)
        Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        'Draw CB NeckLine Down
        Locate(CbStylePt, CbNeckPt, 0.25, dpP0)
        LinePt(CbStylePt, dpP0, 0.25, gdRAngle, dpP0)

        'Draw Shoulder Facing
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2)
        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth
        AddLineBP(dpP1, P0)

        'Draw CF Facing line
        Select Case udtStyle.UClosure
            Case 0, 6
                DrawMarkings(CbStylePt, CfNeckPt)

                'Draw CF Facing Seam
                If udtSetting.SeamAll > 0 Then
                    Locate(CfNeckPt, CbStylePt, udtSetting.SeamAll, P0)
                    LinePt(CfNeckPt, P0, udtSetting.SeamAll, -gdRAngle, P0)
                    Locate(CbStylePt, CfNeckPt, udtSetting.SeamAll, P1)
                    LinePt(CbStylePt, P1, udtSetting.SeamAll, gdRAngle, P1)

                    Dim FNeckPt As Point2d
                    dpP1.X = FExtension
                    dpP1.Y = 0
                    FindInt(P0, P1, CfNeckPt, dpP1, FNeckPt)
                    DrawHemlineSeam(P1, FNeckPt)
                    DrawCF(CfNeckPt, FNeckPt)

                    Locate(P1, P0, -udtSetting.SeamAll, P0)
                    DrawHemlineSeam(P1, P0)
                    LinePt(P0, P1, udtSetting.SeamAll, -gdRAngle, P1)
                    DrawHemlineSeam(P0, P1)

                    'Add Hem and Seam Allowance (If specified)
                    dpP0.X = FExtension
                    ' Hem mark at FExtension, HemAllowance long, starting FacingFinLength below
                    ' the CF neck. It is drawn only when SeamAll is positive.
                    dpP0.Y = CfNeckPt.Y - FacingFinLength
                    dpP1.X = FExtension
                    dpP1.Y = CfNeckPt.Y - FacingFinLength - HemAllowance
                    DrawHemline(dpP0, dpP1)
                End If
            Case Else
                AddLineBP(CbStylePt, CfNeckPt)
        End Select

        ' For closures 0 and 6, FacingFinLength is measured down from CfNeckPt. Example:
        ' CfNeckPt.Y 12 and FacingWidth 3 put the bottom at 9. Other closures use FacingFinLength
        ' itself as the Y.
        Select Case udtStyle.UClosure
            Case 0, 6
                FacingBottom.X = 0
                FacingBottom.Y = CfNeckPt.Y - FacingFinLength
            Case Else
                FacingBottom.X = 0
                FacingBottom.Y = FacingFinLength
        End Select

        ' The FNeckPt passed here is the module-level field, not the local declared inside the
        ' seam branch above.
        Select Case udtStyle.UClosure
            Case 0, 6, 13
                DrawFrontNoClosure(FExtension, CfNeckPt, FNeckPt, FacingBottom, 0.0, 129, colFacingFront)

            Case 3, 4
                DrawSingleBreastedClosure(FExtension, CfNeckPt, FNeckPt, FacingBottom, 129, colFacingFront)

            Case 2, 17
                DrawFrontZipperClosure(FExtension, CfNeckPt, FNeckPt, FacingBottom, 0.0, 129, colFacingFront)

            ' Closures 1 and 5, like any closure not listed, draw no front closure.
            Case 1
            Case 5
        End Select

        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = FacingBottom.Y
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = udtMeas.Cf - udtSetting.FNeckDepth

        AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = FacingBottom.Y
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = FacingBottom.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = -(udtSetting.FacingWidth - 0.25)
        dpP0.Y = CfNeckPt.Y - 1
        gsPieceName = "Shelley Neck Facing"
        DrawText(dpP0, 129)
        'Add seams if specified
        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
        BackNecklineFacings()
    End Sub
    ''' <summary>
    ''' Standalone shawl vest collar piece on layer 116. It is built off the neckline from
    ''' gdpFNeckPt to the CF neck and then moved apart with SeparatePieces.
    ''' </summary>
    Friend Sub ShawlVestCollar()
        Dim Angle As Double
        Angle = 0

        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)

        GetExtensions(FExtension, BExtension)

        'draw Front NeckLine Up
        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        ' The neckline is drawn once on the front layer 100, then again on the collar layer 116
        ' after the switch.
        AddLineBP(gdpFNeckPt, CfNeckPt)

        gActiveCAD.SetLayer(-1, 116)
        gActiveCAD.SetColor(-1, colUCollar)

        AddLineBP(FNeckPt, CfNeckPt)

        ' Angle comes from CalcAngle of the neckline and the shoulder point, and is negated for
        ' the turn. P10 leaves the neck point CollarWidth away at that angle off the neckline.
        Angle = CalcAngle(FNeckPt, CfNeckPt, gdpFShldPt)

        Locate(FNeckPt, CfNeckPt, udtSetting.CollarWidth, P0)
        LinePt(FNeckPt, P0, udtSetting.CollarWidth, -Angle, P10)
        AddLineBP(FNeckPt, P10)

        LegLength = LINELENGTH(FNeckPt, CfNeckPt)

        ' P0 is a third of the neckline in from the CF neck, and P1 is then CollarWidth out from
        ' P0 at a right angle. Example: a neckline of 9 puts P0 3 from CfNeckPt.
        Locate(CfNeckPt, FNeckPt, LegLength / 3, P0)
        LinePt(P0, CfNeckPt, LegLength / 3, gdRAngle, P1)
        Locate(P0, P1, udtSetting.CollarWidth, P1)

        AddLineBP(P10, P1)

        ' P2, at -0.25 along P1 toward P10, is the through point of the arc from the CF neck to
        ' P1.
        Locate(P1, P10, -0.25, P2)

        AddArcBP(CfNeckPt, P2, P1)
        dpP0.X = FNeckPt.X + 1
        dpP0.Y = FNeckPt.Y - 1
        gsPieceName = "Collar"
        DrawText(dpP0, 116)

        If udtSetting.SeamAll > 0 Then AddSeams(116, colUCollar, True)

        dpP0.X = 5
        dpP0.Y = 0
        ' Only layer 116 is passed, with the vector (5, 0).
        SeparatePieces(116, dpP0)
    End Sub
    ''' <summary>
    ''' Sally neckline: a straight back neck, a square collar at the top, and a line from the CF
    ''' neck up to a point set by FNeckWidth and FNeckHeight.
    ''' </summary>
    Friend Sub SallyNeckline(BustAdj As Double, iLayerNum As Integer, LayerColor As Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetExtensions(FExtension, BExtension)

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        ' There is no roll here. CbNeckPt has the same X as gdpFNeckPt and a Y larger by
        ' gdBNeckLength, and CbStylePt is CollarWidth further in X.
        CbNeckPt.X = gdpFNeckPt.X
        CbNeckPt.Y = gdpFNeckPt.Y + gdBNeckLength

        AddLineBP(gdpFNeckPt, CbNeckPt)

        CbStylePt.X = CbNeckPt.X + udtSetting.CollarWidth
        CbStylePt.Y = CbNeckPt.Y

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        P3.X = gdpFNeckPt.X + udtSetting.CollarWidth
        P3.Y = gdpFNeckPt.Y
        AddLineBP(CbStylePt, P3)

        ' P4 is FNeckWidth in X from the neck point and FNeckHeight in Y above the CF neck.
        ' Example: neck point x 3, FNeckWidth 2, CF neck Y 13 and FNeckHeight 4 give P4 at (5,
        ' 17).
        P4.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        P4.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        AddLineBP(CfNeckPt, P4)
        AddLineBP(P3, P4)


    End Sub
    ''' <summary>
    ''' Sally neck facing on layer 129. It repeats the Sally neckline, then adds the shoulder, the
    ''' inner edge, the front edge for the closure, the hemline and the seam lines.
    ''' </summary>
    Friend Sub SallyNecklineFacing()

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        GetExtensions(FExtension, BExtension)

        GetHip(FHip, BHip)

        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        Else : BustCupAdjustment(BustAdj)
        End If

        ' Garment types 3 and 5 set the facing end only for ULength 0 to 4. Other lengths, and
        ' other garment types, keep FacingFinLength from before.
        Select Case giGarmentType
            Case 2, 4, 7
                FacingFinLength = -udtSetting.FinLength
            Case 3, 5
                Select Case udtStyle.ULength
                    Case 3
                        FacingFinLength = udtSetting.RaiseWaist
                    Case 0
                        FacingFinLength = -udtSetting.FinLength
                    Case 1, 2
                        FacingFinLength = -udtSetting.Blousing
                    Case 4
                        FacingFinLength = -udtSetting.HipDepth
                End Select
        End Select

        ' HemAllowance is always SeamAll here.
        HemAllowance = udtSetting.SeamAll

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        GetExtensions(FExtension, BExtension)

        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        CbNeckPt.X = gdpFNeckPt.X
        CbNeckPt.Y = gdpFNeckPt.Y + gdBNeckLength

        AddLineBP(gdpFNeckPt, CbNeckPt)

        CbStylePt.X = CbNeckPt.X + udtSetting.CollarWidth
        CbStylePt.Y = CbNeckPt.Y

        'Draw Back NeckLine Down
        If udtStyle.BClosure = 4 Or udtStyle.BClosure = 3 Then
            BExtension = (udtSetting.ButtonWidth / 2) + 0.5
            DrawCB(CbStylePt, CbNeckPt)
            Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
            LinePt(CbNeckPt, dpP0, BExtension, gdRAngle, dpP0)
            Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
            LinePt(CbStylePt, dpP1, BExtension, -gdRAngle, dpP1)

            AddLineBP(dpP0, dpP1)
            AddLineBP(CbStylePt, dpP1)
            AddLineBP(CbNeckPt, dpP0)
        Else
            'Draw Back NeckLine Down
            AddLineBP(CbStylePt, CbNeckPt)
        End If

        P3.X = gdpFNeckPt.X + udtSetting.CollarWidth
        P3.Y = gdpFNeckPt.Y
        AddLineBP(CbStylePt, P3)

        P4.X = gdpFNeckPt.X + udtSetting.FNeckWidth
        P4.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        AddLineBP(CfNeckPt, P4)
        AddLineBP(P3, P4)
        'Draw Shoulder Facing
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y + (BustAdj * 2)

        Locate(gdpFNeckPt, dpP1, udtSetting.FacingWidth, P0)
        AddLineBP(gdpFNeckPt, P0)

        ' CbStylePt is reused as the inner corner of the facing, FacingWidth in from P4 on both
        ' axes. Every later use reads this new value, not the centre back point.
        CbStylePt.X = P4.X - udtSetting.FacingWidth
        CbStylePt.Y = P4.Y - udtSetting.FacingWidth
        AddLineBP(CbStylePt, P0)

        ' Closures 3, 4, 5 and 8 get a CF marking at x = 0 and a cut edge at FExtension. Closure 2
        ' joins the CF neck straight to x = 0. Others mark CF from the neck down to x = 0.
        Select Case udtStyle.UClosure
            Case 3, 4, 5, 8
                'Draw STraight Line for CF Lower CF Point        
                dpP0.X = 0
                dpP0.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)
                dpP1.X = 0
                dpP1.Y = FacingFinLength
                DrawCF(dpP0, dpP1)

                dpP0.X = FExtension
                dpP0.Y = CfNeckPt.Y
                dpP1.X = FExtension
                dpP1.Y = FacingFinLength
                AddLineBP(dpP0, dpP1)

                'Add Hem and Seam Allowance (If specified)
                If udtSetting.SeamAll > 0 Then
                    'Hemline
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FacingFinLength
                    dpP1.X = FExtension
                    dpP1.Y = FacingFinLength
                    DrawHemlineSeam(dpP0, dpP1)

                    'CF Seam
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FacingFinLength - HemAllowance
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FacingFinLength
                    dpP1.X = FExtension + udtSetting.SeamAll
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    'Side Seam
                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP0.Y = FacingFinLength
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If

            Case 2
                dpP1.X = 0
                dpP1.Y = FacingFinLength
                AddLineBP(CfNeckPt, dpP1)

                'Add Hem and Seam Allowance (If specified)
                If udtSetting.SeamAll > 0 Then
                    'CF Seam
                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FacingFinLength - HemAllowance
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    dpP0.X = FExtension + udtSetting.SeamAll
                    dpP0.Y = FacingFinLength
                    dpP1.X = FExtension + udtSetting.SeamAll
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    'Side Seam
                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP0.Y = FacingFinLength
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If

            Case Else
                dpP1.X = 0
                dpP1.Y = FacingFinLength

                DrawCF(CfNeckPt, dpP1)

                If udtSetting.SeamAll > 0 Then
                    ' A short seam mark runs SeamAll straight up from the CF neck.
                    dpP1.X = CfNeckPt.X
                    dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                    DrawHemlineSeam(CfNeckPt, dpP1)

                    dpP0.X = FExtension
                    dpP0.Y = FacingFinLength - HemAllowance
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    'Draw CF Facing Seam
                    dpP0.X = FExtension
                    dpP0.Y = FacingFinLength
                    dpP1.X = FExtension
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)

                    'Draw Facing Seam
                    dpP0.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP0.Y = FacingFinLength
                    dpP1.X = -udtSetting.FacingWidth - udtSetting.SeamAll
                    dpP1.Y = FacingFinLength - HemAllowance
                    DrawHemlineSeam(dpP0, dpP1)
                End If
        End Select
        ' The top and inner edges of the facing run from the reused CbStylePt to x = -FacingWidth.
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = CbStylePt.Y
        AddLineBP(CbStylePt, dpP1)

        dpP0.X = -udtSetting.FacingWidth
        dpP0.Y = FacingFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = CbStylePt.Y
        AddLineBP(dpP0, dpP1)

        dpP0.X = FExtension
        dpP0.Y = FacingFinLength
        dpP1.X = -udtSetting.FacingWidth
        dpP1.Y = FacingFinLength
        DrawHemline(dpP0, dpP1)

        dpP0.X = -(udtSetting.FacingWidth - 0.25)
        dpP0.Y = CfNeckPt.Y - 1
        gsPieceName = "Sally Neck Facing"
        DrawText(dpP0, 129)
        'Add seams if specified
        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, True)
        BackNecklineFacings()
    End Sub

End Module
