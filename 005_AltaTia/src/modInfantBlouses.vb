''' <summary>
''' Drafts infant pattern pieces into the active CAD drawing: blouse, sundress or playsuit,
''' pillowcase dress, bunting and dolman. Fronts go on layer 100, backs on layer 104 and sundress
''' straps on layer 143. Each front routine works out chest width, armhole depth and finished length
''' from udtMeas and udtSetting, draws its outline, adds seams when SeamAll is positive and labels
''' the piece. The blouse, sundress, bunting and dolman fronts then call their matching back
''' routine. The Private fields are scratch state shared by these calls: back routines read values
''' the front left behind, such as BackFinLength, HemAllowance, Depth, FChest and the global
''' gdFShLth, so each back must run after its front. X runs from 0 at the centre-front line toward
''' -gdBodyWidth at centre back, and finished lengths are stored as negative Y values below 0.
''' </summary>
Module modInfantBlouses
    Private CfNeckPt As Point2d
    Private CbNeckPt As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private CbAtNeck As Double
    Private CfAtNeck As Double
    Private Chest As Double
    Private MidSideseam As Point2d
    Private MidUnderarm As Point2d
    Private DartPoint As Point2d
    Private TopWristPt As Point2d
    Private BottomWristPt As Point2d
    Private BTopWristPt As Point2d
    Private BBottomWristPt As Point2d
    Private SideWaist As Point2d
    Private SideHem As Point2d
    Private Distance As Double
    Private BSideseamLength As Double
    Private BSideWaist As Point2d
    Private FExtension As Double
    Private BExtension As Double
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private CfHem As Point2d
    Private CbHem As Point2d
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private Ff As Double
    Private FSw As Double
    ''' <summary>
    ''' Height taken off udtMeas.Cf to place the armhole depth; most routines store udtMeas.Cb *
    ''' 0.44 here, but the bunting routines store Cf - Cb * 0.44 and use it only to place labels.
    ''' </summary>
    Private Depth As Double
    Private FChest As Double
    Private BChest As Double
    Private FWaist As Double
    Private BWaist As Double
    Private FHip As Double
    Private BHip As Double
    Private FShHt As Double
    Private FArmDepth As Point2d
    Private BArmDepth As Point2d
    Private ArmscyeTop As Point2d
    Private UArmMid As Point2d
    Private LArmMid As Point2d
    ''' <summary>
    ''' Bunting front length; as an Integer it rounds on assignment, so -(gdSideseam + 2) with
    ''' gdSideseam 9.5 becomes -12 under VB's round-half-to-even.
    ''' </summary>
    Private FinLength As Integer
    ''' <summary>
    ''' Extension below the hem line: SeamAll for playsuits or when a hemline treatment is set,
    ''' otherwise HemWidth; the sundress and pillowcase backs reuse whatever the front left here.
    ''' </summary>
    Private HemAllowance As Double
    Private FShlth As Double
    Private Fb As Double
    Private Bsw As Double
    Private BShHt As Double
    Private MidShlth As Point2d
    Private YokeDepth As Double
    Private Gathers As Double
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private LegLength As Double
    ''' <summary>
    ''' Rotation in radians: DrawLappedShoulder fills it with the lapped-shoulder turn, and the
    ''' dolman routines set 3 or 10 degrees.
    ''' </summary>
    Private dAngle As Double
    ''' <summary>
    ''' Receives gActiveCAD.Last's return when the just-drawn centre line's handle is fetched into
    ''' glEHandle0 for SetMirrorLineXData.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Integer lengths, so a fractional setting rounds when negated and stored, for example -10.5
    ''' becomes -10.
    ''' </summary>
    Private FrontFinLength As Integer
    Private BackFinLength As Integer
    Private Cb As Double
    Private FSideWaist As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private MidBNeck As Point2d
    Private MidFNeck As Point2d
    Private MidFNeck2 As Point2d
    ''' <summary>
    ''' Height of the casing band drawn above the pillowcase neck edge; its fold marking goes at
    ''' half this height.
    ''' </summary>
    Private dCasing As Double = 1
    Private P6 As Point2d

    ''' <summary>
    ''' Draws the blouse front and then the back through InfantBlouseBack; because the back has no
    ''' handler of its own, this Try reports errors from either piece under this method's name.
    ''' </summary>
    Friend Sub InfantBlouseFront()
        Try
            GetFrontChestHip(FChest, FHip)
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            ' Armhole depth sits Depth plus Armdrop below udtMeas.Cf; for example Cf 9, Cb 10 and
            ' Armdrop 0.5 give 9 - 4.4 - 0.5 = 4.1.
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            ' GetInfantFinishedLength is given the arm-depth point together with the length and
            ' hem fields that DrawNecklineFront uses next.
            GetInfantFinishedLength(FArmDepth, FrontFinLength, BackFinLength, HemAllowance)
            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
            ' Neck and shoulder are copied from the globals only after DrawNecklineFront, so they
            ' hold whatever that call left in gdpFNeckPt and gdpFShldPt.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength first raises the shoulder 0.25 and then moves it along the
            ' neck–shoulder line by the negated setting; at zero or below, the raise is skipped.
            If udtsetting.ShoulderLength > 0.0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtsetting.ShoulderLength, ShoulderPt)
            ' gdFShLth holds the final front shoulder length; InfantBlouseBack places the back
            ' shoulder this far from the back neck so the two shoulder seams match.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            If udtStyle.LappedShoulder Then
                DrawMarkings(NeckPt, ShoulderPt)
                DrawFrontLappedShoulder()
            Else
                DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
            End If
            'Calculate points from which to draw the Armhole with arcs
            UArmMid.X = ShoulderPt.X + 0.125
            ' UArmMid sits 0.125 right of and 0.75 below the shoulder point.
            UArmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' ArmscyeTop lies halfway between shoulder height and arm depth, shifted by
            ' FChestLevel; shoulder Y 12 and arm depth Y 4.1 give 12 - 3.95 = 8.05 before the
            ' shift. Its X is FChestWidth left of a point 0.25 right of UArmMid.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UArmMid, ArmscyeTop, ArmscyeTop)
            ' Crawler gets a curved hem, and Yoked Dress gets a straight sheath plus a gathered or
            ' circle skirt chosen by LStyle. Every other style chooses its skirt by HemlineSweep,
            ' and sweep values other than 1 or 2 draw no skirt.
            Select Case udtStyleText.UStyle
                Case "Crawler"
                    InfantCurvedHemShapeFront(FrontFinLength, FArmDepth)
                Case "Yoked Dress"
                    InfantSheathStraightSkirtFront(FArmDepth)
                    Select Case udtStyleText.LStyle
                        Case "Gathered"
                            InfantGatheredSkirt()
                        Case "Circle"
                            InfantCircleSkirt()
                    End Select
                Case Else
                    Select Case udtStyle.HemlineSweep
                        Case 1
                            InfantSheathStraightSkirtFront(FArmDepth)
                        Case 2
                            InfantSheathFlaredSkirtFront(FArmDepth)
                    End Select

            End Select
            ' Seams are added only once the whole outline exists, so the skirt lines are included.
            If udtSetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            ' Label anchor at two thirds of the chest width from centre front, at arm-depth
            ' height; FChest 6 puts it at X -4.
            dpP0.X = -FChest / 1.5
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Select Case udtStyleText.UStyle
                Case "Yoked Dress"
                    DrawText(dpP0, 100)
                Case Else
                    DrawStyleText(dpP0, 100)
            End Select
            ' The back must follow the front because it reads gdFShLth, and the lapped shoulder
            ' also reads FChest and Depth set here.
            InfantBlouseBack()

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back blouse piece, measured from centre back at X = -gdBodyWidth; its arm depth matches the
    ''' front formula, so both side seams start at the same height.
    ''' </summary>
    Friend Sub InfantBlouseBack()
        GetBackChestHip(BChest, BHip)
        Depth = udtMeas.Cb * 0.44
        ' The chest edge lies BChest right of centre back; gdBodyWidth 14 and BChest 6.5 give X
        ' -7.5.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        GetInfantFinishedLength(BArmDepth, FrontFinLength, BackFinLength, HemAllowance)
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
        ' Layer and colour are set again after the neckline call, so the remaining lines land on
        ' layer 104.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' Moves the back shoulder point to lie gdFShLth from the back neck, the front shoulder
        ' length measured in InfantBlouseFront.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        If udtStyle.LappedShoulder Then
            DrawMarkings(NeckPt, ShoulderPt)
            DrawBackLappedShoulder(NeckPt, ShoulderPt)
        Else
            DrawBackShoulderLine(NeckPt, ShoulderPt)
        End If
        'Calculate points from which to draw the Armhole with arcs
        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel
        DrawBackArmhole(NeckPt, ShoulderPt, BChest, BArmDepth, UArmMid, ArmscyeTop)
        Select Case udtStyleText.UStyle
            Case "Crawler"
                ' With lengths stored as negative Y, BackFinLength + 3 is 3 nearer 0 than the back
                ' length; for example -20 becomes -17.
                InfantCurvedHemShapeBack(BackFinLength + 3, BArmDepth)
            Case Else
                Select Case udtStyle.HemlineSweep
                    Case 1
                        InfantSheathStraightSkirtBack(BArmDepth)
                    Case 2
                        InfantSheathFlaredSkirtBack(BArmDepth)
                End Select
        End Select

        If udtsetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)
        dpP0.X = -gdBodyWidth + 1
        dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        ' SeparatePieces shifts layer 104 by dpP0: One Piece Dress moves it 3 × HemFlare left,
        ' other styles by the arm-depth X, and gdBackXOffset keeps that shift.
        Select Case udtStyleText.UStyle
            Case "One Piece Dress"
                dpP0.X = -udtSetting.HemFlare * 3
                dpP0.Y = 0.0#
            Case Else
                dpP0.X = BArmDepth.X
                dpP0.Y = 0
        End Select
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws nothing; it returns through dAngle the turn that carries the front shoulder region
    ''' onto the back. The ByRef parameter shadows the field, and callers pass the field itself, so
    ''' the result lands there. The module dpP0 is overwritten.
    ''' </summary>
    Friend Sub DrawLappedShoulder(ByRef dAngle As Double)
        Dim gdPAngle As Double
        Dim gdAngle As Double

        dpP0.X = gdpFNeckPt.X - 2
        dpP0.Y = gdpFNeckPt.Y
        ' Angle at the front neck between a point 2 to its left and the front shoulder.
        gdPAngle = CalcAngle(gdpFNeckPt, dpP0, gdpFShldPt)

        dpP0.X = gdpBNeckPt.X + 2
        dpP0.Y = gdpBNeckPt.Y
        ' Angle at the back neck between the back shoulder and a point 2 to its right.
        gdAngle = CalcAngle(gdpBNeckPt, gdpBShldPt, dpP0)
        ' The two angles are added to DEG2RAD(180), so CalcAngle's results are combined in
        ' radians.
        dAngle = DEG2RAD(180) + gdPAngle + gdAngle
    End Sub

    ''' <summary>
    ''' Redraws the front armhole's top onto the back piece for a lapped shoulder. It uses FChest
    ''' and Depth left by InfantBlouseFront, so it is only valid after that routine has set them.
    ''' </summary>
    Friend Sub DrawBackLappedShoulder(ByVal BNeckPt As Point2d, ByVal BShoulderPt As Point2d)
        Dim dpP1 As Point2d
        Dim dpP2 As Point2d
        Dim dpP4 As Point2d
        Dim dpPOffset As Point2d

        ' Start from the front shoulder, a point 0.75 below it and the front arm-depth point.
        dpP2.X = gdpFShldPt.X
        dpP2.Y = gdpFShldPt.Y
        dpP1.X = gdpFShldPt.X
        dpP1.Y = gdpFShldPt.Y - 0.75

        dpP4.X = -FChest
        dpP4.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        ' Math.Abs fixes the direction of the shift: both points move left and down by the size of
        ' the gap between the front and back shoulders, whatever the shoulders' relative
        ' positions.
        dpPOffset.X = Math.Abs(dpP2.X - BShoulderPt.X)
        dpPOffset.Y = Math.Abs(BShoulderPt.Y - dpP2.Y)
        dpP1.X = dpP1.X - dpPOffset.X
        dpP1.Y = dpP1.Y - dpPOffset.Y
        dpP4.X = dpP4.X - dpPOffset.X
        dpP4.Y = dpP4.Y - dpPOffset.Y

        DrawLappedShoulder(dAngle)

        ' Each LinePt reuses the point's own distance from BShoulderPt with the angle -dAngle, so
        ' only its direction about the back shoulder changes.
        LegLength = LINELENGTH(BShoulderPt, dpP1)
        LinePt(BShoulderPt, dpP1, LegLength, -dAngle, dpP1)
        LegLength = LINELENGTH(BShoulderPt, dpP4)
        LinePt(BShoulderPt, dpP4, LegLength, -dAngle, dpP4)
        ' P0 and P1 come from LocatePtArc on the turned curve at gdFArmLength / 3 and 0.25 less;
        ' gdFArmLength 6 gives 2 and 1.75.
        LocatePtArc(BShoulderPt, dpP1, dpP4, gdFArmLength / 3, P0)
        LocatePtArc(BShoulderPt, dpP1, dpP4, gdFArmLength / 3 - 0.25, P1)
        AddArcBP(BShoulderPt, P1, P0)
        ' The neck arc bulges through a point 0.25 right of and above the back neck and ends at
        ' the same P0, closing the lap.
        dpP0.X = BNeckPt.X + 0.25
        dpP0.Y = BNeckPt.Y + 0.25
        AddArcBP(BNeckPt, dpP0, P0)
    End Sub

    ''' <summary>
    ''' Mirror of DrawBackLappedShoulder for the front: it starts from the back shoulder and back
    ''' arm depth, shifts right and down by the shoulder gap, and turns by +dAngle about the front
    ''' shoulder. It reads Depth from InfantBlouseFront.
    ''' </summary>
    Friend Sub DrawFrontLappedShoulder()
        Dim dpP1 As Point2d
        Dim dpP2 As Point2d
        Dim dpP3 As Point2d
        Dim dpP4 As Point2d
        Dim dpPOffset As Point2d

        dpP2.X = gdpFShldPt.X
        dpP2.Y = gdpFShldPt.Y
        dpP3.X = gdpBShldPt.X
        dpP3.Y = gdpBShldPt.Y
        dpP1.X = gdpBShldPt.X
        dpP1.Y = gdpBShldPt.Y - 0.75

        GetBackChestHip(BChest, BHip)
        dpP4.X = -(gdBodyWidth - BChest)
        dpP4.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        dpPOffset.X = Math.Abs(dpP2.X - dpP3.X)
        dpPOffset.Y = Math.Abs(dpP3.Y - dpP2.Y)
        dpP1.X = dpP1.X + dpPOffset.X
        dpP1.Y = dpP1.Y - dpPOffset.Y
        dpP4.X = dpP4.X + dpPOffset.X
        dpP4.Y = dpP4.Y - dpPOffset.Y

        DrawLappedShoulder(dAngle)

        LegLength = LINELENGTH(dpP2, dpP1)
        LinePt(dpP2, dpP1, LegLength, dAngle, dpP1)
        ' Measuring from gdpFShldPt gives the same length as from dpP2, which was copied from it.
        LegLength = LINELENGTH(gdpFShldPt, dpP4)
        LinePt(dpP2, dpP4, LegLength, dAngle, dpP4)
        LocatePtArc(dpP2, dpP1, dpP4, gdFArmLength / 3, P0)
        LocatePtArc(dpP2, dpP1, dpP4, gdFArmLength / 3 - 0.25, P1)
        AddArcBP(dpP2, P1, P0)

        dpP0.X = gdpFNeckPt.X - 0.25
        dpP0.Y = gdpFNeckPt.Y + 0.25
        AddArcBP(gdpFNeckPt, dpP0, P0)

    End Sub

    ''' <summary>
    ''' Sleeveless sundress or playsuit front with a straight neck edge and an arc armhole; it then
    ''' draws the back and a pair of straps.
    ''' </summary>
    Friend Sub InfantSundressFront()
        Try
            'Set the layer and color
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            GetExtensions(FExtension, BExtension)
            Dim StrapLength As Integer
            Dim Hem As Integer
            ' Playsuit length comes from HipDepth and its hem allowance is SeamAll; other styles
            ' use FinLength, with the allowance depending on HemlineTreatment. Both are negated to
            ' lie below 0.
            Select Case udtStyleText.UStyle
                Case "Playsuit"
                    FrontFinLength = -udtsetting.HipDepth
                    BackFinLength = -udtsetting.HipDepth
                    HemAllowance = udtsetting.SeamAll
                Case Else
                    FrontFinLength = -udtsetting.FinLength
                    BackFinLength = -udtsetting.FinLength
                    If udtStyle.HemlineTreatment > 0 Then HemAllowance = udtsetting.SeamAll Else HemAllowance = udtSetting.HemWidth

            End Select

            GetFrontChestHip(FChest, FHip)
            Depth = udtMeas.Cb * 0.44
            CfNeckPt.X = 0.0#
            ' Straight neck edge halfway between udtMeas.Cf and the arm depth; Cf 9 and Depth 4.4
            ' give Y 6.8 with arm depth at 4.6. Unlike the blouse, no Armdrop is subtracted.
            CfNeckPt.Y = udtMeas.Cf - (Depth / 2)
            ' The straight top edge stops 1.5 short of the chest width, and the armhole arc takes
            ' it down to FArmDepth.
            UArmMid.X = -(FChest - 1.5)
            UArmMid.Y = CfNeckPt.Y
            CfHem.X = 0.0#
            CfHem.Y = FrontFinLength
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth

            ' Closures 0 and 6 draw a mirrored fold line, except for Playsuit, which draws a plain
            ' line. Closure 3 draws a plain line with hem seams, and closure 1 adds a
            ' FExtension-wide extension. Any other closure draws no centre-front line.
            Select Case udtStyle.UClosure
                Case 0, 6
                    Select Case udtStyleText.UStyle
                        Case "Playsuit"
                            AddLineBP(CfNeckPt, CfHem)
                        Case Else
                            DrawCF(CfNeckPt, CfHem)
                            ' The handle of the centre-front line just drawn is tagged as the
                            ' mirror line.
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)
                            ' Extends the centre-front line SeamAll above the neck and
                            ' HemAllowance below the hem, so it reaches the cut edge.
                            If udtsetting.SeamAll > 0.0 Then
                                dpP1.X = CfNeckPt.X
                                dpP1.Y = CfNeckPt.Y + udtsetting.SeamAll
                                DrawCF(CfNeckPt, dpP1)
                                dpP1.X = CfHem.X
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawCF(CfHem, dpP1)
                            End If
                    End Select
                Case 3
                    AddLineBP(CfNeckPt, CfHem)
                    Select Case udtStyleText.UStyle
                        Case "Playsuit"
                        Case Else
                            If udtsetting.SeamAll > 0.0 Then
                                dpP0.X = CfHem.X
                                dpP0.Y = CfHem.Y - HemAllowance
                                ' The hem seam runs out to FExtension + SeamAll even though this
                                ' case draws no extension outline.
                                dpP1.X = FExtension + udtsetting.SeamAll
                                dpP1.Y = CfHem.Y - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                                dpP0.X = FExtension + udtsetting.SeamAll
                                dpP0.Y = FrontFinLength
                                dpP1.X = FExtension + udtsetting.SeamAll
                                dpP1.Y = FrontFinLength - HemAllowance
                                DrawHemlineSeam(dpP0, dpP1)
                            End If
                    End Select


                Case 1
                    DrawCF(CfNeckPt, CfHem)
                    ' gdFinCFLength keeps the finished centre-front length from neck to hem.
                    gdFinCFLength = LINELENGTH(CfNeckPt, CfHem)
                    dpP0.X = FExtension
                    dpP0.Y = CfNeckPt.Y
                    dpP1.X = FExtension
                    dpP1.Y = FrontFinLength
                    AddLineBP(dpP0, dpP1)
                    dpP1.X = FExtension
                    dpP1.Y = CfNeckPt.Y
                    AddLineBP(CfNeckPt, dpP1)
                    dpP1.X = FExtension
                    dpP1.Y = FrontFinLength
                    DrawHemline(CfHem, dpP1)
                    If udtsetting.SeamAll > 0.0 Then
                        dpP0.X = CfHem.X
                        dpP0.Y = FrontFinLength - HemAllowance
                        dpP1.X = FExtension + udtsetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                        dpP0.X = FExtension + udtsetting.SeamAll
                        dpP0.Y = FrontFinLength
                        dpP1.X = FExtension + udtsetting.SeamAll
                        dpP1.Y = FrontFinLength - HemAllowance
                        DrawHemlineSeam(dpP0, dpP1)
                    End If
            End Select
            AddLineBP(CfNeckPt, UArmMid)
            dpP1.X = UArmMid.X
            dpP1.Y = UArmMid.Y - 0.25
            ' The arc bulges through a point 0.25 below UArmMid, and its length is kept in
            ' gdFArmLength.
            AddArcBP(UArmMid, dpP1, FArmDepth)
            gdFArmLength = LENGTHOFARC(UArmMid, dpP1, FArmDepth)
            'Draw the Bottom
            Select Case udtStyleText.UStyle
                ' Playsuit side seam drops straight from the arm depth to the finished length;
                ' other styles draw their skirt by HemlineSweep.
                Case "Playsuit"
                    FSideHem.X = FArmDepth.X
                    FSideHem.Y = FrontFinLength
                    AddLineBP(FArmDepth, FSideHem)
                Case Else
                    Select Case udtStyle.HemlineSweep
                        Case 1
                            InfantSheathStraightSkirtFront(FArmDepth)
                        Case 2
                            InfantSheathFlaredSkirtFront(FArmDepth)

                    End Select
            End Select

            If udtsetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            ' Hem is an Integer, so udtMeas.Cf * 2 rounds; Cf 8.3 gives 17. It becomes the strap
            ' length after the back is drawn.
            Hem = udtMeas.Cf * 2

            ' The back reads BackFinLength and HemAllowance set above.
            InfantSundressBack()

            StrapLength = Hem
            InfantSundressStraps(StrapLength)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Sundress back from centre back at -gdBodyWidth; it reuses BackFinLength and HemAllowance
    ''' from InfantSundressFront rather than computing them.
    ''' </summary>
    Friend Sub InfantSundressBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetExtensions(FExtension, BExtension)
        GetBackChestHip(BChest, BHip)
        Depth = udtMeas.Cb * 0.44
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cf - (Depth / 2)
        UArmMid.X = -(gdBodyWidth - (BChest - 1.5))
        UArmMid.Y = CbNeckPt.Y

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        ' Closure 6 gives the back a BExtension-wide extension to the left. Other closures draw a
        ' centre-back line, mirrored unless CbBoxPleat is set, or a plain line for Playsuit.
        Select Case udtStyle.UClosure
            Case 6
                DrawCB(CbNeckPt, CbHem)
                gdFinCBLength = LINELENGTH(CbNeckPt, CbHem)
                dpP1.X = CbHem.X - BExtension
                dpP1.Y = CbHem.Y
                DrawHemline(CbHem, dpP1)
                dpP0.X = CbNeckPt.X - BExtension
                dpP0.Y = CbNeckPt.Y
                dpP1.X = CbHem.X - BExtension
                dpP1.Y = CbHem.Y
                AddLineBP(dpP0, dpP1)
                dpP1.X = CbNeckPt.X - BExtension
                dpP1.Y = CbNeckPt.Y
                AddLineBP(CbNeckPt, dpP1)
                ' Layer and colour are restored after the hem and extension lines are drawn.
                gActiveCAD.SetLayer(-1, 104)
                gActiveCAD.SetColor(-1, colUBack)
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Playsuit"
                        AddLineBP(CbNeckPt, CbHem)
                    Case Else
                        DrawCB(CbNeckPt, CbHem)
                        If udtStyle.CbBoxPleat = False Then
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            SetMirrorLineXData(glEHandle0)
                        End If
                        If udtsetting.SeamAll > 0.0 Then
                            dpP1.X = CbNeckPt.X
                            dpP1.Y = CbNeckPt.Y + udtsetting.SeamAll
                            DrawCB(CbNeckPt, dpP1)
                            dpP1.X = CbHem.X
                            dpP1.Y = CbHem.Y - HemAllowance
                            DrawCB(CbHem, dpP1)
                        End If
                End Select
        End Select


        AddLineBP(CbNeckPt, UArmMid)
        dpP1.X = UArmMid.X
        dpP1.Y = UArmMid.Y - 0.25
        AddArcBP(UArmMid, dpP1, BArmDepth)
        gdBArmLength = LENGTHOFARC(UArmMid, dpP1, BArmDepth)
        'Draw the Bottom
        Select Case udtStyleText.UStyle
            Case "Playsuit"
                BSideHem.X = BArmDepth.X
                BSideHem.Y = BackFinLength
                AddLineBP(BArmDepth, BSideHem)
            Case Else
                Select Case udtStyle.HemlineSweep
                    Case 1
                        InfantSheathStraightSkirtBack(BArmDepth)
                    Case 2
                        InfantSheathFlaredSkirtBack(BArmDepth)

                End Select
        End Select
        If udtsetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        ' Back is shifted left by BChest for a straight sweep or 4 × HemFlare for a flared one;
        ' for other sweep values dpP0 still holds the label position set above.
        Select Case udtStyle.HemlineSweep
            Case 1
                dpP0.X = -BChest
                dpP0.Y = 0.0#
            Case 2
                dpP0.X = -udtSetting.HemFlare * 4
                dpP0.Y = 0.0#
        End Select
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Draws one strap as a StrapLength × 1 rectangle running left from X 0, with a seam rectangle
    ''' SeamAll outside it, and moves layer 143 clear of the bodice.
    ''' </summary>
    Friend Sub InfantSundressStraps(ByVal StrapLength As Integer)
        Dim StrapWidth As Double
        gActiveCAD.SetLayer(-1, 143)
        gActiveCAD.SetColor(-1, colStraps)

        StrapWidth = 1
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = StrapWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = -StrapLength
        dpP0.Y = 0
        dpP1.X = -StrapLength
        dpP1.Y = StrapWidth
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = 0
        dpP1.X = -StrapLength
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0
        dpP0.Y = StrapWidth
        dpP1.X = -StrapLength
        dpP1.Y = StrapWidth
        AddLineBP(dpP0, dpP1)

        ' Seam outline offset SeamAll on every side; StrapLength 18 and SeamAll 0.5 give corners
        ' (0.5, -0.5) and (-18.5, 1.5). When SeamAll is 0 it lies on the stitch lines.
        dpP0.X = udtsetting.SeamAll
        dpP0.Y = -udtsetting.SeamAll
        dpP1.X = udtsetting.SeamAll
        dpP1.Y = StrapWidth + udtsetting.SeamAll
        AddLineBP(dpP0, dpP1)
        dpP0.X = -StrapLength - udtsetting.SeamAll
        dpP0.Y = -udtsetting.SeamAll
        dpP1.X = -StrapLength - udtsetting.SeamAll
        dpP1.Y = StrapWidth + udtsetting.SeamAll
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtsetting.SeamAll
        dpP0.Y = -udtsetting.SeamAll
        dpP1.X = -StrapLength - udtsetting.SeamAll
        dpP1.Y = -udtsetting.SeamAll
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtsetting.SeamAll
        dpP0.Y = StrapWidth + udtsetting.SeamAll
        dpP1.X = -StrapLength - udtsetting.SeamAll
        dpP1.Y = StrapWidth + udtsetting.SeamAll
        AddLineBP(dpP0, dpP1)

        ' Label at the strap's midpoint, 0.5 up, inside the 1-wide strip.
        dpP0.X = -StrapLength / 2
        dpP0.Y = 0.5
        gsPieceName = "Straps"
        DrawText(dpP0, 143)
        dpP0.X = 0
        ' Straps are moved up by udtMeas.Cf + 3.
        dpP0.Y = udtMeas.Cf + 3
        SeparatePieces(143, dpP0)

    End Sub


    ''' <summary>
    ''' Pillowcase dress front: the sundress block widened by a third, with a casing band above the
    ''' neck edge instead of straps. It sets both finished lengths for PillowCaseDressBack.
    ''' </summary>
    Friend Sub PillowCaseDressFront()

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            GetFrontChestHip(FChest, FHip)
            ' One third wider than the fitted front, so FChest 6 becomes 8 and Chest 6.5.
            FChest = FChest + FChest / 3
            FrontFinLength = -udtsetting.FinLength
            BackFinLength = -udtsetting.FinLength
            If udtStyle.HemlineTreatment > 0 Then HemAllowance = udtsetting.SeamAll Else HemAllowance = udtSetting.HemWidth

            Depth = udtMeas.Cb * 0.44
            Chest = FChest - 1.5
            'Establish the necessary points for the front
            CfNeckPt.X = 0.0#
            CfNeckPt.Y = udtMeas.Cf - (Depth / 2)
            UArmMid.X = -Chest
            UArmMid.Y = CfNeckPt.Y

            CfHem.X = 0.0#
            CfHem.Y = FrontFinLength
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth
            dpP1.X = CfNeckPt.X
            ' The centre-front line runs up through the casing and its seam allowance.
            dpP1.Y = CfNeckPt.Y + dCasing + udtsetting.SeamAll
            DrawCF(CfNeckPt, dpP1)
            dpP0.X = CfNeckPt.X
            ' Top edge of the casing, dCasing above the neck edge.
            dpP0.Y = CfNeckPt.Y + dCasing
            dpP1.X = UArmMid.X
            dpP1.Y = CfNeckPt.Y + dCasing
            AddLineBP(dpP0, dpP1)
            dpP0.X = CfNeckPt.X
            ' Fold marking at half the casing height.
            dpP0.Y = CfNeckPt.Y + dCasing / 2
            dpP1.X = UArmMid.X
            dpP1.Y = dpP0.Y
            DrawMarkings(dpP0, dpP1)
            ' Closes the casing's side at the armhole end.
            dpP0.X = UArmMid.X
            dpP0.Y = CfNeckPt.Y
            dpP1.X = UArmMid.X
            dpP1.Y = CfNeckPt.Y + dCasing
            AddLineBP(dpP0, dpP1)
            DrawCF(CfNeckPt, CfHem)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)
            If udtsetting.SeamAll > 0.0 Then
                dpP1.X = CfHem.X
                dpP1.Y = CfHem.Y - HemAllowance
                DrawCF(CfHem, dpP1)
            End If

            ' The neck edge becomes a marking because the casing top is now the cut edge.
            DrawMarkings(CfNeckPt, UArmMid)
            dpP0.X = -Chest
            dpP0.Y = CfNeckPt.Y
            dpP1.X = UArmMid.X
            dpP1.Y = UArmMid.Y - 0.25
            AddArcBP(UArmMid, dpP1, FArmDepth)
            gdFArmLength = LENGTHOFARC(UArmMid, dpP1, FArmDepth)
            Select Case udtStyle.HemlineSweep
                Case 1
                    InfantSheathStraightSkirtFront(FArmDepth)
                Case 2
                    InfantSheathFlaredSkirtFront(FArmDepth)
            End Select

            If udtsetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Pillowcase back; it relies on BackFinLength and HemAllowance from PillowCaseDressFront, so
    ''' that routine must run first. It widens BChest by a third in the same way.
    ''' </summary>
    Friend Sub PillowCaseDressBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetBackChestHip(BChest, BHip)
        BChest = BChest + BChest / 3
        Chest = BChest - 1.5
        Depth = udtMeas.Cb * 0.44
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = udtMeas.Cf - (Depth / 2)
        UArmMid.X = -(gdBodyWidth - Chest)

        UArmMid.Y = CbNeckPt.Y

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth
        CbHem.X = -gdBodyWidth
        CbHem.Y = BackFinLength
        ' The neck and casing extension uses dCasing + SeamAll and is drawn whether or not SeamAll
        ' is positive.
        dpP1.X = CbNeckPt.X
        dpP1.Y = CbNeckPt.Y + dCasing + udtsetting.SeamAll
        DrawCB(CbNeckPt, dpP1)
        dpP0.X = CbNeckPt.X
        dpP0.Y = CbNeckPt.Y + dCasing
        dpP1.X = UArmMid.X
        dpP1.Y = CbNeckPt.Y + dCasing
        AddLineBP(dpP0, dpP1)
        dpP0.X = CbNeckPt.X
        dpP0.Y = CbNeckPt.Y + dCasing / 2
        dpP1.X = UArmMid.X
        dpP1.Y = dpP0.Y
        DrawMarkings(dpP0, dpP1)
        dpP1.X = UArmMid.X
        dpP1.Y = CbNeckPt.Y + dCasing
        AddLineBP(UArmMid, dpP1)
        DrawCB(CbNeckPt, CbHem)
        If udtStyle.CbBoxPleat = False Then
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)
        End If
        If udtsetting.SeamAll > 0.0 Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = Depth + CbAtNeck
            dpP1.X = -gdBodyWidth
            dpP1.Y = Depth + CbAtNeck + udtsetting.SeamAll
            ' Only the hem end of the centre-back line gets its allowance inside this block.
            dpP1.X = CbHem.X
            dpP1.Y = CbHem.Y - HemAllowance
            DrawCB(CbHem, dpP1)
        End If
        DrawMarkings(CbNeckPt, UArmMid)
        dpP1.X = UArmMid.X
        dpP1.Y = UArmMid.Y - 0.25
        AddArcBP(UArmMid, dpP1, BArmDepth)
        gdBArmLength = LENGTHOFARC(UArmMid, dpP1, BArmDepth)
        Select Case udtStyle.HemlineSweep
            Case 1
                InfantSheathStraightSkirtBack(BArmDepth)
            Case 2
                InfantSheathFlaredSkirtBack(BArmDepth)
        End Select

        If udtsetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        Select Case udtStyle.HemlineSweep
            Case 1
                dpP0.X = -BChest
                dpP0.Y = 0.0#
            Case 2
                dpP0.X = -udtSetting.HemFlare * 4
                dpP0.Y = 0.0#
        End Select
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
        ' Integer length, so 19 / 2 + 10 = 19.5 rounds to even, giving 20.
        Dim StrapLength As Integer = udtMeas.ChestCir / 2 + 10
        InfantSundressStraps(StrapLength)

    End Sub

    ''' <summary>
    ''' Bunting front made of straight lines only. The shoulder is extended and raised, and a single
    ''' slanted line runs from the shoulder to a point found on Y = 0 and continued to the hem.
    ''' </summary>
    Friend Sub BuntingFront()
        Try
            ' Quarter of chest plus ease, so ChestCir 20 and ChestEase 4 give 6.
            FHip = (udtMeas.ChestCir + udtsetting.ChestEase) / 4
            FinLength = -(gdSideseam + 2)
            HemAllowance = udtsetting.SeamAll
            SideHem.X = -FHip
            SideHem.Y = FinLength
            DrawNecklineFront(FinLength, HemAllowance, 100, colUFront)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            'Equalize the two shoulder lengths
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' The shoulder point is moved along the neck–shoulder direction by -2, then P0 is
            ' found a further -0.5 along it and raised by 1.
            Locate(ShoulderPt, NeckPt, -2, ShoulderPt)
            Locate(ShoulderPt, NeckPt, -0.5, P0)
            P0.Y = P0.Y + 1
            AddLineBP(NeckPt, P0)
            ' gdFShLth holds this front shoulder length for BuntingBack.
            gdFShLth = LINELENGTH(NeckPt, P0)
            'Find the Sidewaist Point
            dpP0.X = 0.0#
            dpP0.Y = 0.0#
            dpP1.X = -20.0#
            dpP1.Y = 0.0#
            ' SideWaist is where the line from ShoulderPt to SideHem crosses the Y = 0 line
            ' between X 0 and -20, then moved along that line by -2.
            FindInt(dpP0, dpP1, ShoulderPt, SideHem, SideWaist)
            Locate(SideWaist, SideHem, -2, SideWaist)
            AddLineBP(SideWaist, SideHem)
            Locate(P0, NeckPt, 0.5, P1)
            LinePt(P0, P1, 0.5, -gdRAngle, P1)
            ' The slanted edge from the shoulder end to SideWaist forms the sleeve and side, and
            ' its length goes to gdFArmLength.
            AddLineBP(P0, SideWaist)
            gdFArmLength = LINELENGTH(P0, SideWaist)
            dpP0.X = 0
            dpP0.Y = FinLength
            AddLineBP(dpP0, SideHem)

            FilledRectangleMarking(SideWaist)
            ' In the bunting, Depth is the arm-depth height itself and is used only for the
            ' label's Y.
            Depth = udtMeas.Cf - udtMeas.Cb * 0.44
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            If udtsetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)

            BuntingBack()
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Bunting back, built like the front from centre back at -gdBodyWidth using gdFShLth from
    ''' BuntingFront.
    ''' </summary>
    Friend Sub BuntingBack()


        BHip = (udtMeas.ChestCir + udtsetting.ChestEase) / 4
        BackFinLength = -(gdSideseam + 2)
        HemAllowance = udtsetting.SeamAll
        Depth = udtMeas.Cf - udtMeas.Cb * 0.44
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        SideHem.X = -(gdBodyWidth - BHip)
        SideHem.Y = BackFinLength
        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' The shoulder is first set gdFShLth from the neck, then levelled to the front shoulder's
        ' height, and P0 is relocated gdFShLth along the new direction, so both length and height
        ' match the front.
        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        ShoulderPt.Y = gdpFShldPt.Y
        Locate(NeckPt, ShoulderPt, gdFShLth, P0)
        AddLineBP(gdpBNeckPt, P0)
        'Find the Sidewaist Point
        dpP0.X = -gdBodyWidth
        dpP0.Y = 0.0#
        dpP1.X = 0.0#
        dpP1.Y = 0.0#
        ' Same Y = 0 intersection as the front, scanned from centre back to X 0.
        FindInt(dpP0, dpP1, ShoulderPt, SideHem, SideWaist)
        Locate(SideWaist, SideHem, -2, SideWaist)
        AddLineBP(SideWaist, SideHem)
        Locate(P0, gdpBNeckPt, 0.5, P1)
        LinePt(P0, P1, 0.5, gdRAngle, P1)
        AddLineBP(P0, SideWaist)
        gdBArmLength = LINELENGTH(P0, SideWaist)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, SideHem)
        FilledRectangleMarking(SideWaist)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        If udtsetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)

        ' BChest is not set by either bunting routine, so the shift uses whatever value the field
        ' last held, or 0.
        dpP0.X = -(6 + Math.Abs(BChest - BHip))
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
    End Sub

    ''' <summary>
    ''' Dolman front where the sleeve is cut in one with the bodice. The shoulder is split at its
    ''' midpoint and dropped 3°, the sleeve top runs level to the wrist, and the underarm curves
    ''' into a straight sheath skirt.
    ''' </summary>
    Friend Sub InfantDolmanFront()
        Try
            HemAllowance = udtsetting.HemWidth
            FrontFinLength = -udtsetting.FinLength
            BackFinLength = -udtsetting.FinLength
            GetFrontChestHip(FChest, FHip)
            'Establish the necessary points for the front
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth
            SideWaist.X = FArmDepth.X
            SideWaist.Y = 0.0#
            DartPoint.X = -FChest / 3
            DartPoint.Y = udtMeas.Cf - udtMeas.Cf / 3
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' gdFShLth is taken before the shoulder is dropped, so the back matches the undropped
            ' length.
            gdFShLth = LINELENGTH(gdpFNeckPt, gdpFShldPt)

            DrawNecklineFront(FrontFinLength, HemAllowance, 100, colUFront)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            'Find the Midpoint of the Shoulder length
            LocateMid(gdpFNeckPt, gdpFShldPt, MidShlth)

            'Drop the Shoulder Point to evenly distribute armhole shape
            LegLength = LINELENGTH(MidShlth, gdpFShldPt)
            dAngle = DEG2RAD(3)
            ' LinePt overwrites the global gdpFShldPt with the dropped point, so later readers of
            ' it see the rotated shoulder.
            LinePt(MidShlth, gdpFShldPt, LegLength, -dAngle, gdpFShldPt)

            ' The sleeve top extends SleeveLength beyond the shoulder, then its Y is levelled to
            ' the shoulder height.
            Locate(gdpFShldPt, MidShlth, -udtsetting.SleeveLength, TopWristPt)
            TopWristPt.Y = gdpFShldPt.Y

            Locate(TopWristPt, gdpFShldPt, udtsetting.SleeveHemCir / 2, BottomWristPt)
            ' The wrist edge is half the sleeve hem circumference, set at a right angle below the
            ' top; SleeveHemCir 8 gives 4.
            LinePt(TopWristPt, BottomWristPt, udtsetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            LocateMid(FArmDepth, BottomWristPt, MidUnderarm)
            LegLength = LINELENGTH(FArmDepth, BottomWristPt)

            ' MidSideseam sits 0.25 past the midpoint, measured from the wrist; a 10-long underarm
            ' puts it 5.25 from the wrist, giving the curve its bulge.
            Locate(BottomWristPt, FArmDepth, (LegLength / 2) + 0.25, MidSideseam)
            AddLineBP(gdpFNeckPt, MidShlth)
            AddLineBP(MidShlth, gdpFShldPt)
            FilledRectangleMarking(gdpFShldPt)
            AddLineBP(gdpFShldPt, TopWristPt)
            AddLineBP(TopWristPt, BottomWristPt)
            AddLineBP(BottomWristPt, MidUnderarm)
            ' The underarm curve ends at SideWaist on Y = 0, where the skirt begins.
            AddArcBP(MidUnderarm, MidSideseam, SideWaist)
            FilledCircleMarking(MidUnderarm)
            FilledCircleMarking(SideWaist)

            InfantSheathStraightSkirtFront(SideWaist)
            If udtsetting.SeamAll > 0.0 Then AddSeams(100, colUFront, True)
            dpP0.X = gdpFShldPt.X
            dpP0.Y = Depth + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            InfantDolmanBack()
        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(st, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Dolman back, mirroring the front with the opposite rotation signs; it uses gdFShLth from
    ''' InfantDolmanFront for the shoulder length.
    ''' </summary>
    Friend Sub InfantDolmanBack()
        HemAllowance = udtsetting.HemWidth
        BackFinLength = -udtsetting.FinLength
        GetBackChestHip(BChest, BHip)
        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth
        BSideWaist.X = BArmDepth.X
        BSideWaist.Y = 0.0#
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Locate(gdpBNeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        LocateMid(gdpBNeckPt, ShoulderPt, MidShlth)
        AddLineBP(gdpBNeckPt, MidShlth)
        LegLength = LINELENGTH(MidShlth, ShoulderPt)
        ' The back shoulder drops 10° with a positive angle, against the front's -3°.
        dAngle = DEG2RAD(10)
        LinePt(MidShlth, ShoulderPt, LegLength, dAngle, ShoulderPt)
        AddLineBP(MidShlth, ShoulderPt)
        FilledRectangleMarking(ShoulderPt)

        Locate(ShoulderPt, MidShlth, -udtsetting.SleeveLength, TopWristPt)
        TopWristPt.Y = ShoulderPt.Y
        AddLineBP(ShoulderPt, TopWristPt)

        Locate(TopWristPt, ShoulderPt, udtsetting.SleeveHemCir / 2, BottomWristPt)
        LinePt(TopWristPt, BottomWristPt, udtsetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)
        AddLineBP(TopWristPt, BottomWristPt)

        LocateMid(BArmDepth, BottomWristPt, MidUnderarm)
        LegLength = LINELENGTH(BArmDepth, BottomWristPt)

        Locate(BottomWristPt, BArmDepth, (LegLength / 2) + 0.25, MidSideseam)
        AddLineBP(BottomWristPt, MidUnderarm)
        AddArcBP(MidUnderarm, MidSideseam, BSideWaist)
        FilledCircleMarking(MidUnderarm)
        FilledCircleMarking(BSideWaist)
        InfantSheathStraightSkirtBack(BSideWaist)
        If udtsetting.SeamAll > 0.0 Then AddSeams(104, colUBack, True)

        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        ' The back moves left by twice the sleeve length, so the extended sleeves of the two
        ' pieces clear each other.
        dpP0.X = -(udtSetting.SleeveLength * 2)
        dpP0.Y = 0.0#
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

End Module
