''' <summary>
''' Drafts sundress bodice pattern pieces in two forms: a plain sheath (front and back body) and a
''' yoked version (front and back body, each with a separate yoke piece). Each front routine fills
''' the measurement fields, draws its pieces onto numbered CAD layers and ends by calling the
''' matching back routine, so a back is reached through its front. The routines share the
''' module-level points and scratch values declared here, plus globals such as gdpFShldPt,
''' gdBodyWidth and gdBackXOffset. Each routine reloads the measurements and recomputes Depth before
''' using them. The centre front lies on X = 0 and the centre back on X = -gdBodyWidth.
''' </summary>
Module modSundressSheaths
    ''' <summary>
    ''' Module-level working points and sizes, overwritten by whichever routine runs; a value left
    ''' here by one routine is not relied on by the next without being recomputed.
    ''' </summary>
    Dim CfNeckPt As Point2d
    Dim CbNeckPt As Point2d
    Dim BNeckPt As Point2d
    Dim YokeDepth As Double
    Dim BArmDepth As Point2d
    Dim BUDartPoint As Point2d
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d
    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim LArmMid As Point2d
    Dim UarmMid As Point2d
    Dim SideDartAngle As Double
    Dim BackFinLength As Double
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim WaistLeftDart As Point2d
    Dim WaistRightDart As Point2d
    Dim SideTopLength As Double
    Dim SideBottomLength As Double
    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d
    Dim BSideWaist As Point2d
    ''' <summary>
    ''' Scratch points reused for marking-line ends, arc middle points and text and offset
    ''' positions; each use sets them just before the call.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim FChest As Double
    Dim BChest As Double
    Dim Depth As Double
    Dim CfAtNeck As Double
    Dim CbAtNeck As Double
    Dim FWaist As Double
    Dim FSideWaist As Point2d
    Dim BustPt As Point2d
    Dim DartAngle As Double
    Dim FUDartPoint As Point2d
    Dim LegLength As Double
    Dim Int1 As Point2d
    Dim Int2 As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim FrontFinLength As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim dAngle As Double
    Dim FArmDepth As Point2d
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim HemAllowance As Double
    Dim FExtension As Double
    Dim BExtension As Double
    ''' <summary>
    ''' Draws the front sheath on layer 100 and then the back; the back routine has no handler of
    ''' its own, so its exceptions are also reported here under this method's name.
    ''' </summary>
    Friend Sub SundressSheathFront()
        Try
            ' The Get calls fill their arguments by reference and must run before any point below
            ' is derived from chest, waist or hip.
            GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontDartPoint(FUDartPoint, dpP0)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            CalcNeckline()
            CalcNeckShoulderPoints()
            ' Depth is 0.44 of Cb and sets both the neck and the armhole heights, e.g. Cf 16, Cb
            ' 20, Armdrop 1 gives Depth 8.8, top edge Y = 16 - 4.4 = 11.6 and armhole depth Y = 16
            ' - 8.8 - 1 = 6.2.
            Depth = udtMeas.Cb * 0.44
            'draw front sheath
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            CfNeckPt.X = 0.0
            CfNeckPt.Y = udtMeas.Cf - (Depth / 2)
            ' The top edge is straight and horizontal, running from the centre front to a point
            ' 0.25 to the right of the front shoulder point, which is read after the neckline
            ' calls above.
            UarmMid.X = gdpFShldPt.X + 0.25
            UarmMid.Y = CfNeckPt.Y
            GetExtensions(FExtension, BExtension)
            DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, HemAllowance, 100, colUFront)
            AddLineBP(CfNeckPt, UarmMid)
            ' A point 0.25 below the top corner is the middle argument of the armhole arc that
            ' runs down to the armhole depth point.
            dpP1.X = UarmMid.X
            dpP1.Y = UarmMid.Y - 0.25
            AddArcBP(UarmMid, dpP1, FArmDepth)
            'waist 3 jump 2 sc line
            If udtStyle.WaistFit = 3 And udtStyle.HemlineSweep = 2 Then
                FSideWaist.X = FArmDepth.X
                FSideWaist.Y = FArmDepth.Y
            Else
                AddLineBP(FArmDepth, FSideWaist)
            End If
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            ' Garment type 5 skips both the skirt and the seam allowances.
            If giGarmentType <> 5 Then DrawSheathFrontSkirt(FSideWaist, FHip)
            If udtStyle.Casing Then DrawFrontWaistCasing(FChest)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            ' The back is drawn before the front label; it overwrites dpP0 and recomputes Depth
            ' with the same formula, so the label position below is unaffected.
            SundressSheathBack()
            'style name text
            dpP0.X = -4
            dpP0.Y = Depth - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the sheath back on layer 104, mirrored from the front around the centre back at X =
    ''' -gdBodyWidth.
    ''' </summary>
    Friend Sub SundressSheathBack()
        GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        GetWaist(FWaist, BWaist)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb * 0.44
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cf - (Depth / 2)
        UarmMid.X = gdpBShldPt.X - 0.5
        UarmMid.Y = CbNeckPt.Y
        ' The armhole depth point sits BChest - 0.5 in from the centre back, e.g. gdBodyWidth 20
        ' and BChest 9 give X = -11.5.
        BArmDepth.X = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetExtensions(FExtension, BExtension)
        DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)
        ' Layer and colour are selected again so the top edge and armhole land on layer 104
        ' whatever layer the centre-back call leaves active.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        AddLineBP(CbNeckPt, UarmMid)
        dpP1.X = UarmMid.X
        dpP1.Y = UarmMid.Y - 0.25
        AddArcBP(UarmMid, dpP1, BArmDepth)
        ' Sweep 1 always draws the side seam; sweep 2 draws it only for waist fits 1 and 2,
        ' otherwise the side waist collapses onto the armhole depth point; any other sweep draws
        ' nothing and keeps the side waist from GetBackSideWaist.
        Select Case udtStyle.HemlineSweep
            Case 1
                AddLineBP(BArmDepth, BSideWaist)
            Case 2
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    AddLineBP(BArmDepth, BSideWaist)
                Else
                    BSideWaist.X = BArmDepth.X
                    BSideWaist.Y = BArmDepth.Y
                End If
        End Select
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        If giGarmentType <> 5 Then DrawSheathBackSkirt(BSideWaist, BHip)
        If udtStyle.Casing Then DrawBackWaistCasing(BChest)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        'style name text
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        ' The back body is moved by the offset that GetSeparatePiecesBackOffset writes into dpP0,
        ' and that X is kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
        ' CInt rounds Cf * 2 to the nearest integer, halves to even, e.g. Cf 16.3 gives 33 and Cf
        ' 16.25 gives 32.
        Dim strapPositions As Integer = CInt(udtMeas.Cf * 2.0)
        InfantSundressStraps(strapPositions)
    End Sub
    ''' <summary>
    ''' Draws the yoked front: the yoke on layer 131, then the body on layer 100 below the yoke
    ''' seam, then calls the yoked back.
    ''' </summary>
    Friend Sub SundressYokedFront()
        Dim ArmscyeMid As Point2d
        Dim ArmscyeBack As Point2d
        Dim udtFPivot As Point2d
        Dim udtYoke As Point2d
        Dim udtFCF As Point2d
        Try
            GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            GetExtensions(FExtension, BExtension)
            CalcNeckline()
            CalcNeckShoulderPoints()
            FArmDepth.X = -FChest
            ' Depth is recalculated in this routine from Cb, as in the other routines, so it does
            ' not depend on whatever the module field last received.
            Depth = udtMeas.Cb * 0.44
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' The shoulder end sits 0.125 out and 0.75 below the shoulder point; the armhole top
            ' is then taken FChestWidth - 0.25 toward the side from there.
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' The armhole top height is halfway between the shoulder and the armhole depth, raised
            ' by FChestLevel and lowered by Armdrop, e.g. shoulder Y 15, depth Y 6.2, level 0.5,
            ' drop 1 gives 10.6 + 0.5 - 1 = 10.1.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel - udtSetting.Armdrop
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' ArmscyeMid is the midpoint of the armhole arc and LegLength its full length; points
            ' a quarter inch either side of half that length are taken later for the yoke and body
            ' arcs.
            LocateMidArc(ArmscyeTop, LArmMid, FArmDepth, ArmscyeMid)
            LegLength = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            ' Yoke styles 1 and 4 put the yoke seam at the armhole midpoint height; other styles
            ' lower it by FYokeDepth, and the yoke top below follows the same rule.
            Select Case udtStyle.YokeStyle
                Case 1, 4
                    YokeDepth = ArmscyeMid.Y
                Case Else
                    YokeDepth = ArmscyeMid.Y - udtSetting.FYokeDepth
            End Select
            udtFPivot.X = 0.0
            udtFPivot.Y = udtMeas.Cf - udtSetting.FNeckDepth
            udtFCF.X = 0.0
            udtFCF.Y = FrontFinLength - udtSetting.CfExtension
            udtYoke.X = 0.0
            udtYoke.Y = YokeDepth
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            P0.X = 0.0
            Select Case udtStyle.YokeStyle
                Case 1, 4
                    P0.Y = ArmscyeTop.Y
                Case Else
                    P0.Y = ArmscyeTop.Y - udtSetting.FYokeDepth
            End Select
            ' Closure 3 draws the yoke centre front as a plain line; other closures call DrawCF
            ' with each end extended by SeamAll past the yoke.
            Select Case udtStyle.UClosure
                Case 3
                    AddLineBP(P0, udtYoke)
                Case Else
                    dpP0.X = udtYoke.X
                    dpP0.Y = udtYoke.Y - udtSetting.SeamAll
                    dpP1.X = P0.X
                    dpP1.Y = P0.Y + udtSetting.SeamAll
                    DrawCF(dpP0, dpP1)
            End Select
            ' Closures 1 and 2 outline the extension to X = FExtension with a vertical line and
            ' horizontal lines at the yoke top and seam.
            Select Case udtStyle.UClosure
                Case 1, 2
                    'draw cf marking lines
                    dpP0.X = FExtension
                    dpP0.Y = udtYoke.Y
                    dpP1.X = FExtension
                    dpP1.Y = P0.Y
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = 0.0
                    dpP0.Y = P0.Y
                    dpP1.X = FExtension
                    dpP1.Y = P0.Y
                    AddLineBP(dpP0, dpP1)
                    dpP0.X = 0.0
                    dpP0.Y = YokeDepth
                    dpP1.X = FExtension
                    dpP1.Y = YokeDepth
                    AddLineBP(dpP0, dpP1)
                Case Else
            End Select
            ' The yoke top runs 1 inch in from the armhole top and then to the centre front,
            ' straight, or curved through a point just inside the centre front for yoke style 2.
            P1.X = ArmscyeTop.X + 1
            P1.Y = ArmscyeTop.Y
            AddLineBP(ArmscyeTop, P1)
            Select Case udtStyle.YokeStyle
                Case 2
                    dpP1.X = -0.25
                    dpP1.Y = P0.Y
                    AddArcBP(P1, dpP1, P0)
                Case Else
                    AddLineBP(P0, P1)
            End Select
            ' Here ArmscyeBack is the point at half the arc length minus 0.25, used as the middle
            ' of the yoke's short armhole arc down to ArmscyeMid.
            LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, (LegLength / 2) - 0.25, ArmscyeBack)
            AddArcBP(ArmscyeTop, ArmscyeBack, ArmscyeMid)
            Select Case udtStyle.YokeStyle
                Case 2
                    dpP1.X = -0.25
                    dpP1.Y = udtYoke.Y
                    AddArcBP(ArmscyeMid, dpP1, udtYoke)
                Case Else
                    AddLineBP(udtYoke, ArmscyeMid)
            End Select
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' ArmscyeBack is reused at half the arc length plus 0.25 for the body's lower armhole
            ' arc.
            LocatePtArc(ArmscyeTop, LArmMid, FArmDepth, (LegLength / 2) + 0.25, ArmscyeBack)
            ' Gathers widen the body's upper edge: waist fit 3 shifts the three armhole points
            ' toward the side by YokeGathers; other fits rotate each about the side waist by the
            ' angle INCHtoRAD gives, keeping its distance from the side waist so the side waist
            ' stays fixed.
            Select Case udtStyle.WaistFit
                Case 3
                    ArmscyeMid.X = ArmscyeMid.X - udtSetting.YokeGathers
                    ArmscyeBack.X = ArmscyeBack.X - udtSetting.YokeGathers
                    FArmDepth.X = FArmDepth.X - udtSetting.YokeGathers
                Case Else
                    dAngle = INCHtoRAD(FSideWaist, FArmDepth, udtSetting.YokeGathers)
                    LegLength = LINELENGTH(ArmscyeMid, FSideWaist)
                    LinePt(FSideWaist, ArmscyeMid, LegLength, dAngle, ArmscyeMid)
                    LegLength = LINELENGTH(ArmscyeBack, FSideWaist)
                    LinePt(FSideWaist, ArmscyeBack, LegLength, dAngle, ArmscyeBack)
                    LegLength = LINELENGTH(FArmDepth, FSideWaist)
                    LinePt(FSideWaist, FArmDepth, LegLength, dAngle, FArmDepth)
            End Select
            ' The body's centre front starts at the yoke seam, not the neck.
            DrawAlternateCenterFront(udtYoke, FrontFinLength, FExtension, HemAllowance, 100, colUFront)
            Select Case udtStyle.YokeStyle
                Case 2
                    dpP1.X = -0.25
                    dpP1.Y = udtYoke.Y
                    ' The body's upper edge repeats the yoke seam's shape, ending at the shifted
                    ' armhole midpoint.
                    AddArcBP(ArmscyeMid, dpP1, udtYoke)
                Case Else
                    AddLineBP(udtYoke, ArmscyeMid)
            End Select
            AddArcBP(FArmDepth, ArmscyeBack, ArmscyeMid)
            ' Same side-seam rule as the sheath back: sweep 2 with waist fit 3 collapses the side
            ' waist onto the armhole depth point.
            Select Case udtStyle.HemlineSweep
                Case 1
                    AddLineBP(FArmDepth, FSideWaist)
                Case 2
                    If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                        AddLineBP(FArmDepth, FSideWaist)
                    Else
                        FSideWaist.X = FArmDepth.X
                        FSideWaist.Y = FArmDepth.Y
                    End If
            End Select
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            If udtStyle.NumFTorsoDarts > 0 Then
                SheathFrontWaistDarts()
            End If
            If giGarmentType <> 5 Then DrawSheathFrontSkirt(FSideWaist, FHip)
            If udtStyle.Casing Then
                DrawFrontWaistCasing(FChest)
            End If
            'style name text
            dpP0.X = -4
            dpP0.Y = FArmDepth.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            'Yoke text
            dpP0.X = -4
            dpP0.Y = P0.Y - 0.25
            gsPieceName = "Yoke Front"
            DrawText(dpP0, 131)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
            ' The yoke layer is moved by the offset (0, 4) so it does not overlap the body.
            dpP0.X = 0.0
            dpP0.Y = 4.0
            SeparatePieces(131, dpP0)
            SundressYokedBack()
        Catch ex As Exception
            GeneralError(Reflection.MethodInfo.GetCurrentMethod.Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the yoked back as a mirror of the yoked front: X offsets and the rotation angle change
    ''' sign, and the centre back sits at X = -gdBodyWidth.
    ''' </summary>
    Friend Sub SundressYokedBack()
        Dim ArmscyeMid As Point2d
        Dim ArmscyeBack As Point2d
        Dim udtBPivot As Point2d
        Dim udtYoke As Point2d
        Dim udtBCB As Point2d
        GetSkirtFinLength(FrontFinLength, BackFinLength, 0.0, 0.0, HemAllowance)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb * 0.44
        ' Unlike the sheath back, the armhole depth point here is the full BChest in from the
        ' centre back.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        'move the shoulder segment to adjust armscye to fit
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel - udtSetting.Armdrop
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        LocateMidArc(ArmscyeTop, LArmMid, BArmDepth, ArmscyeMid)
        LegLength = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        Select Case udtStyle.YokeStyle
            Case 1, 4
                YokeDepth = ArmscyeMid.Y
            Case Else
                YokeDepth = ArmscyeMid.Y - udtSetting.BYokeDepth
        End Select
        udtBPivot.X = -gdBodyWidth
        udtBPivot.Y = YokeDepth
        udtBCB.X = -gdBodyWidth
        udtBCB.Y = BackFinLength - udtSetting.CbExtension
        udtYoke.X = -gdBodyWidth
        udtYoke.Y = YokeDepth
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)
        P0.X = -gdBodyWidth
        Select Case udtStyle.YokeStyle
            Case 1, 4
                P0.Y = ArmscyeTop.Y
            Case Else
                P0.Y = ArmscyeTop.Y - udtSetting.BYokeDepth
        End Select
        ' For the back, closure 1 gives the plain centre-back line; other closures call DrawCB
        ' with SeamAll extensions at both ends.
        Select Case udtStyle.BClosure
            Case 1
                AddLineBP(P0, udtYoke)
            Case Else
                dpP0.X = udtYoke.X
                dpP0.Y = udtYoke.Y - udtSetting.SeamAll
                dpP1.X = P0.X
                dpP1.Y = P0.Y + udtSetting.SeamAll
                DrawCB(dpP0, dpP1)
        End Select
        ' The yoke top runs 1 inch from the armhole top toward the centre back.
        P1.X = ArmscyeTop.X - 1
        P1.Y = ArmscyeTop.Y
        AddLineBP(ArmscyeTop, P1)
        Select Case udtStyle.YokeStyle
            Case 2
                dpP1.X = P0.X + 0.25
                dpP1.Y = P0.Y
                AddArcBP(P1, dpP1, P0)
            Case Else
                AddLineBP(P0, P1)
        End Select
        LocatePtArc(ArmscyeTop, LArmMid, BArmDepth, (LegLength / 2) - 0.25, ArmscyeBack)
        AddArcBP(ArmscyeTop, ArmscyeBack, ArmscyeMid)
        Select Case udtStyle.YokeStyle
            Case 2
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = udtYoke.Y
                AddArcBP(ArmscyeMid, dpP1, udtYoke)
            Case Else
                AddLineBP(udtYoke, ArmscyeMid)
        End Select
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        LocatePtArc(ArmscyeTop, LArmMid, BArmDepth, (LegLength / 2) + 0.25, ArmscyeBack)
        ' Waist fit 3 shifts the points toward positive X, the back's side direction, and the
        ' rotation uses -dAngle for the same reason.
        Select Case udtStyle.WaistFit
            Case 3
                ArmscyeMid.X = ArmscyeMid.X + udtSetting.YokeGathers
                ArmscyeBack.X = ArmscyeBack.X + udtSetting.YokeGathers
                BArmDepth.X = BArmDepth.X + udtSetting.YokeGathers
            Case Else
                dAngle = INCHtoRAD(BSideWaist, BArmDepth, udtSetting.YokeGathers)
                LegLength = LINELENGTH(ArmscyeMid, BSideWaist)
                LinePt(BSideWaist, ArmscyeMid, LegLength, -dAngle, ArmscyeMid)
                LegLength = LINELENGTH(ArmscyeBack, BSideWaist)
                LinePt(BSideWaist, ArmscyeBack, LegLength, -dAngle, ArmscyeBack)
                LegLength = LINELENGTH(BArmDepth, BSideWaist)
                LinePt(BSideWaist, BArmDepth, LegLength, -dAngle, BArmDepth)
        End Select
        DrawAlternateCenterBack(udtYoke, BackFinLength, HemAllowance, BExtension, 104, colUBack)
        Select Case udtStyle.YokeStyle
            Case 2
                dpP1.X = -(gdBodyWidth - 0.25)
                dpP1.Y = udtYoke.Y
                AddArcBP(ArmscyeMid, dpP1, udtYoke)
            Case Else
                AddLineBP(udtYoke, ArmscyeMid)
        End Select
        AddArcBP(ArmscyeMid, ArmscyeBack, BArmDepth)
        Select Case udtStyle.HemlineSweep
            Case 1
                AddLineBP(BArmDepth, BSideWaist)
            Case 2
                If udtStyle.WaistFit = 1 Or udtStyle.WaistFit = 2 Then
                    AddLineBP(BArmDepth, BSideWaist)
                Else
                    BSideWaist.X = BArmDepth.X
                    BSideWaist.Y = BArmDepth.Y
                End If
        End Select
        If udtStyle.NumBTorsoDarts > 0 Then
            SheathBackWaistDarts()
        End If
        If giGarmentType <> 5 Then DrawSheathBackSkirt(BSideWaist, BHip)
        If udtStyle.Casing Then
            DrawBackWaistCasing(BChest)
        End If
        'style name text
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        'Yoke text
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = P0.Y - 0.25
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)
        ' The back body takes the offset from GetSeparatePiecesBackOffset; the back yoke uses the
        ' same X with Y 4.0, and that X is stored in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        dpP0.Y = 4.0
        SeparatePieces(132, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
End Module
