' Draws the front and back pattern pieces for several sundress variants: a sheath, a sheath cut
' off at the waist, a gathered sheath, a gathered bodice with a separate skirt, and a princess
' sheath. Points use a frame where the waist is at y = 0, y grows upward toward the neck, center
' front is x = 0 and center back is x = -gdBodyWidth. Each front routine fetches measurements from
' the dart and skirt-length helpers and draws its outline through modFunctionCalls. It then calls
' its matching back routine, except GatheredSundressFront, whose back is drawn by
' GatheredSundressBack on its own. All routines share the module-level points and lengths,
' including the scratch points dpP0 and dpP1. In the waist and gathered variants, the front stores
' gdFSideseamLength before the back reads it, so the front has to run first.
Option Strict Off
Option Explicit On

Module modSheathSundress
    ''' <summary>
    ''' Filled by modMarkings.GetLayer together with iLayerNum, then handed to the skirt routines so
    ''' they draw on the layer most recently selected.
    ''' </summary>
    Dim colLayerColor As System.Drawing.Color

    Dim BArmDepth As modStructures.Point2d 'back armscye depth
    Dim FLDartPoint As modStructures.Point2d 'Front lower dart point
    Dim BUDartPoint As modStructures.Point2d 'Back upper dart point
    Dim ArmscyeTop As modStructures.Point2d 'top point on armscye curve
    Dim ArmscyeBottom As modStructures.Point2d 'bottom point on armscye curve
    Dim ShoulderLeft As modStructures.Point2d 'left point of front shoulder dart
    Dim ShoulderRight As modStructures.Point2d 'right point of front shoulder dart
    Dim NeckPt As modStructures.Point2d 'point on neckline
    Dim ShoulderPt As modStructures.Point2d 'point on shoulder
    Dim CbNeckPt As modStructures.Point2d 'back neck point
    Dim LArmMid As modStructures.Point2d 'lower arm mid-point
    Dim UarmMid As modStructures.Point2d 'upper arm mid-point
    Dim SideDartAngle#
    Dim BackFinLength# 'length of back fin
    Dim SideFrontFinLength# 'length of side front skirt
    Dim SideBackFinLength# 'length of side back skirt
    Dim BWDart# 'back dart width
    Dim SideDartCenter As modStructures.Point2d 'side back dart center
    Dim SideDartPt As modStructures.Point2d 'side back dart point
    Dim WaistDartPt As modStructures.Point2d 'point on waistline at center of dart
    Dim WaistDartCenter As modStructures.Point2d 'point on waistline at center of dart
    Dim SideTop As modStructures.Point2d 'top of bust dart on sideseam
    Dim SideBottom As modStructures.Point2d 'bottom of bust dart on sideseam
    Dim WaistLeftDart As modStructures.Point2d 'waist at left of side bust dart
    Dim WaistRightDart As modStructures.Point2d 'waist at right of side bust dart
    Dim SideTopLength# 'length from sidetop to bustpoint
    Dim SideBottomLength# 'length from sidebottom to bustpoint
    Dim BSideWaist As modStructures.Point2d
    ''' <summary>
    ''' Scratch points reused by every routine. A back routine called from a front overwrites them,
    ''' so the front must set them again before any use after that call.
    ''' </summary>
    Dim dpP0, dpP1, dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Quarter-body widths and the chest-level height. Depth is recomputed as two thirds of the
    ''' center-front measure (Cf), for example Cf = 15 gives Depth = 10.
    ''' </summary>
    Dim FChest#, BChest#, Depth#
    Dim FWaist As Double, FSideWaist As modStructures.Point2d
    Dim FUDartPoint As modStructures.Point2d
    Dim LegLength#
    Dim Cb#
    Dim P0 As modStructures.Point2d
    ''' <summary>
    ''' Skirt length used as the hem y value. GatheredSundressBack reads it without fetching it, so
    ''' it relies on the value GatheredSundressFront left here.
    ''' </summary>
    Dim FrontFinLength#
    Dim FHip#
    Dim BHip#
    Dim dAngle#
    Dim FArmDepth As modStructures.Point2d
    Dim BustAdj#
    Dim BWaist#
    Dim HemAllowance# 'waistline hem adjustment value
    ''' <summary>
    ''' Center-front and center-back closure extensions from GetExtensions. In VB.NET both names are
    ''' Double.
    ''' </summary>
    Dim FExtension, BExtension As Double
    Dim CfNeckPt As modStructures.Point2d 'center front neck point
    Dim iLayerNum As Integer

    ''' <summary>
    ''' Draws the full-length sheath front on piece id 100, then the back, then the front label.
    ''' Side seam, upper darts, optional waist darts and skirt are delegated to the sheath helper
    ''' modules, using points computed here.
    ''' </summary>
    Friend Sub SundressSheathFront()

        ' Fills all four fin lengths by reference. FrontFinLength is then passed to the
        ' center-front closure as the lower extent of that edge.
        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                                               SideBackFinLength)
        modDartCalculations.BustCupAdjustment(BustAdj)

        modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)

        ' Produces the side bust dart legs, the side waist and the armhole point in one call. Only
        ' FArmDepth.y is overridden below; its x from this call is kept.
        modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
                                                    SideDartCenter, SideDartPt)

        ' Any neckline other than 3 or 22 is forced to 3, so the Select below can only take the
        ' boat branch or the sweetheart branch for 22.
        If modStructures.udtStyle.FNeckline <> 3 And modStructures.udtStyle.FNeckline <> 22 Then
            modStructures.udtStyle.FNeckline = 3
        End If

        ' Center-front neck height is two thirds of Cf plus 0.5 plus the neck-depth setting. For
        ' example Cf = 15 and FNeckDepth = 0 gives y = 10.5.
        CfNeckPt.x = 0
        CfNeckPt.y = modStructures.udtMeas.Cf / 3 * 2 + 0.5 + modStructures.udtSetting.FNeckDepth

        ' The armhole point sits Armdrop below the two-thirds line. For example Cf = 15 and
        ' Armdrop = 1 gives y = 9, which is below the neck point.
        FArmDepth.y = modStructures.udtMeas.Cf / 3 * 2 - modStructures.udtSetting.Armdrop

        modNecklineCalculations.GetExtensions(FExtension, BExtension)
        modNecklineClosuresFront.DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100,
                                                          modLayerConstants.colUFront)

        modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
        modMarkings.DrawBustPt(BustAdj)

        Select Case modStructures.udtStyle.FNeckline
            Case 3        'boat and halter

                ' The strap top is a segment StrapWidth wide, centered 1 unit toward the side from
                ' the bust point and 2 above the neck point. For example FUDartPoint.x = -4 and
                ' StrapWidth = 1 gives x from -4.5 to -5.5.
                dpP0.x = FUDartPoint.x - 1 + udtSetting.StrapWidth / 2
                dpP0.y = CfNeckPt.y + 2
                dpP1.x = FUDartPoint.x - 1 - udtSetting.StrapWidth / 2
                dpP1.y = CfNeckPt.y + 2
                modFunctionCalls.AddLineBP(dpP0, dpP1)

                ' The neckline runs straight from center front up to the strap's inner end, and
                ' the armhole runs from the strap's outer end down to FArmDepth.
                modFunctionCalls.AddLineBP(CfNeckPt, dpP0)

                modFunctionCalls.AddLineBP(dpP1, FArmDepth)

            Case Else       'sweetheart
                ' The second arc point sits 0.25 to the side at neck height, so the curve leaves
                ' center front level before sweeping down to the armhole.
                dpP1.x = CfNeckPt.x - 0.25
                dpP1.y = CfNeckPt.y

                modFunctionCalls.AddArcBP(CfNeckPt, dpP1, FArmDepth)
        End Select

        modSheathSideseams.DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

        ' Passes the module-level point fields by reference, so NeckPt, the shoulder and armscye
        ' points may hold values written by the dart routine afterwards.
        modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft,
                                               ShoulderRight, ArmscyeTop,
                                               ArmscyeBottom, SideDartCenter,
                                               SideDartPt, FArmDepth, FSideWaist)

        If modStructures.udtStyle.NumFTorsoDarts > 0 Then
            modSheathWaistDarts.SheathFrontWaistDarts()
        End If

        ' Garment type 5 gets no skirt and no seam allowances. Every other type draws the sheath
        ' skirt from the side waist and hip width.
        If modGlobals.giGarmentType <> 5 Then modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum, colLayerColor)

        If modGlobals.giGarmentType <> 5 And modStructures.udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(100, modLayerConstants.colUFront, True)
        End If

        ' The back is drawn before the front label because the back overwrites dpP0. The label
        ' point is set after the call, so the back's writes cannot move it.
        SundressSheathBack()

        dpP0.x = -4
        dpP0.y = FArmDepth.y

        modGlobals.gsPieceName = "Front"
        modText.DrawStyleText(dpP0, 100)

    End Sub

    ''' <summary>
    ''' Draws the sheath back on piece id 104. The side seam is sized to gdFSideseamLength, and the
    ''' piece is finished by an offset that is saved in gdBackXOffset.
    ''' </summary>
    Friend Sub SundressSheathBack()

        Dim ePt As New modStructures.Point2d

        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                                               SideBackFinLength)

        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetHip(FHip, BHip)
        modDartCalculations.GetWaist(FWaist, BWaist)

        Depth = udtMeas.Cf / 3 * 2
        ' Armhole point is the back chest width less 0.5, measured from center back. For example
        ' gdBodyWidth = 20 and BChest = 9 gives x = -(20 - 8.5) = -11.5.
        BArmDepth.x = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.y = Depth

        ' Side waist is the back hip width less 0.75, measured from center back. For example BHip
        ' = 10 gives x = -10.75 when gdBodyWidth = 20.
        BSideWaist.x = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.y = 0
        ' Locate is given the side waist, the armhole point and the front side-seam length, and
        ' writes its result back into BArmDepth. This ties the back side seam to the front's
        ' length.
        modCalculations.Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' The closure starts at center back at armhole height, so the back's top edge is level
        ' from center back to BArmDepth.
        ePt.x = -gdBodyWidth
        ePt.y = BArmDepth.y
        modNecklineCalculations.GetExtensions(FExtension, BExtension)
        modNecklineClosuresBack.DrawAlternateCenterBack(ePt, BackFinLength, BExtension, 104,
                modLayerConstants.colUBack)

        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        dpP1.x = -gdBodyWidth
        dpP1.y = BArmDepth.y
        modFunctionCalls.AddLineBP(BArmDepth, dpP1)

        ' Copies the final armhole point into the global so it remains available after this
        ' routine returns.
        modGlobals.gdpBArmDepth.x = BArmDepth.x
        modGlobals.gdpBArmDepth.y = BArmDepth.y

        modSheathSideseams.DrawSheathBackSideseam(BArmDepth, BSideWaist)

        If modStructures.udtStyle.NumBTorsoDarts > 0 Then
            modSheathWaistDarts.SheathBackWaistDarts()
        End If

        ' Type 3 draws a skirt only when ULength is 4; otherwise a straight waist line closes the
        ' piece from center back to the side. Type 5 closes the waist only when ULength is 1 and
        ' draws nothing below for other lengths. Any other type always gets the skirt.
        Select Case modGlobals.giGarmentType
            Case 3
                Select Case True
                    Case modStructures.udtStyle.ULength = 4
                        modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

                    Case Else
                        dpP0.x = -gdBodyWidth
                        dpP0.y = BSideWaist.y
                        modFunctionCalls.AddLineBP(dpP0, BSideWaist)
                End Select

            Case 5
                Select Case True
                    Case modStructures.udtStyle.ULength = 1
                        dpP0.x = -gdBodyWidth
                        dpP0.y = BSideWaist.y
                        modFunctionCalls.AddLineBP(dpP0, BSideWaist)

                End Select

            Case Else
                modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End Select

        dpP0.x = -(gdBodyWidth - 1)
        dpP0.y = BArmDepth.y

        modGlobals.gsPieceName = "Back"
        modText.DrawText(dpP0, 104)

        If modGlobals.giGarmentType <> 5 And modStructures.udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(104, modLayerConstants.colUBack, True)
        End If

        ' GetSeparatePiecesBackOffset fills dpP0 with the shift used by SeparatePieces for piece
        ' 104. Its x is kept in gdBackXOffset so other code can find where the back was moved.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)

        modMarkings.SeparatePieces(104, dpP0)

        modGlobals.gdBackXOffset = dpP0.x

    End Sub

    ''' <summary>
    ''' Draws a sheath front that stops at the waist, with the side dart closed by rotating the side
    ''' waist about the bust point. Any exception is reported through GeneralError with this
    ''' method's name, and the remaining steps, including the back, are then skipped.
    ''' </summary>
    Friend Sub SundressSheathWaistFront()
        Try
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            modDartCalculations.BustCupAdjustment(BustAdj)

            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                                               SideBackFinLength)

            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)

            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
                                                    SideDartCenter, SideDartPt)

            ' Angle at the bust point between the two dart legs. It is used below to pivot the
            ' side waist and is passed to the waist-dart and skirt routines.
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

            If modStructures.udtStyle.FNeckline <> 3 And modStructures.udtStyle.FNeckline <> 22 Then
                modStructures.udtStyle.FNeckline = 3
            End If

            CfNeckPt.x = 0
            CfNeckPt.y = modStructures.udtMeas.Cf / 3 * 2 + 0.5 + modStructures.udtSetting.FNeckDepth

            FArmDepth.y = modStructures.udtMeas.Cf / 3 * 2 - modStructures.udtSetting.Armdrop

            modNecklineCalculations.GetExtensions(FExtension, BExtension)
            modNecklineClosuresFront.DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100,
                                                          modLayerConstants.colUFront)

            modMarkings.DrawBustPt(BustAdj)

            ' Starts from a side point at the front hip width less 0.75 on the waistline. For
            ' example FHip = 10 gives (-9.25, 0).
            dpP1.x = -(FHip - 0.75)
            dpP1.y = 0
            ' LegLength keeps the distance from the bust point, so the pivoted FSideWaist stays
            ' the same distance away, turned by the negated dart angle.
            LegLength# = modCalculations.LINELENGTH(dpP1, FUDartPoint)
            modCalculations.LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, FSideWaist)

            Select Case udtStyle.FNeckline
                Case 3      'boat neck

                    dpP0.x = FUDartPoint.x - 1 + udtSetting.StrapWidth / 2
                    dpP0.y = CfNeckPt.y + 2
                    dpP1.x = FUDartPoint.x - 1 - udtSetting.StrapWidth / 2
                    dpP1.y = CfNeckPt.y + 2
                    modFunctionCalls.AddLineBP(dpP0, dpP1)

                    modFunctionCalls.AddLineBP(CfNeckPt, dpP0)

                    modFunctionCalls.AddLineBP(dpP1, FArmDepth)

                Case Else       'sweetheart
                    dpP1.x = CfNeckPt.x - 0.25
                    dpP1.y = CfNeckPt.y

                    modFunctionCalls.AddArcBP(CfNeckPt, dpP1, FArmDepth)

            End Select

            ' The side seam is a straight line here, and its length is stored for
            ' SundressSheathBack to match at the end of this routine.
            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, FSideWaist)

            ' Set before the flared skirt call, which takes the back side waist too.
            ' SundressSheathBack recomputes the same value.
            BSideWaist.x = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.y = 0

            ' HemlineSweep 2 draws the flared skirt for every garment type. Otherwise the garment
            ' type and ULength choose between a straight skirt with darts, or darts only with the
            ' waist left as the lower edge.
            If udtStyle.HemlineSweep = 2 Then
                If udtStyle.NumFTorsoDarts > 0 Then
                    modSheathWaistDarts.SheathFrontDartsForWaist(SideDartAngle)
                End If

                modSheathSkirts.SheathFlaredSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist, BSideWaist, FHip)
            Else
                ' Type 3 with ULength 4 and any type other than 3 or 5 get the straight skirt.
                ' Type 3 with other lengths and type 5 with ULength 1 get only the dress waist
                ' darts. Type 5 with any other length gets neither.
                Select Case giGarmentType
                    Case 3
                        Select Case True
                            Case udtStyle.ULength = 4

                                If udtStyle.NumFTorsoDarts > 0 Then
                                    modSheathWaistDarts.SheathFrontDartsForWaist(SideDartAngle)
                                End If

                                modSheathSkirts.SheathStraightSkirtForWaist(FUDartPoint, SideDartAngle,
                                                                            FSideWaist)

                            Case Else
                                If udtStyle.NumFTorsoDarts > 0 Then
                                    modSheathWaistDarts.SheathFrontDartsForWaistDresses(SideDartAngle, FSideWaist)
                                End If
                        End Select

                    Case 5
                        Select Case True
                            Case udtStyle.ULength = 1
                                If udtStyle.NumFTorsoDarts > 0 Then
                                    modSheathWaistDarts.SheathFrontDartsForWaistDresses(SideDartAngle, FSideWaist)
                                End If

                        End Select

                    Case Else

                        If udtStyle.NumFTorsoDarts > 0 Then
                            modSheathWaistDarts.SheathFrontDartsForWaist(SideDartAngle)
                        End If

                        modSheathSkirts.SheathStraightSkirtForWaist(FUDartPoint, SideDartAngle, FSideWaist)
                End Select
            End If

            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(100, colUFront, True)
            End If

            dpP0.x = -4
            dpP0.y = FArmDepth.y

            modGlobals.gsPieceName = "Front"
            modText.DrawStyleText(dpP0, 100)


            SundressSheathBack()

        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the gathered sheath front. The side seam keeps the length it would have with the side
    ''' dart closed, but its direction comes from the flare angle, or from the dart angle for
    ''' garment type 3. It then calls the gathered back.
    ''' </summary>
    Friend Sub SheathSundressGathersFront()
        Dim ePt As New modStructures.Point2d

        Try
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                                               SideBackFinLength)

            modDartCalculations.BustCupAdjustment(BustAdj)

            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)

            HemAllowance = modStructures.udtSetting.SeamAll
            Depth = modStructures.udtMeas.Cf / 3 * 2

            'sheath gathers
            FUDartPoint.x = -modStructures.udtMeas.BustPoint
            FUDartPoint.y = modStructures.udtMeas.Cf + 2.75 - modStructures.udtMeas.BustDepth + BustAdj

            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
                                                    SideDartCenter, SideDartPt)

            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.y = FArmDepth.y + BustAdj * 2

            modDartCalculations.CalcEmpireFrontDarts(SideBottom, FUDartPoint, FrontFinLength, FWaist, FHip,
                                                      FSideWaist)

            WaistLeftDart.y = WaistLeftDart.y - udtSetting.Blousing
            WaistRightDart.y = WaistRightDart.y - udtSetting.Blousing
            WaistDartCenter.y = WaistDartCenter.y - modStructures.udtSetting.Blousing

            ' The waist length is the distance from the left empire dart leg to the side waist,
            ' plus the absolute x of the right leg, which is its distance from center front. For
            ' example 5.2 + |-3| gives 8.2.
            gdFWaistLength = LINELENGTH(gdpEmpireFLDart, FSideWaist) + Math.Abs(gdpEmpireFRDart.x)
            HemAllowance = modStructures.udtSetting.SeamAll

            CfNeckPt.x = 0
            CfNeckPt.y = modStructures.udtMeas.Cf / 3 * 2 + 0.5 + modStructures.udtSetting.FNeckDepth

            FArmDepth.y = modStructures.udtMeas.Cf / 3 * 2 - modStructures.udtSetting.Armdrop

            modNecklineCalculations.GetExtensions(FExtension, BExtension)
            modNecklineClosuresFront.DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100,
                                                          modLayerConstants.colUFront)

            ' This variant does not force the neckline to 3 or 22, so the sweetheart arc is drawn
            ' for every value except 3.
            Select Case udtStyle.FNeckline
                Case 3 'boat neck
                    dpP0.x = FUDartPoint.x - 1 + udtSetting.StrapWidth / 2
                    dpP0.y = CfNeckPt.y + 2
                    dpP1.x = FUDartPoint.x - 1 - udtSetting.StrapWidth / 2
                    dpP1.y = CfNeckPt.y + 2
                    modFunctionCalls.AddLineBP(dpP0, dpP1)

                    modFunctionCalls.AddLineBP(CfNeckPt, dpP0)

                    modFunctionCalls.AddLineBP(dpP1, FArmDepth)

                Case Else 'sweetheart
                    dpP1.x = CfNeckPt.x - 0.25
                    dpP1.y = CfNeckPt.y

                    modFunctionCalls.AddArcBP(CfNeckPt, dpP1, FArmDepth)
            End Select

            modMarkings.DrawBustPt(BustAdj)

            ' Type 3 reuses the side-dart angle. Other types get an angle from the inch amount
            ' HemFlare * 1.3, using a vertical reference line from the origin up to Cf.
            Select Case giGarmentType
                Case 3
                    dAngle# = SideDartAngle
                Case Else
                    dpP0.x = 0
                    dpP0.y = 0
                    dpP1.x = 0
                    dpP1.y = udtMeas.Cf

                    dAngle# = modCalculations.INCHtoRAD(dpP0, dpP1, modStructures.udtSetting.HemFlare * 1.3)
            End Select

            ' The pivot target is at the armhole x and the skirt length, so both rotated points
            ' lie on the hem level around the bust point.
            dpP1.x = FArmDepth.x
            dpP1.y = FrontFinLength
            LegLength# = LINELENGTH(dpP1, FUDartPoint)
            ' P0 is the dart-closed position, and its distance from FArmDepth becomes the
            ' side-seam length that SheathSundressGathersBack later reuses.
            modCalculations.LinePt(FUDartPoint, dpP1, LegLength, -SideDartAngle, P0)
            modGlobals.gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, P0)
            modCalculations.LinePt(FUDartPoint, dpP1, LegLength, -dAngle, FSideWaist)
            ' ePt lies on the line from FArmDepth toward the flare-rotated FSideWaist at the
            ' dart-closed length. The seam therefore takes the new direction without changing its
            ' length.
            modCalculations.Locate(FArmDepth, FSideWaist, gdFSideseamLength, ePt)
            modFunctionCalls.AddLineBP(FArmDepth, ePt)

            ' The hem arc leaves center front level, 0.25 toward the side, and ends at the side
            ' seam's lower end.
            dpP0.x = 0
            dpP0.y = FrontFinLength
            dpP1.x = -0.25
            dpP1.y = FrontFinLength
            modFunctionCalls.AddArcBP(dpP0, dpP1, ePt)

            dpP0.x = FArmDepth.x + 2
            dpP0.y = FUDartPoint.y

            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, 100)

            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(100, colUFront, True)
            End If

            SheathSundressGathersBack()

        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the gathered sheath back.
    ''' </summary>
    Friend Sub SheathSundressGathersBack()

        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        ' dpP0 only receives the second output here and is overwritten below.
        modDartCalculations.GetBackDartPoint(BUDartPoint, dpP0)

        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                                               SideBackFinLength)
        Depth = modStructures.udtMeas.Cf / 3 * 2

        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)

        BSideWaist.x = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.y = 0
        BArmDepth.x = -(gdBodyWidth - BChest)
        BArmDepth.y = Depth

        ' BArmDepth is moved Armdrop along the line toward the side waist, so the armhole drops
        ' along the side seam rather than straight down.
        modCalculations.Locate(BArmDepth, BSideWaist, modStructures.udtSetting.Armdrop, BArmDepth)

        ' The waist dart legs sit half the dart width either side of the back dart point at the
        ' skirt-length height. For example x = -15 and BWDart = 1 gives -15.5 and -14.5.
        WaistLeftDart.x = BUDartPoint.x - BWDart / 2
        WaistLeftDart.y = BackFinLength

        WaistRightDart.x = BUDartPoint.x + BWDart / 2
        WaistRightDart.y = BackFinLength
        ' Back waist length is the dart position setting plus the straight distance from the right
        ' dart leg to the side waist.
        gdBWaistLength = modStructures.udtSetting.BTorsoDartPosition + modCalculations.LINELENGTH(WaistRightDart, BSideWaist)

        CbNeckPt.x = -gdBodyWidth
        CbNeckPt.y = BArmDepth.y
        modNecklineCalculations.GetExtensions(FExtension, BExtension)
        modNecklineClosuresBack.DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, 104,
                                                        modLayerConstants.colUBack)

        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        dpP0.x = -gdBodyWidth
        dpP0.y = BArmDepth.y
        modFunctionCalls.AddLineBP(dpP0, BArmDepth)

        dpP0.x = 0
        dpP0.y = 0
        dpP1.x = 0
        dpP1.y = udtMeas.Cf

        ' Angle from a five-inch amount against a vertical reference line from the origin up to
        ' Cf, used to turn the side seam outward.
        dAngle# = modCalculations.INCHtoRAD(dpP0, dpP1, 5)

        ' BSideWaist is first turned about BArmDepth at its own distance, then cut back along the
        ' new direction to gdFSideseamLength, so both side seams match in length.
        LegLength# = modCalculations.LINELENGTH(BArmDepth, BSideWaist)
        modCalculations.LinePt(BArmDepth, BSideWaist, LegLength, dAngle, BSideWaist)
        modCalculations.Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)
        modFunctionCalls.AddLineBP(BArmDepth, BSideWaist)

        ' The hem curves from the side seam into the left dart leg, then runs straight to center
        ' back. The region between the two dart legs is left open.
        dpP1.x = WaistLeftDart.x + 0.25
        dpP1.y = WaistLeftDart.y
        modFunctionCalls.AddArcBP(BSideWaist, dpP1, WaistLeftDart)

        dpP1.x = -gdBodyWidth
        dpP1.y = WaistLeftDart.y
        modFunctionCalls.AddLineBP(WaistLeftDart, dpP1)

        dpP0.x = -(gdBodyWidth - 3)
        dpP0.y = BArmDepth.y

        modGlobals.gsPieceName = "Back"
        modText.DrawText(dpP0, 104)

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(104, colUBack, True)
        End If

        ' The back is moved three times the hem flare along x so it clears the front's flare.
        dpP0.x = -(udtSetting.HemFlare * 3)
        dpP0.y = 0
        modMarkings.SeparatePieces(104, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the gathered bodice front and a separate skirt front. The skirt's waist edge is as
    ''' long as the bodice's curved waistline, and its side is either flared at HemFlare or
    ''' straight, as chosen by HemlineSweep.
    ''' </summary>
    Friend Sub GatheredSundressFront()

        Try
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            modDartCalculations.BustCupAdjustment(BustAdj)

            modDartCalculations.GetFrontDartPoint(FUDartPoint, dpP0)


            ' Widths come straight from quarter circumferences with fixed ease. For example
            ' ChestCir 36 gives FChest 9.5 and BChest 9, and WaistCir 28 gives FWaist 7.375 and
            ' BWaist 6.625.
            FChest = udtMeas.ChestCir / 4 + 0.5
            BChest = udtMeas.ChestCir / 4
            FWaist = udtMeas.WaistCir / 4 + 0.375
            BWaist = udtMeas.WaistCir / 4 - 0.375
            Depth = udtMeas.Cf / 3 * 2

            modDartCalculations.CalcBodiceSideBustDart(WaistLeftDart, WaistRightDart, SideTop, SideBottom, FSideWaist,
                                                       FArmDepth, SideDartCenter, SideDartPt, WaistDartCenter,
                                                       WaistDartPt)

            ' The side dart angle is removed by turning the left waist leg and the side waist
            ' about the bust point by its negative, so the side dart closes into the waist.
            dAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom)

            LegLength = modCalculations.LINELENGTH(FUDartPoint, WaistLeftDart)

            modCalculations.LinePt(FUDartPoint, WaistLeftDart, LegLength, -dAngle, WaistLeftDart)
            LegLength = modCalculations.LINELENGTH(FSideWaist, FUDartPoint)

            modCalculations.LinePt(FUDartPoint, FSideWaist, LegLength, -dAngle, FSideWaist)


            ' Both waist legs are pulled back to BustRadius from the bust point, so the dart stops
            ' short of the bust.
            modCalculations.Locate(FUDartPoint, WaistRightDart, udtMeas.BustRadius, WaistRightDart)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, udtMeas.BustRadius, WaistLeftDart)

            ' P0 is a unit point toward the bust, turned by gdRAngle to give a perpendicular
            ' through the left leg. FindInt puts the side waist where that line meets the side
            ' seam.
            modCalculations.Locate(WaistLeftDart, FUDartPoint, 1, P0)
            modCalculations.LinePt(WaistLeftDart, P0, 1, gdRAngle, P0)
            modCalculations.FindInt(WaistLeftDart, P0, FArmDepth, FSideWaist, FSideWaist)

            ' The skirt length is the fin setting plus the right leg's height, negated, so the hem
            ' sits below the waist. For example FinLength 20 and y 0.5 gives -20.5.
            FrontFinLength = -(udtSetting.FinLength + WaistRightDart.y)

            ' Both side points move 4 toward the side, widening the bodice beyond the fitted
            ' width. GatheredSundressBack adds the same 4 on the back side.
            FArmDepth.x = FArmDepth.x - 4
            FSideWaist.x = FSideWaist.x - 4

            dpP0.x = 0
            dpP0.y = Depth + 1.5
            dpP1.x = 0
            dpP1.y = WaistRightDart.y
            modMarkings.DrawCF(dpP0, dpP1)


            dpP0.x = -0.125
            dpP0.y = Depth

            modText.DrawPlaceOnFoldText(dpP0, gdRAngle)

            dpP0.x = 0
            dpP0.y = Depth + 1.5
            dpP1.x = -0.25
            dpP1.y = Depth + 1.5
            dpP2.x = -FChest / 2
            dpP2.y = Depth + 1
            modFunctionCalls.AddArcBP(dpP0, dpP1, dpP2)

            dpP0.x = -FChest / 2
            dpP0.y = Depth + 1
            dpP1.x = FArmDepth.x + 0.25
            dpP1.y = FArmDepth.y

            modFunctionCalls.AddArcBP(dpP0, dpP1, FArmDepth)
            modFunctionCalls.AddLineBP(FArmDepth, FSideWaist)

            dpP1.x = FSideWaist.x + 0.25
            dpP1.y = FSideWaist.y - 0.05

            modFunctionCalls.AddArcBP(FSideWaist, dpP1, WaistLeftDart)
            ' LegLength is reused for the side waist arc, and gdFWaistLength adds the center arc.
            ' For example 3.2 + 4.1 gives 7.3, so the skirt waist runs from x = 0 to -7.3.
            LegLength = modCalculations.LENGTHOFARC(FSideWaist, dpP1, WaistLeftDart)

            dpP0.x = WaistRightDart.x - 0.25
            dpP0.y = WaistRightDart.y
            dpP1.x = 0
            dpP1.y = WaistRightDart.y
            modFunctionCalls.AddArcBP(dpP1, dpP0, WaistLeftDart)

            gdFWaistLength = LegLength + modCalculations.LENGTHOFARC(dpP1, dpP0, WaistLeftDart)

            ' Switches to layer index 7 so the skirt front is drawn apart from the bodice.
            modMarkings.GetLayer(iLayerNum, colLayerColor, 7)

            dpP0.x = 0
            dpP0.y = 0
            dpP1.x = 0
            dpP1.y = FrontFinLength
            modMarkings.DrawCF(dpP0, dpP1)


            dpP0.x = -0.125
            dpP0.y = -3

            modText.DrawPlaceOnFoldText(dpP0, gdRAngle)


            dpP0.x = 0
            dpP0.y = 0
            dpP1.x = -gdFWaistLength
            dpP1.y = 0

            modFunctionCalls.AddLineBP(dpP0, dpP1)

            Select Case udtStyle.HemlineSweep
                Case 2
                    dpP0.x = -gdFWaistLength
                    dpP0.y = 0
                    dpP1.x = -gdFWaistLength
                    dpP1.y = FrontFinLength
                    ' The flared side turns outward by an angle from HemFlare inches. The hem is
                    ' then an arc from center front to its lower end, and the arc length is stored
                    ' as gdFHemline.
                    dAngle# = modCalculations.INCHtoRAD(dpP0, dpP1, modStructures.udtSetting.HemFlare)
                    modCalculations.LinePt(dpP0, dpP1, FrontFinLength, -dAngle, P0)
                    modFunctionCalls.AddLineBP(dpP0, P0)

                    dpP0.x = 0
                    dpP0.y = FrontFinLength
                    dpP1.x = -0.25
                    dpP1.y = FrontFinLength
                    modFunctionCalls.AddArcBP(dpP0, dpP1, P0)
                    gdFHemline = modCalculations.LENGTHOFARC(dpP0, dpP1, P0)

                Case Else
                    ' The straight skirt is a rectangle, so gdFHemline equals gdFWaistLength.
                    dpP0.x = -gdFWaistLength
                    dpP0.y = 0
                    dpP1.x = -gdFWaistLength
                    dpP1.y = FrontFinLength
                    modFunctionCalls.AddLineBP(dpP0, dpP1)

                    dpP0.x = 0
                    dpP0.y = FrontFinLength
                    dpP1.x = -gdFWaistLength
                    dpP1.y = FrontFinLength
                    modFunctionCalls.AddLineBP(dpP0, dpP1)
                    gdFHemline = modCalculations.LINELENGTH(dpP0, dpP1)

            End Select

            dpP0.x = -4
            dpP0.y = FArmDepth.y - 4
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, 100)

            dpP0.x = -4
            dpP0.y = -3

            gsPieceName = "Skirt Front"
            modText.DrawText(dpP0, 102)

            ' Bodice (100) and skirt (102) get seam allowances under the same condition, each with
            ' its own colour.
            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(100, colUFront, True)
            End If

            If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(102, colUSFront, True)
            End If

        Catch ex As Exception
            Dim sMethodName As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sMethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the gathered back bodice and skirt back. FArmDepth is passed by value, so its x
    ''' changes stay local. BHip and FrontFinLength are read from the module fields as
    ''' GatheredSundressFront and the earlier helpers left them.
    ''' </summary>
    Friend Sub GatheredSundressBack(ByVal FArmDepth As modStructures.Point2d,
                                    ByVal FSideLength As Double)

        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        FChest = udtMeas.ChestCir / 4 + 0.5

        BChest = udtMeas.ChestCir / 4
        FWaist = udtMeas.WaistCir / 4 + 0.375
        BWaist = udtMeas.WaistCir / 4 - 0.375
        Depth = udtMeas.Cf / 3 * 2
        ' Cb is computed from Depth and the center-back measure but is not read again in this
        ' routine.
        Cb = Depth + 1 - udtMeas.Cb / 2 + udtMeas.Cb - 0.625

        BSideWaist.x = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.y = 0

        ' Only x is set; y keeps the caller's front armhole height, so both bodices share the
        ' armhole level.
        FArmDepth.x = -(gdBodyWidth - BChest)

        ' The side waist is moved to FSideLength from the armhole point, so the back side seam
        ' equals the given front length.
        modCalculations.Locate(FArmDepth, BSideWaist, FSideLength, BSideWaist)

        ' The 4 added here mirrors the 4 taken off the front side points, widening the back for
        ' gathers.
        FArmDepth.x = FArmDepth.x + 4
        BSideWaist.x = BSideWaist.x + 4
        modFunctionCalls.AddLineBP(FArmDepth, BSideWaist)

        dpP0.x = -gdBodyWidth
        dpP0.y = BSideWaist.y
        dpP1.x = -gdBodyWidth
        dpP1.y = FArmDepth.y + 1

        modMarkings.DrawCB(dpP0, dpP1)


        dpP0.x = -(gdBodyWidth - 0.125)
        dpP0.y = FArmDepth.y - 2

        modText.DrawPlaceOnFoldText(dpP0, gdRAngle)


        dpP0.x = -gdBodyWidth
        dpP0.y = FArmDepth.y + 1
        dpP1.x = -(gdBodyWidth - 0.25)
        dpP1.y = FArmDepth.y + 1
        modFunctionCalls.AddArcBP(dpP0, dpP1, FArmDepth)

        dpP0.x = -gdBodyWidth
        dpP0.y = BSideWaist.y
        modFunctionCalls.AddLineBP(dpP0, BSideWaist)
        ' The back waist is a straight line, and its length sets the width of the skirt back
        ' below.
        gdBWaistLength = modCalculations.LINELENGTH(dpP0, BSideWaist)

        ' Layer index 8 keeps the skirt back apart from the bodice back.
        modMarkings.GetLayer(iLayerNum, colLayerColor, 8)

        dpP0.x = -gdBodyWidth
        dpP0.y = 0
        dpP1.x = -gdBodyWidth
        dpP1.y = FrontFinLength

        modMarkings.DrawCB(dpP0, dpP1)


        dpP0.x = -(gdBodyWidth - 0.125)
        dpP0.y = -2

        modText.DrawPlaceOnFoldText(dpP0, gdRAngle)

        dpP0.x = -gdBodyWidth
        dpP0.y = 0
        dpP1.x = -(gdBodyWidth - gdBWaistLength)
        dpP1.y = 0
        modFunctionCalls.AddLineBP(dpP0, dpP1)

        Select Case udtStyle.HemlineSweep
            Case 2
                dpP0.x = -(gdBodyWidth - gdBWaistLength)
                dpP0.y = 0
                dpP1.x = -(gdBodyWidth - gdBWaistLength)
                dpP1.y = FrontFinLength
                dAngle# = modCalculations.INCHtoRAD(dpP0, dpP1, modStructures.udtSetting.HemFlare)
                ' The angle is positive here while the front uses its negative, so the back skirt
                ' flares toward the side in the mirrored direction.
                modCalculations.LinePt(dpP0, dpP1, FrontFinLength, dAngle, P0)
                modFunctionCalls.AddLineBP(dpP0, P0)

                dpP0.x = -gdBodyWidth
                dpP0.y = FrontFinLength
                dpP1.x = -(gdBodyWidth - 0.25)
                dpP1.y = FrontFinLength
                modFunctionCalls.AddArcBP(dpP0, dpP1, P0)
                gdBHemline = modCalculations.LENGTHOFARC(dpP0, dpP1, P0)

            Case Else
                dpP0.x = -(gdBodyWidth - gdBWaistLength)
                dpP0.y = 0
                dpP1.x = -(gdBodyWidth - gdBWaistLength)
                dpP1.y = FrontFinLength
                modFunctionCalls.AddLineBP(dpP0, dpP1)

                dpP0.x = -gdBodyWidth
                dpP0.y = FrontFinLength
                dpP1.x = -(gdBodyWidth - gdBWaistLength)
                dpP1.y = FrontFinLength
                modFunctionCalls.AddLineBP(dpP0, dpP1)
                gdBHemline = LINELENGTH(dpP0, dpP1)
        End Select

        dpP0.x = -(gdBodyWidth - 2)
        dpP0.y = FArmDepth.y - 3
        gsPieceName = "Back"
        modText.DrawText(dpP0, 104)

        dpP0.x = -(gdBodyWidth - 2)
        dpP0.y = -3

        gsPieceName = "Skirt Back"
        modText.DrawText(dpP0, 105)

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(104, colUBack, True)
        End If

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(105, colUSBack, True)
        End If

        ' Both back pieces get the same shift of 15 plus the hem flare, so they stay aligned with
        ' each other.
        dpP0.x = -(15 + udtSetting.HemFlare)
        dpP0.y = 0

        modMarkings.SeparatePieces(104, dpP0)

        dpP0.x = -(15 + udtSetting.HemFlare)
        dpP0.y = 0

        modMarkings.SeparatePieces(105, dpP0)

        ' Forces straight straps and draws them last, after both back pieces are placed.
        udtStyle.StrapStyle = 1
        modStrapStyles.StraightStraps()

    End Sub

    ''' <summary>
    ''' Draws the princess sheath front with the front chest narrowed by 0.5. It then chooses the
    ''' princess back when BDarts is 6 and the plain sheath back otherwise.
    ''' </summary>
    Friend Sub SundressSheathPrincessFront()

        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                                               SideBackFinLength)

        modDartCalculations.BustCupAdjustment(BustAdj)

        modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)

        Depth = udtMeas.Cf / 3 * 2
        FChest = FChest - 0.5 'FOR PRINCESS SEAM DRESSES

        modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
                                                    SideDartCenter, SideDartPt)

        If udtStyle.FNeckline <> 3 And udtStyle.FNeckline <> 22 Then
            udtStyle.FNeckline = 3
        End If

        CfNeckPt.x = 0
        CfNeckPt.y = modStructures.udtMeas.Cf / 3 * 2 + 0.5 + modStructures.udtSetting.FNeckDepth

        FArmDepth.y = modStructures.udtMeas.Cf / 3 * 2 - modStructures.udtSetting.Armdrop

        modNecklineCalculations.GetExtensions(FExtension, BExtension)
        modNecklineClosuresFront.DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, 100,
                                                          modLayerConstants.colUFront)

        modMarkings.GetLayer(iLayerNum, colLayerColor, 1)
        modMarkings.DrawBustPt(BustAdj)

        Select Case udtStyle.FNeckline
            Case 3 'boat and halter

                dpP0.x = FUDartPoint.x - 1 + udtSetting.StrapWidth / 2
                dpP0.y = CfNeckPt.y + 2
                dpP1.x = FUDartPoint.x - 1 - udtSetting.StrapWidth / 2
                dpP1.y = CfNeckPt.y + 2
                modFunctionCalls.AddLineBP(dpP0, dpP1)

                modFunctionCalls.AddLineBP(CfNeckPt, dpP0)
                modFunctionCalls.AddLineBP(dpP1, FArmDepth)

            Case Else 'sweetheart
                dpP1.x = CfNeckPt.x - 0.25
                dpP1.y = CfNeckPt.y

                modFunctionCalls.AddArcBP(CfNeckPt, dpP1, FArmDepth)
        End Select

        modSheathSideseams.DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)
        modDrawBodiceDarts.DrawFrontUpperDarts(NeckPt, FUDartPoint, SideTop, SideBottom, ShoulderLeft,
                                               ShoulderRight, ArmscyeTop,
                                               ArmscyeBottom, SideDartCenter,
                                               SideDartPt, FArmDepth, FSideWaist)

        If modStructures.udtStyle.NumFTorsoDarts > 0 Then
            modSheathWaistDarts.SheathFrontWaistDarts()
        End If

        If giGarmentType <> 5 Then modSheathSkirts.DrawSheathFrontSkirt(FSideWaist, FHip, iLayerNum,
                                                                        colLayerColor)

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(100, colUFront, True)
        End If

        ' Both back routines overwrite dpP0, which is why the front label point is set after this
        ' Select.
        Select Case udtStyle.BDarts
            Case 6
                SundressSheathPrincessBack()
            Case Else
                SundressSheathBack()
        End Select

        dpP0.x = -4
        dpP0.y = FArmDepth.y

        gsPieceName = "Front"
        modText.DrawStyleText(dpP0, 100)

    End Sub

    ''' <summary>
    ''' Draws the princess-style back.
    ''' </summary>
    Friend Sub SundressSheathPrincessBack()

        modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength,
                                               SideBackFinLength)

        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetHip(FHip, BHip)
        modDartCalculations.GetWaist(FWaist, BWaist)

        Depth = udtMeas.Cf / 3 * 2
        dpP0.x = -(gdBodyWidth - (BChest - 0.5))
        dpP0.y = Depth
        dpP1.x = -(gdBodyWidth - (BHip - 0.75))
        dpP1.y = 0

        BSideWaist.x = dpP1.x
        BSideWaist.y = dpP1.y
        ' Unlike SundressSheathBack, the side waist is the fixed start point and BArmDepth is
        ' found from it at gdFSideseamLength. BSideWaist therefore keeps its fixed position.
        modCalculations.Locate(dpP1, dpP0, gdFSideseamLength, BArmDepth)

        ' Lowers the armhole by Armdrop after the length match, so the drawn side seam ends up
        ' shorter than gdFSideseamLength by about that amount.
        BArmDepth.y = BArmDepth.y - modStructures.udtSetting.Armdrop

        CbNeckPt.x = -gdBodyWidth
        CbNeckPt.y = BArmDepth.y

        Call GetExtensions(FExtension, BExtension)
        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength, BExtension, 104, colUBack)

        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        dpP1.x = -gdBodyWidth
        dpP1.y = BArmDepth.y

        modFunctionCalls.AddLineBP(BArmDepth, dpP1)

        modSheathSideseams.DrawSheathBackSideseam(BArmDepth, BSideWaist)

        If modStructures.udtStyle.NumBTorsoDarts > 0 Then
            modSheathWaistDarts.SheathBackWaistDarts()
        End If

        Select Case giGarmentType
            Case 3
                Select Case True
                    Case modStructures.udtStyle.ULength = 4
                        modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)

                    Case Else
                        dpP0.x = -gdBodyWidth
                        dpP0.y = BSideWaist.y
                        modFunctionCalls.AddLineBP(dpP0, BSideWaist)
                End Select

            Case 5
                Select Case True
                    Case modStructures.udtStyle.ULength = 1
                        dpP0.x = -gdBodyWidth
                        dpP0.y = BSideWaist.y
                        modFunctionCalls.AddLineBP(dpP0, BSideWaist)
                End Select

            Case Else
                modSheathSkirts.DrawSheathBackSkirt(BSideWaist, BHip, iLayerNum, colLayerColor)
        End Select

        dpP0.x = -(gdBodyWidth - 1)
        ' The label sits 2 below the armhole level, lower than the plain sheath back's label.
        dpP0.y = BArmDepth.y - 2

        gsPieceName = "Back"
        modText.DrawText(dpP0, 104)

        If giGarmentType <> 5 And udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(104, colUBack, True)
        End If

        modMarkings.GetSeparatePiecesBackOffset(dpP0)

        modMarkings.SeparatePieces(104, dpP0)

        gdBackXOffset = dpP0.x

    End Sub

End Module
