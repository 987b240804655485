' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modSkirtsFlared

    Dim dpP0 As Point2d = Nothing
    Dim dpP1 As Point2d = Nothing
    Dim dpP2 As Point2d = Nothing
    Dim LegLength As Double = 0.0#
    Dim P0 As Point2d = Nothing
    Dim P1 As Point2d = Nothing
    Dim P2 As Point2d = Nothing
    Dim P3 As Point2d = Nothing
    Dim CfHem As Point2d = Nothing
    Dim CbHem As Point2d = Nothing
    Dim colLayerColor As Color
    Dim FSideHem As Point2d = Nothing
    Dim BSideHem As Point2d = Nothing
    Dim CbWaistPt As Point2d = Nothing
    Dim FWaist As Double = 0.0#
    Dim FSideWaist As Point2d = Nothing
    Dim BSideWaist As Point2d = Nothing
    Dim Int1 As Point2d = Nothing
    Dim iLayerNum As Integer = -1
    Dim dAngle As Double = 0.0#
    Dim BWaist As Double = 0.0#
    Dim FCenterHem As Point2d = Nothing
    Dim BCenterHem As Point2d = Nothing
    Dim FMidHip As Point2d = Nothing
    Dim BMidHip As Point2d = Nothing
    Dim FSideHip As Point2d = Nothing
    Dim BSideHip As Point2d = Nothing
    Dim SideFrontHem As Point2d = Nothing
    Dim SideBackHem As Point2d = Nothing
    Dim CfWaistPt As Point2d = Nothing
    Dim BSidePivot As Point2d = Nothing
    Dim FPanelHem As Point2d = Nothing
    Dim BPanelHem As Point2d = Nothing
    Dim FSidePivot As Point2d = Nothing
    Dim MidDart1 As Point2d = Nothing
    Dim BCwd As Double = 0.0#
    Dim CenterHem As Point2d = Nothing
    Dim FDart As Double = 0.0#
    Dim LDart1 As Point2d = Nothing
    Dim DartPt1 As Point2d = Nothing
    Dim RDart1 As Point2d = Nothing
    Dim RDart2 As Point2d = Nothing
    Dim LDart2 As Point2d = Nothing
    Dim DartPt2 As Point2d = Nothing
    Dim RDart3 As Point2d = Nothing
    Dim LDart3 As Point2d = Nothing
    Dim LeftBot As Point2d = Nothing
    Dim RightBot As Point2d = Nothing
    Dim dSideHemLength As Double = 0.0#
    Dim dCenterHemLength As Double = 0.0#
    Dim HipCurveLength As Double = 0.0#
    Dim Gathers As Double = 0.0#
    Dim BDart As Double = 0.0#
    Dim FCwd As Double = 0.0#

    ''' <summary>
    ''' Draws the front of the flared skirt. FlareDepth picks the side-seam shape. A value of 0
    ''' gives a straight seam built by CalcFrontFlaredSideseam. A value below HipDepth pivots the
    ''' flare on the waist-to-hip curve, a value equal to HipDepth pivots at the hip point, and a
    ''' larger value pivots that far below the hip on the straight seam. In each pivot case the hem
    ''' leg is turned by the HemFlare angle, then cut so the whole side seam measures SkirtFinLength -
    ''' SsDrop.
    ''' </summary>
    Friend Sub FlaredDartedSkirtFront()

        ' ****************************************************************************
        ' This sub draws the front skirt pieces of the flared style.
        ' ****************************************************************************
        Try

            ' Layer 1 holds the front pieces and layer 2 the back pieces throughout this module.
            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' determine the dart size at the side waist, top of fwd dart and the hip point
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' calc the front dart points
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            ' calc the front and back hemlines
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' draw the front skirt - draws the '4 center seams'
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' init global variable
            gdFWaistLength = FWaist
            ' FMidHip is the arc's middle point, 0.25 above the hip, so the waist-to-hip curve
            ' bows only slightly. FSideHem starts straight under the hip at the centre front hem
            ' level.
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            FSideHem.X = FSideHip.X
            FSideHem.Y = CfHem.Y
            dAngle = INCHtoRAD(FSideHip, FSideHem, udtSetting.HemFlare)

            If udtSetting.FlareDepth = 0 Then
                ' calc the sideseam if sideseam is straight
                Call CalcFrontFlaredSideseam(CfWaistPt, FSideWaist, FSideHip, FMidHip, FSideHem, _
                                             FWaist, DartPt1, RDart1, LDart1)

                ' draw the top of the sideseam if draped sideseam
                Select Case udtStyle.LClosure
                    ' LClosure 21 draws the waist-to-hip stretch with DrawMarkings instead of as
                    ' an outline segment. Only the seam below the hip becomes outline.
                    Case 21
                        Call DrawMarkings(FSideWaist, FSideHip)
                        Call AddLineBP(FSideHip, FSideHem)
                    Case Else
                        ' draw the sideseam 
                        Call AddArcBP(FSideWaist, FMidHip, FSideHip)
                        Call AddLineBP(FSideHip, FSideHem)
                End Select

                ' draw the hemtail point
                Call FilledRectangleMarking(FSideHip)

                ' seated figure tuck
                If udtMeas.SeatedFigure = True Then
                    ' The seated-figure tuck is drawn from the centre front waist to the hip in
                    ' every FlareDepth case whenever SeatedFigure is set.
                    Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
                End If

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                ' calc the location of the sideseam pivot point
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' The pivot lies FlareDepth along the waist-to-hip curve, measured from the side
                ' waist.
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, FSidePivot)
                Call AddLineBP(FSideWaist, FSidePivot)

                ' calc the additional hem length to match the hemsweep
                dpP1.X = FSidePivot.X
                dpP1.Y = FSideHem.Y
                dAngle = INCHtoRAD(FSidePivot, dpP1, udtSetting.HemFlare)
                LegLength = LINELENGTH(FSidePivot, dpP1)
                ' Turning about the pivot by -dAngle swings the hem by the HemFlare amount. The
                ' front uses the negative angle and the back the positive one because the front
                ' runs toward negative X from centre front and the back runs toward positive X
                ' from centre back.
                Call LinePt(FSidePivot, dpP1, LegLength, -dAngle, FSideHem)

                ' adjust the hem length to match what the hemline shrinkage is at the pivot point dist.
                LegLength = LINELENGTH(FSideWaist, FSidePivot)
                ' The pivot-to-hem leg takes whatever is left of SkirtFinLength - SsDrop after the
                ' waist-to-pivot length. Example: SkirtFinLength 24, SsDrop 0.5 and a pivot 4 down the
                ' seam give a leg of 19.5.
                Call Locate(FSidePivot, FSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop - LegLength, FSideHem)
                Call AddLineBP(FSidePivot, FSideHem)

                ' Moves FSideHip onto the new seam at HipDepth from the waist. The hemtail mark,
                ' grainlines and facing further down all use this moved point. Example: HipDepth 8
                ' with a waist-to-pivot length of 5 puts it 3 below the pivot.
                Call Locate(FSidePivot, FSideHem, udtSetting.HipDepth - LegLength, FSideHip)

                ' draw the hemtail point
                Call FilledRectangleMarking(FSideHip)

                ' seated figure tuck
                If udtMeas.SeatedFigure = True Then
                    Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                ' init the sideseam pivot point
                FSidePivot.X = FSideHip.X
                FSidePivot.Y = FSideHip.Y

                Select Case udtStyle.LClosure
                    Case 21
                        Call DrawMarkings(FSideWaist, FSideHip)
                    Case Else
                        ' draw the sideseam 
                        Call AddArcBP(FSideWaist, FMidHip, FSideHip)
                End Select

                ' calc the additional hem length to match the hemsweep
                dpP1.X = FSidePivot.X
                dpP1.Y = FSideHem.Y
                dAngle = INCHtoRAD(FSidePivot, dpP1, udtSetting.HemFlare)
                LegLength = LINELENGTH(FSidePivot, dpP1)
                Call LinePt(FSidePivot, dpP1, LegLength, -dAngle, FSideHem)

                ' adjust the hem length to match what the hemline shrinkage is at the pivot point dist.
                LegLength = LINELENGTH(FSideWaist, FSideHip)
                Call Locate(FSidePivot, FSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop - LegLength, FSideHem)
                Call AddLineBP(FSidePivot, FSideHem)

                ' draw the hemtail point
                Call FilledRectangleMarking(FSideHip)

                ' seated figure tuck      
                If udtMeas.SeatedFigure = True Then
                    Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
                End If

            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                ' init the sideseam pivot point changed the amount of fullness
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                ' The pivot sits FlareDepth - HipDepth below the hip on the straight part of the
                ' seam. Example: FlareDepth 10 and HipDepth 8 put it 2 below the hip.
                Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FSidePivot)
                Call AddLineBP(FSideHip, FSidePivot)

                ' calc the additional hem length to match the hemsweep
                dpP1.X = FSidePivot.X
                dpP1.Y = FSideHem.Y
                dAngle = INCHtoRAD(FSidePivot, dpP1, udtSetting.HemFlare)
                LegLength = LINELENGTH(FSidePivot, dpP1)
                Call LinePt(FSidePivot, dpP1, LegLength, -dAngle, FSideHem)

                ' adjust the hem length to match what the hemline shrinkage is at the pivot point dist.
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' Above the pivot the seam is the waist-to-hip curve plus the straight run down to
                ' the pivot. The hem leg brings the total back to SkirtFinLength - SsDrop.
                LegLength = LENGTHOFARC(FSideWaist, dpP1, FSideHip) + LINELENGTH(FSideHip, FSidePivot)
                Call Locate(FSidePivot, FSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop - LegLength, FSideHem)

                ' draw the sideseam
                Call AddLineBP(FSidePivot, FSideHem)

                ' draw the hemtail point
                Call FilledRectangleMarking(FSideHip)

                ' seated figure tuck
                If udtMeas.SeatedFigure = True Then
                    Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
                End If
            End If

            ' draw the waistline
            If udtSetting.FlareDepth = 0 Then
                ' drop out the arc from the fwd dart to the sideseam if sideseam is straight
                dpP1.X = -0.25
                dpP1.Y = CfWaistPt.Y
                ' LWaist 11 is the faced waist. The waist drops by WaistbandWidth and the side
                ' waist moves to the same level, so the new waist is drawn straight as a marking.
                ' CfWaistPt keeps the lowered Y for the rest of this sub, so the grainline and
                ' label below move down with it.
                If udtStyle.LWaist = 11 Then
                    ' draw the waistline change for facing
                    CfWaistPt.Y = CfWaistPt.Y - udtSetting.WaistbandWidth
                    FSideWaist.Y = CfWaistPt.Y
                    Call DrawMarkings(CfWaistPt, FSideWaist)
                Else
                    Call AddArcBP(CfWaistPt, dpP1, FSideWaist)
                End If
            Else
                ' With a shaped side seam the waist is drawn through the darts. LWaist 8 uses the
                ' elastic dart drawing, and a NumFWaistDarts outside 1 to 3 draws no darts.
                Select Case udtStyle.LWaist
                    Case 8
                        ' draw the darts
                        Call DrawElasticFrontSkirtDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                    Case Else
                        ' draw the darts
                        If udtStyle.NumFWaistDarts = 1 Then
                            Call DrawOneFrontSkirtDart()
                        ElseIf udtStyle.NumFWaistDarts = 2 Then
                            Call DrawTwoFrontSkirtDarts()
                        ElseIf udtStyle.NumFWaistDarts = 3 Then
                            ' draw the darts 
                            Call DrawThreeFrontSkirtDarts()
                        End If
                End Select
            End If

            ' grainline 
            dpP0.X = FSideHip.X / 2.0#
            ' The grainline sits at half the hip width, running from 2 below the waist to 2 above
            ' the hem line at Y = 0.
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideHip.X / 2.0#
            dpP1.Y = 2.0#
            Call DrawGrainline(dpP0, dpP1)

            ' bias grainline 
            dpP0.X = FSideHip.X / 2.0#
            dpP0.Y = FSideHip.Y + 3.0#
            dpP1.X = FSideHip.X / 2.0#
            dpP1.Y = FSideHip.Y - 5.0#
            ' The front bias line uses -gd45Angle and the back +gd45Angle, matching the mirrored
            ' layout of the two pieces.
            Call DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            ' draw the hemline
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y

            ' Draw a Straight Hem Line
            Select Case udtStyleText.SkirtWrapShape

                ' Only "Straight" goes through DrawHemlineCurve, and the shaped wraps draw a plain
                ' arc. Any other SkirtWrapShape text draws no hem, but gdFHemline is still
                ' measured through the same three points.
                Case "Straight"
                    Call DrawHemlineCurve(FSideHem, dpP1, CfHem)

                Case "Diagonal", "Rounded", "Curved", "Scalloped"
                    ' draw the curve
                    Call AddArcBP(FSideHem, dpP1, CfHem)

            End Select
            ' gdFHemline is the hem arc from centre front to side plus gdFHemlineExt.
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt


            ' draw the facing on the waistline
            If udtStyle.LWaist = 11 Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                ' The facing's lower edge meets the side seam WaistbandWidth down the waist-to-hip
                ' curve.
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)
                Call DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, _
                                               CfWaistPt, FSideWaist, LeftBot)
            End If

            ' draw the seam allowances
            If udtSetting.SeamAll > 0 Then
                ' draw the lining hemline for an slinky skirt - net effect is no hem
                If udtStyle.SkirtWrapShape = 1 Then
                    ' On this front the lining hemline is drawn only for SkirtWrapShape 1. The
                    ' flared back draws it whenever seam allowances are on.
                    Call DrawSheathFlaredFrontHemline(FSideHip, FSideHem, 0.0#)
                End If

                ' draw the seam allowances
                Call AddSeams(108, colLFront, True)
            End If

            ' draw the text
            dpP0.X = -4.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)


        Catch ex As Exception
            ' Any failure is passed to GeneralError under this sub's name, and nothing here
            ' rethrows it.
            Dim MethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of FlaredDartedSkirtFront, using mirrored angles. It has no Try block, so
    ''' an error reaches the caller. It ends by separating piece 112.
    ''' </summary>
    Friend Sub FlaredDartedSkirtBack()

        ' ****************************************************************************
        ' This sub draws the back skirt pieces of the flared style.
        ' ****************************************************************************

        ' determine the dart size at the side waist, top of fwd dart and the hip point
        Call GetLayer(iLayerNum, colLayerColor, 2)
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' calc the front dart points
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        ' calc the front and back hemlines
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' draw the back skirt - draws the center vertical pieces
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        ' init global variable
        gdBWaistLength = BWaist
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        BSideHem.X = BSideHip.X
        BSideHem.Y = CbHem.Y
        ' The dart tip is set to hip depth below the centre back waist before the side seam is
        ' worked out from it.
        DartPt1.Y = CbWaistPt.Y - udtSetting.HipDepth
        dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)

        If udtSetting.FlareDepth = 0 Then
            ' calc the sideseam if sideseam is straight
            Call CalcBackFlaredSideseam(CbWaistPt, BSideWaist, BSideHip, BMidHip, _
                                        BSideHem, BWaist, DartPt1, RDart1, LDart1)

            ' draw the sideseam 
            Call AddArcBP(BSideWaist, BMidHip, BSideHip)
            Call AddLineBP(BSideHip, BSideHem)

            ' draw the hemtail point
            Call FilledRectangleMarking(BSideHip)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            ' calc the location of the sideseam pivot point
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BSidePivot)
            Call AddLineBP(BSideWaist, BSidePivot)

            ' calc the additional hem length to match the hemsweep
            dpP1.X = BSidePivot.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BSidePivot, dpP1, udtSetting.HemFlare)
            LegLength = LINELENGTH(BSidePivot, dpP1)
            Call LinePt(BSidePivot, dpP1, LegLength, dAngle, BSideHem)

            ' adjust the hem length to match what the hemline shrinkage is at the pivot point dist.
            LegLength = LINELENGTH(BSideWaist, BSidePivot)
            Call Locate(BSidePivot, BSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop - LegLength, BSideHem)
            Call AddLineBP(BSidePivot, BSideHem)

            ' The hemtail marker goes to HipDepth along the new seam in dpP0, and BSideHip keeps
            ' the original hip point.
            Call Locate(BSidePivot, BSideHem, udtSetting.HipDepth - LegLength, dpP0)

            ' draw the hemtail point
            Call FilledRectangleMarking(dpP0)


        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            ' init the sideseam pivot point
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, BSidePivot)

            ' draw the sideseam 
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Select Case udtStyle.LClosure
                Case 21
                    Call DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    Call AddArcBP(BSideWaist, BMidHip, BSideHip)
            End Select

            ' calc the additional hem length to match the hemsweep
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHem.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare)
            LegLength = LINELENGTH(BSideHip, dpP1)
            Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)

            ' adjust the hem length to match what the hemline shrinkage is at the pivot point dist.
            LegLength = LINELENGTH(BSideWaist, BSideHip)
            Call Locate(BSidePivot, BSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop - LegLength, BSideHem)

            ' draw the sideseam and hemtail
            Call AddLineBP(BSideHip, BSideHem)

            ' draw the hemtail point
            Call FilledRectangleMarking(BSideHip)


        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            ' init the sideseam pivot point
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, BSidePivot)
            Call AddLineBP(BSideHip, BSidePivot)

            ' calc the additional hem length to match the hemsweep
            dpP1.X = BSidePivot.X
            dpP1.Y = SideBackHem.Y
            dAngle = INCHtoRAD(BSidePivot, dpP1, udtSetting.HemFlare)
            LegLength = LINELENGTH(BSidePivot, dpP1)
            Call LinePt(BSidePivot, dpP1, LegLength, dAngle, BSideHem)

            ' adjust the hem length to match what the hemline shrinkage is at the pivot point dist.
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            LegLength = LENGTHOFARC(BSideWaist, dpP1, BSideHip) + LINELENGTH(BSideHip, BSidePivot)
            Call Locate(BSidePivot, BSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop - LegLength, BSideHem)

            ' draw the sideseam
            Call AddLineBP(BSidePivot, BSideHem)

            ' draw the hemtail point
            Call FilledRectangleMarking(BSideHip)

        End If

        ' draw the waistline
        If udtSetting.FlareDepth = 0 Then
            ' drop out the arc from the back dart to the sideseam if sideseam is straight
            dpP1.X = CbWaistPt.X + 0.25
            ' The arc control point is 0.25 toward the side from centre back, matching the front's
            ' -0.25 from centre front.
            dpP1.Y = CbWaistPt.Y
            If udtStyle.LWaist = 11 Then
                BSideWaist.Y = CbWaistPt.Y
                Call DrawMarkings(CbWaistPt, BSideWaist)
            Else
                Call AddArcBP(CbWaistPt, dpP1, BSideWaist)
            End If
        Else
            Select Case udtStyle.LWaist
                Case 8
                    ' draw the darts
                    Call DrawElasticBackSkirtDarts(BSideWaist)
                Case Else
                    ' draw the darts
                    Select Case udtStyle.NumBWaistDarts
                        Case 1
                            Call DrawOneBackSkirtDart()
                        Case 2
                            Call DrawTwoBackSkirtDarts()
                        Case 3
                            Call DrawThreeBackSkirtDarts()
                    End Select
            End Select
        End If

        ' grainline 
        dpP0.X = CbWaistPt.X + 3.0#
        dpP0.Y = CbWaistPt.Y - 2
        dpP1.X = CbWaistPt.X + 3.0#
        dpP1.Y = 2.0#

        Call DrawGrainline(dpP0, dpP1)
        ' bias grainline
        dpP0.X = CbWaistPt.X + 4.0#
        dpP0.Y = BSideHip.Y + 3.0#
        dpP1.X = CbWaistPt.X + 4.0#
        dpP1.Y = BSideHip.Y - 5.0#
        Call DrawBiasGrainline(dpP0, dpP1, gd45Angle)

        ' draw the hemline
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbHem.Y
        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
        ' gdBHemline is the hem arc from centre back to side plus gdBHemlineExt.
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        ' draw the facing on the waistline
        If udtStyle.LWaist = 11 Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)
            Call DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, _
                                                CbWaistPt, BSideWaist, LeftBot)
        End If


        ' draw the seam allowances
        If udtSetting.SeamAll > 0 Then
            ' draw the lining hemline for an slinky skirt - net effect is no hem
            Call DrawSheathFlaredBackHemline(BSideHip, BSideHem, 0.0#)
            ' draw the seams
            Call AddSeams(112, colLBack, True)
        End If



        ' draw the text
        dpP0.X = -(gdBodyWidth - 2.0#)
        ' The back label sits 2 in from the edge given by gdBodyWidth.
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' come back left to cut second piece
        Call GetSeparatePiecesBackOffset(dpP0)
        ' Piece 112 is separated only after its seams and label are drawn.
        Call SeparatePieces(112, dpP0)


    End Sub

    ''' <summary>
    ''' Draws the pleated front. The piece is widened by a rectangle ShiftX wide, inserted at the
    ''' dart, with the pleat centre drawn inside it. Everything from the dart to the side, waist to
    ''' hem, is moved by ShiftX while the centre front part stays put. The flare comes from the
    ''' fixed FlareHem of 5, not from HemFlare.
    ''' </summary>
    Friend Sub FlaredPleatedSkirtFront()

        ' ****************************************************************************
        ' This sub draws the front skirt pieces of the pleated style.
        ' ****************************************************************************
        Dim ShiftX As Double = 0.0#
        Dim FlareHem As Double = 5.0#

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' determine the dart size at the side waist, top of fwd dart and the hip point
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' calc the front dart points
            Call CalcTwoFrontSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

            ' calc the front and back hemlines
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' draw the front skirt - draws the center vertical pieces
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' init global variable
            gdFWaistLength = FWaist
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            ' DartPt2 is put at hip depth below the side waist so the angle found from it closes
            ' the second dart at that level.
            DartPt2.Y = FSideWaist.Y - udtSetting.HipDepth

            ' calc the length if the arc
            HipCurveLength = LENGTHOFARC(FSideWaist, FMidHip, FSideHip)

            ' calc the dart rotation angle
            dAngle = CalcAngle(DartPt2, RDart2, LDart2)

            ' calc the fwd width dart intake
            LegLength = LINELENGTH(FSideWaist, DartPt2)
            Call LinePt(DartPt2, FSideWaist, LegLength, -dAngle, FSideWaist)

            ' drop out the arc at the fwd dart to the sideseam
            dpP1.X = LDart1.X - 0.25
            dpP1.Y = LDart1.Y
            ' The waist from LDart1 to the side is cut along the curve to FWaist - FCwd.
            Call LocatePtArc(LDart1, dpP1, FSideWaist, FWaist - FCwd, FSideWaist)

            ' calc the sideseam locationif sideseam is straight
            dpP0.X = 0.0#
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0.0#
            dpP1.Y = 0.0#
            ' Angle for a flare of FlareHem over the centre front line from the waist down to Y =
            ' 0.
            dAngle = INCHtoRAD(dpP0, dpP1, FlareHem)

            ' rotate the hipline and extend the side seam for the hems flare
            LegLength = LINELENGTH(FSideHip, FSideWaist)
            ' The side seam is this waist-to-hip line turned by the flare angle. The hem on it is
            ' then placed SkirtFinLength - SsDrop from the side waist.
            Call LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHem)

            ' locate the hemline
            Call Locate(FSideWaist, FSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, FSideHem)

            ' shift the width of the pleats over by the distance of the width of the rectangle
            ShiftX = 6.0#
            ' ShiftX sets the rectangle width, and the fake pleat lines, hem curve and hem-fold
            ' line all follow it. The pleat centre is placed at a literal 3, so it is midway only
            ' while ShiftX is 6.
            FSideWaist.X = FSideWaist.X - ShiftX
            FMidHip.X = FMidHip.X - ShiftX
            FSideHip.X = FSideHip.X - ShiftX
            FSideHem.X = FSideHem.X - ShiftX

            ' draw the first dart
            Call AddLineBP(CfWaistPt, RDart1)
            Call AddLineBP(RDart1, DartPt1)

            dpP1.X = DartPt1.X
            dpP1.Y = 0.0#
            Call DrawMarkings(DartPt1, dpP1)

            ' draw the fake pleat
            dpP0.X = DartPt1.X - ShiftX
            dpP0.Y = DartPt1.Y
            dpP1.X = LDart1.X - ShiftX
            dpP1.Y = LDart1.Y
            Call AddLineBP(dpP0, dpP1)
            dpP0.X = DartPt1.X - ShiftX
            dpP0.Y = DartPt1.Y
            dpP1.X = DartPt1.X - ShiftX
            dpP1.Y = 0.0#
            Call DrawMarkings(dpP0, dpP1)

            ' draw the first pleat
            dpP0.X = DartPt1.X - 3.0#
            ' 3 from the dart is half of the 6-wide rectangle.
            dpP0.Y = DartPt1.Y
            dpP1.X = DartPt1.X - 3.0#
            dpP1.Y = 0.0#
            Call DrawPleatCenter(dpP0, dpP1)

            ' draw the front real pleat close intake
            dpP0.X = DartPt1.X - ShiftX
            dpP0.Y = DartPt1.Y
            Call AddLineBP(dpP0, DartPt1)
            dpP0.X = DartPt1.X - ShiftX
            dpP0.Y = 0.0#
            dpP1.X = DartPt1.X
            dpP1.Y = 0.0#
            ' The hem under the inserted rectangle is a straight line from the dart across ShiftX.
            Call DrawHemline(dpP0, dpP1)

            ' draw the fake pleat
            dpP0.X = LDart1.X - ShiftX
            dpP0.Y = LDart1.Y
            Call AddLineBP(dpP0, FSideWaist)

            ' draw the side seam and hem
            Call AddLineBP(FSideWaist, FSideHem)

            ' draw the hemline
            dpP1.X = DartPt1.X - 0.25 - ShiftX
            dpP1.Y = 0.0#
            CenterHem.X = DartPt1.X - ShiftX
            CenterHem.Y = 0.0#
            Call DrawHemlineCurve(FSideHem, dpP1, CenterHem)
            dpP0.X = DartPt1.X
            dpP0.Y = 0.0#
            Call DrawHemline(dpP0, CfHem)
            LegLength = LINELENGTH(dpP0, CfHem)
            ' The front hem length is the shifted side hem curve plus gdFHemlineExt plus the
            ' straight hem from the dart to centre front.
            gdFHemline = LENGTHOFARC(CenterHem, dpP1, FSideHem) + gdFHemlineExt + LegLength

            ' draw the seam allowance on the 3 side and hem boundries
            If udtSetting.SeamAll > 0.0# Then
                ' draw the hem line across the face of the hem fold
                dpP0.X = DartPt1.X - ShiftX
                ' The hem-fold line runs HemWidth below the hem line at Y = 0, from the shifted
                ' dart line to centre front.
                dpP0.Y = -udtSetting.HemWidth
                dpP1.X = 0.0#
                dpP1.Y = -udtSetting.HemWidth
                Call DrawHemlineSeam(dpP0, dpP1)
                ' find the corner sa points
                Call Locate(FSideHem, FSideHip, udtSetting.SeamAll, P0)
                Call LinePt(FSideHem, P0, udtSetting.SeamAll, gdRAngle, P0)
                Call Locate(FSideHip, FSideHem, udtSetting.SeamAll, P1)
                Call LinePt(FSideHip, P1, udtSetting.SeamAll, -gdRAngle, P1)
                ' find the intersection of the across the hem line and the side = 'Int1'
                Call Locate(P0, P1, -udtSetting.HemWidth, Int1)
                Call DrawHemlineSeam(P0, Int1)

                ' draw the arc from the point of the pleat to the hem
                dpP0.X = CenterHem.X
                dpP0.Y = CenterHem.Y - udtSetting.HemWidth
                dpP1.X = dpP0.X - 0.25
                dpP1.Y = dpP0.Y
                ' Closes the hem allowance with an arc from Int1 to the pleat line, HemWidth below
                ' the hem.
                Call AddArcBP(Int1, dpP1, dpP0)

                ' draw the seam allowances
                Call AddSeams(108, colLFront, True)
            End If

            ' draw the text
            dpP0.X = -4.0#
            dpP0.Y = CfWaistPt.Y - 6.0#
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim MethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the pleated back, mirroring the front with +ShiftX and positive angles. The waist
    ''' beyond the pleat is set to BWaist - BCwd. There is no Try block here.
    ''' </summary>
    Friend Sub FlaredPleatedSkirtBack()

        ' ****************************************************************************
        ' This sub draws the back skirt pieces of the pleated style.
        ' ****************************************************************************
        Dim ShiftX As Double = 0.0#
        Dim FlareHem As Double = 5.0#

        ' determine the dart size at the side waist, top of fwd dart and the hip point
        Call GetLayer(iLayerNum, colLayerColor, 2)

        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' calc the back dart points
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        ' calc the hemlines
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' draw the back skirt - draws the center vertical pieces
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        ' init global variable
        gdBWaistLength = BWaist
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        ' This hip-depth dart tip serves only to find the rotation angle. The drawn tip is reset
        ' to LBDartLength below the centre back waist before the dart is drawn.
        DartPt1.Y = BSideWaist.Y - udtSetting.HipDepth

        ' calc the dart rotation angle
        dAngle = CalcAngle(DartPt1, RDart1, LDart1)

        ' calc the fwd width dart intake
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        Call LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)

        ' calc the sideseam location if sideseam is straight
        dpP0.X = 0.0#
        dpP0.Y = CbWaistPt.Y
        dpP1.X = 0.0#
        dpP1.Y = 0.0#
        dAngle = INCHtoRAD(dpP0, dpP1, FlareHem)

        ' rotate the hipline and extend the side seam for the hems flare
        LegLength = LINELENGTH(BSideHip, BSideWaist)
        Call LinePt(BSideWaist, BSideHip, LegLength, dAngle, BSideHem)

        ' shift the width of the pleats over by the distance of the width of the rectangle
        ShiftX = 6.0#
        BSideWaist.X = BSideWaist.X + ShiftX
        BMidHip.X = BMidHip.X + ShiftX
        BSideHip.X = BSideHip.X + ShiftX
        BSideHem.X = BSideHem.X + ShiftX

        ' draw the first dart
        DartPt1.Y = CbWaistPt.Y - udtSetting.LBDartLength
        Call AddLineBP(CbWaistPt, LDart1)
        Call AddLineBP(LDart1, DartPt1)

        dpP1.X = DartPt1.X
        dpP1.Y = 0.0#
        Call DrawMarkings(DartPt1, dpP1)

        ' draw the fake pleat
        dpP0.X = DartPt1.X + ShiftX
        dpP0.Y = DartPt1.Y
        dpP1.X = RDart1.X + ShiftX
        dpP1.Y = RDart1.Y
        Call AddLineBP(dpP0, dpP1)
        dpP0.X = DartPt1.X + ShiftX
        dpP0.Y = DartPt1.Y
        dpP1.X = DartPt1.X + ShiftX
        dpP1.Y = 0.0#
        Call DrawMarkings(dpP0, dpP1)

        ' draw the fake pleat
        dpP0.X = DartPt1.X + 3.0#
        dpP0.Y = DartPt1.Y
        dpP1.X = DartPt1.X + 3.0#
        dpP1.Y = 0.0#
        Call DrawPleatCenter(dpP0, dpP1)

        ' draw the front real pleat close intake
        dpP0.X = DartPt1.X + ShiftX
        dpP0.Y = DartPt1.Y
        Call AddLineBP(dpP0, DartPt1)
        dpP0.X = DartPt1.X + ShiftX
        dpP0.Y = 0.0#
        dpP1.X = DartPt1.X
        dpP1.Y = 0.0#
        Call DrawHemline(dpP0, dpP1)

        ' draw the fake pleat
        dpP0.X = RDart1.X + ShiftX
        dpP0.Y = RDart1.Y
        Call Locate(dpP0, BSideWaist, (BWaist - BCwd), BSideWaist)
        Call AddLineBP(dpP0, BSideWaist)

        ' draw the side seam and hem
        Call Locate(BSideWaist, BSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, BSideHem)
        Call AddLineBP(BSideWaist, BSideHem)

        ' draw the grainline
        dpP0.X = CbWaistPt.X + 2.0#
        dpP0.Y = CbWaistPt.Y - 2
        dpP1.X = CbWaistPt.X + 2.0#
        dpP1.Y = 2.0#
        Call DrawGrainline(dpP0, dpP1)


        ' draw the hemline
        dpP0.X = DartPt1.X
        dpP0.Y = 0.0#
        Call DrawHemline(dpP0, CbHem)
        LegLength = LINELENGTH(dpP0, CbHem)
        dpP0.X = DartPt1.X + ShiftX
        dpP0.Y = 0.0#
        dpP1.X = dpP0.X + 0.25
        dpP1.Y = 0.0#
        Call DrawHemlineCurve(dpP0, dpP1, BSideHem)
        ' The back hem length adds ShiftX for the straight hem under the pleat rectangle, the
        ' dart-to-centre-back hem, and gdBHemlineExt.
        gdBHemline = LENGTHOFARC(dpP0, dpP1, BSideHem) + ShiftX + LegLength + gdBHemlineExt

        ' draw the facing on the waistline
        If udtStyle.LWaist = 11 Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)
            Call DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, _
                                                CbWaistPt, BSideWaist, LeftBot)
        End If


        ' draw the seam allowances on the 3 side and hem boundries
        If udtSetting.SeamAll > 0.0# Then
            ' draw the hem line across the face of the hem fold
            dpP0.X = DartPt1.X + ShiftX
            dpP0.Y = -udtSetting.HemWidth
            dpP1.X = CbHem.X
            dpP1.Y = -udtSetting.HemWidth
            Call DrawHemlineSeam(dpP0, dpP1)

            ' find the corner sa points
            Call Locate(BSideHem, BSideHip, udtSetting.SeamAll, P0)
            Call LinePt(BSideHem, P0, udtSetting.SeamAll, -gdRAngle, P0)
            Call Locate(BSideHip, BSideHem, udtSetting.SeamAll, P1)
            Call LinePt(BSideHip, P1, udtSetting.SeamAll, gdRAngle, P1)
            ' find the intersection of the across the hem line and the side = 'Int1'
            Call Locate(P0, P1, -udtSetting.HemWidth, Int1)
            Call DrawHemlineSeam(P0, Int1)

            ' draw the arc from the point of the pleat to the hem
            dpP0.X = DartPt1.X + ShiftX
            dpP0.Y = CbHem.Y - udtSetting.HemWidth
            dpP1.X = dpP0.X + 0.25
            dpP1.Y = dpP0.Y
            Call AddArcBP(Int1, dpP1, dpP0)

            ' draw the seam allowances
            Call AddSeams(112, colLBack, True)
        End If

        ' draw the text
        dpP0.X = -(gdBodyWidth - 2.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' come back left to cut second piece
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' Draws one gathered piece labelled for both front and back. The side seam is pushed out by
    ''' Gathers to provide the gathering width. The seam runs the full FinLength from the side
    ''' waist, with no SsDrop deduction.
    ''' </summary>
    Friend Sub FlaredGatheredSkirt()

        ' ****************************************************************************
        ' This sub draws the front skirt pieces of the Gathered style.
        ' ****************************************************************************

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' determine the dart size at the side waist, top of fwd dart and the hip point
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' calc the front dart points
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            ' calc the front and back hemlines
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' draw the front skirt - draws the center vertical pieces
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' init global variable
            gdFWaistLength = FWaist
            gdBWaistLength = BWaist
            ' Gathers is half of the eased waist. Example: WaistCir 28 and WaistEase 1 give (29 *
            ' 2) / 4 = 14.5 added to the piece width.
            Gathers = (udtMeas.WaistCir + udtSetting.WaistEase) * 2 / 4

            dpP0.X = 0.0#
            dpP0.Y = CfWaistPt.Y
            dpP1.X = 0.0#
            dpP1.Y = 0.0#
            dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)
            dAngle = CalcAngle(DartPt1, RDart1, LDart1)
            LegLength = LINELENGTH(FSideWaist, DartPt1)
            ' Closes the dart by turning the side waist, and then the side hem, about the dart
            ' point by the dart angle.
            Call LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)
            FSideHem.X = FSideHip.X
            FSideHem.Y = 0.0#
            LegLength = LINELENGTH(DartPt1, FSideHem)
            Call LinePt(DartPt1, FSideHem, LegLength, -dAngle, FSideHem)
            ' The hem sits FinLength from the side waist along the rotated seam.
            Call Locate(FSideWaist, FSideHem, udtSetting.FinLength, FSideHem)

            ' draw the gathered sideseam - Need to adjust for the width of the gathers here
            FSideWaist.X = FSideWaist.X - Gathers
            ' Both ends shift by the same amount, so the seam moves away from centre front
            ' parallel to itself and keeps its angle.
            FSideHem.X = FSideHem.X - Gathers
            Call AddLineBP(FSideWaist, FSideHem)

            ' draw the top curve of the gathered skirt - drops down at the Center to form part of the
            ' waistband
            dpP1.X = -0.25
            dpP1.Y = CfWaistPt.Y
            dpP2.X = FSideWaist.X - Gathers ' this length is adjusted to account for the gathers
            dpP2.Y = FSideWaist.Y
            Call AddArcBP(CfWaistPt, dpP1, FSideWaist)


            ' draw the hemline curve
            dpP1.X = -0.25
            dpP1.Y = CfHem.Y


            Select Case udtStyleText.SkirtWrapShape
                Case "Straight"
                    ' Draw a Straight Hem Line
                    Call DrawHemlineCurve(FSideHem, dpP1, CfHem)

                Case "Diagonal", "Rounded", "Curved", "Scalloped"
                    ' draw the curve
                    Call AddArcBP(FSideHem, dpP1, CfHem)

            End Select
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            ' draw the seam allowances
            If udtSetting.SeamAll > 0 Then
                Select Case udtStyleText.SkirtWrapShape
                    Case "Straight"
                        ' Draw a Straight Hem Line
                        ' draw the lining hemline for an slinky skirt - net effect is no hem
                        Call DrawSheathFlaredFrontHemline(FSideWaist, FSideHem, 0.0#)

                End Select
                ' draw the seams
                Call AddSeams(108, colLFront, True)
            End If

            ' draw the text
            dpP0.X = -4.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Front and Back"
            Call DrawStyleText(dpP0, 108)
            ' Each extra label line steps down 0.375 below the one before it.
            gsPieceName = "Cut Two on Fold"
            dpP0.Y = dpP0.Y - 0.375
            Call DrawTextToAngle(dpP0, 0.0#)
            gsPieceName = "Or Four with Seams"
            dpP0.Y = dpP0.Y - 0.375
            Call DrawTextToAngle(dpP0, 0.0#)

        Catch ex As Exception
            Dim MethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the gored front in two pieces, split along the dart line: the centre front (layer 1,
    ''' piece 108) and the side front (layer 7, piece 109). Each seam flares by a third of HemFlare.
    ''' FlareDepth chooses where the side seam starts to flare, in the same four cases as the flared
    ''' skirt.
    ''' </summary>
    Friend Sub FlaredGoredSkirtFront()
        ' ****************************************************************************
        ' This sub draws the front skirt pieces of the gored style.
        ' ****************************************************************************
        Dim SideHip As New Point2d
        Dim TuckPoint As New Point2d
        ' This local CfHem hides the module field, so the centre front hem point computed here
        ' stays inside this sub.
        Dim CfHem As New Point2d

        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' determine the dart size at the side waist, top of fwd dart and the hip point
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' calc the front dart points
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            ' calc the front and back hemlines
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' draw the front skirt - draws the center vertical pieces
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' Draw the Side-Front 
            Call GetLayer(iLayerNum, colLayerColor, 7)

            ' init global variable
            gdFWaistLength = FWaist
            FCenterHem.X = DartPt1.X ' Center Hem Point
            FCenterHem.Y = 0.0#
            SideFrontHem.X = DartPt1.X ' Mid-Side Front Hem Point
            SideFrontHem.Y = 0.0#

            If udtSetting.FlareDepth = 0 Then
                ' Draw up and over the top
                SideHip.X = DartPt1.X
                SideHip.Y = DartPt1.Y
                TuckPoint.X = FSideWaist.X
                TuckPoint.Y = FSideWaist.Y
                dpP1.X = FSideWaist.X
                dpP1.Y = SideFrontHem.Y
                ' HemFlare / 3 per seam. Example: a HemFlare of 6 gives 2 on each seam line.
                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 3.0#)

                Call AddLineBP(LDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)

                LegLength = LINELENGTH(FSideHip, FSideWaist)
                Call LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHem)
                ' The side seam is SkirtFinLength - SsDrop long, measured from the side waist.
                Call Locate(FSideWaist, FSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, FSideHem)
                Call AddLineBP(FSideWaist, FSideHem)

                LegLength = LINELENGTH(SideHip, SideFrontHem)
                ' The dart-line seam turns by +dAngle where the side seam turned by -dAngle, so
                ' the side front widens at both edges.
                Call LinePt(SideHip, SideFrontHem, LegLength, dAngle, SideFrontHem)

                Call AddLineBP(SideHip, SideFrontHem)


            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                ' fix the fullness issue
                SideHip.X = DartPt1.X
                SideHip.Y = DartPt1.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, TuckPoint)
                dpP1.X = TuckPoint.X
                dpP1.Y = TuckPoint.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, TuckPoint)

                dpP1.X = TuckPoint.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(TuckPoint, dpP1, udtSetting.HemFlare / 3.0#)

                LegLength = LINELENGTH(TuckPoint, dpP1)
                Call LinePt(TuckPoint, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(TuckPoint, FSideHem)

                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    SideHip.X = DartPt1.X
                    SideHip.Y = DartPt1.Y
                    LegLength = LINELENGTH(SideHip, SideFrontHem)
                    Call LinePt(SideHip, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(LDart1, DartPt1)

                    Call AddLineBP(SideHip, SideFrontHem)
                    Call FilledRectangleMarking(DartPt1)
                Else
                    SideHip.X = DartPt1.X
                    SideHip.Y = DartPt1.Y
                    LegLength = LINELENGTH(SideHip, SideFrontHem)
                    Call LinePt(SideHip, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(LDart1, DartPt1)
                    Call AddLineBP(SideHip, SideFrontHem)
                    Call FilledRectangleMarking(DartPt1)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                SideHip.X = DartPt1.X
                SideHip.Y = -udtSetting.LFDartLength
                TuckPoint.X = FSideHip.X
                TuckPoint.Y = FSideHip.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                dpP1.X = TuckPoint.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(TuckPoint, dpP1, udtSetting.HemFlare / 3.0#)
                LegLength = LINELENGTH(TuckPoint, dpP1)
                Call LinePt(TuckPoint, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(TuckPoint, FSideHem)

                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    SideHip.X = DartPt1.X
                    SideHip.Y = FSideHip.Y
                    LegLength = LINELENGTH(SideHip, SideFrontHem)
                    Call LinePt(SideHip, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(LDart1, DartPt1)
                    Call AddLineBP(DartPt1, SideHip)
                    Call AddLineBP(SideHip, SideFrontHem)
                    Call FilledRectangleMarking(DartPt1)
                Else
                    SideHip.Y = DartPt1.Y
                    LegLength = LINELENGTH(SideHip, SideFrontHem)
                    Call LinePt(SideHip, SideFrontHem, LegLength, dAngle, SideFrontHem)
                    Call AddLineBP(LDart1, DartPt1)
                    Call AddLineBP(SideHip, SideFrontHem)
                    Call FilledRectangleMarking(DartPt1)
                End If

            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, TuckPoint)
                Call AddLineBP(FSideHip, TuckPoint)

                dpP1.X = TuckPoint.X
                dpP1.Y = SideFrontHem.Y
                dAngle = INCHtoRAD(TuckPoint, dpP1, udtSetting.HemFlare / 3.0#)
                LegLength = LINELENGTH(TuckPoint, dpP1)
                Call LinePt(TuckPoint, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(TuckPoint, FSideHem)

                Call AddLineBP(LDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                SideHip.X = DartPt1.X
                SideHip.Y = TuckPoint.Y
                Call AddLineBP(DartPt1, SideHip)
                LegLength = LINELENGTH(SideHip, SideFrontHem)
                Call LinePt(SideHip, SideFrontHem, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(SideHip, SideFrontHem)
            End If

            ' The side front waist runs straight from LDart1 to the side waist.
            Call AddLineBP(LDart1, FSideWaist)

            ' draw the grainline
            dpP0.X = LDart1.X - 2
            dpP0.Y = LDart1.Y - 2
            dpP1.X = LDart1.X - 2
            dpP1.Y = FSideHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)

            ' draw the hemline
            dpP1.X = SideFrontHem.X - 3.0#
            dpP1.Y = SideFrontHem.Y - 0.25
            Call DrawHemline(FSideHem, SideFrontHem)
            ' gdFHemline starts with the side front hem; the centre panel hem and gdFHemlineExt
            ' are added further down.
            gdFHemline = LINELENGTH(SideFrontHem, FSideHem)

            ' Draw the Center-Front Panel
            Call GetLayer(iLayerNum, colLayerColor, 1)
            ' draw the top of the panel
            Call AddLineBP(CfWaistPt, RDart1)

            If udtSetting.FlareDepth = 0 Then
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(DartPt1, FCenterHem)
                Call LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(DartPt1, FCenterHem)

                ' With NumGores = 2 the centre front edge is turned by dAngle and drawn as a
                ' flared seam. Otherwise it is left as SkirtFrontSeams drew it.
                If udtStyle.NumGores = 2 Then
                    LegLength = LINELENGTH(CfWaistPt, CfHem)
                    Call LinePt(CfWaistPt, CfHem, LegLength, dAngle, CfHem)
                    Call AddLineBP(CfWaistPt, CfHem)
                End If
            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(DartPt1, FCenterHem)
                Call LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(DartPt1, FCenterHem)

                If udtStyle.NumGores = 2 Then
                    LegLength = LINELENGTH(CfWaistPt, CfHem)
                    Call LinePt(CfWaistPt, CfHem, LegLength, dAngle, CfHem)
                    Call AddLineBP(CfWaistPt, CfHem)
                End If
            Else
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                Call AddLineBP(DartPt1, SideHip)
                FCenterHem.X = SideHip.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(SideHip, FCenterHem)
                Call LinePt(SideHip, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(SideHip, FCenterHem)

                If udtStyle.NumGores = 2 Then
                    dpP1.X = 0.0#
                    dpP1.Y = SideHip.Y
                    Call AddLineBP(CfWaistPt, dpP1)
                    LegLength = LINELENGTH(dpP1, CfHem)
                    Call LinePt(dpP1, CfHem, LegLength, dAngle, CfHem)
                    Call AddLineBP(dpP1, CfHem)
                End If
            End If

            Select Case udtStyleText.SkirtWrapShape
                ' A "Straight" wrap draws the centre panel hem as a marking line; every other
                ' shape draws it as an outline edge.
                Case "Straight"
                    ' draw the line.
                    Call DrawMarkings(CfHem, FCenterHem)
                Case Else
                    Call AddLineBP(CfHem, FCenterHem)
            End Select

            gdFHemline = gdFHemline + LINELENGTH(CfHem, FCenterHem) + gdFHemlineExt


            ' draw the seam allowances
            If udtSetting.SeamAll > 0 Then
                Call DrawFlaredGoredFrontHemline(CfHem, DartPt1, DartPt1, FSideHip, _
                                                 FCenterHem, SideFrontHem, FSideHem, 0.0#)

                ' draw the seams
                Call AddSeams(108, colLFront, True)
                Call AddSeams(109, colLSFront, True)
            End If

            ' draw the Left Front text
            dpP0.X = -3.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

            ' draw the text for the FSS piece
            dpP0.X = FSideHip.X + 1.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Side Front"
            Call DrawText(dpP0, 109)

            ' Only the side front piece 109 is separated; piece 108 stays where it was drawn.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(109, dpP0)
        Catch ex As Exception
            Dim MethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the gored back in two pieces: centre back (piece 112) and side back (layer 8, piece
    ''' 113), with filled circles where the front uses rectangles. There is no Try block here.
    ''' </summary>
    Friend Sub FlaredGoredSkirtBack()

        ' ****************************************************************************
        ' This sub draws the back skirt pieces of the gored style.
        ' ****************************************************************************
        Dim FlarePivot As New Point2d
        Dim TuckPoint As New Point2d

        Call GetLayer(iLayerNum, colLayerColor, 2)

        ' determine the dart size at the side waist, and the hip point
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' calc the back dart points
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        ' calc the back hemline points
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' draw the back skirt - draws the center vertical pieces - includes the top dart
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        ' Draw the Side-Back 
        Call GetLayer(iLayerNum, colLayerColor, 8)

        ' init the waist measures & centerback hem point
        gdBWaistLength = BWaist
        BCenterHem.X = DartPt1.X ' Center Hem Point
        BCenterHem.Y = 0.0#
        SideBackHem.X = DartPt1.X ' Mid-Side Back Hem Point
        SideBackHem.Y = 0.0#

        ' calc the dart rotation angle and draw the waistline and bottom dart leg of the SS piece
        If udtSetting.FlareDepth = 0 Then
            ' Draw up and over to the centersideback dart point
            TuckPoint.X = DartPt1.X
            TuckPoint.Y = DartPt1.Y
            FlarePivot.X = BSideWaist.X
            FlarePivot.Y = BSideWaist.Y
            dpP1.X = BSideWaist.X
            dpP1.Y = SideBackHem.Y
            dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 3.0#)

            Call AddLineBP(RDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)

            LegLength = LINELENGTH(BSideHip, BSideWaist)
            Call LinePt(BSideWaist, BSideHip, LegLength, dAngle, BSideHem)
            Call Locate(BSideWaist, BSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, BSideHem)
            Call AddLineBP(BSideWaist, BSideHem)
            LegLength = LINELENGTH(TuckPoint, SideBackHem)
            Call LinePt(TuckPoint, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(TuckPoint, SideBackHem)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            ' Draw up and over to the centersideback dart point

            ' fix the fullness issue
            TuckPoint.X = DartPt1.X
            TuckPoint.Y = DartPt1.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, FlarePivot)
            dpP1.X = FlarePivot.X
            dpP1.Y = FlarePivot.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, FlarePivot)

            dpP1.X = FlarePivot.X
            dpP1.Y = SideBackHem.Y
            dAngle = INCHtoRAD(FlarePivot, dpP1, udtSetting.HemFlare / 3.0#)

            LegLength = LINELENGTH(FlarePivot, dpP1)
            Call LinePt(FlarePivot, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(FlarePivot, BSideHem)
            Call AddLineBP(RDart1, DartPt1)
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                TuckPoint.X = DartPt1.X
                TuckPoint.Y = DartPt1.Y
                LegLength = LINELENGTH(TuckPoint, SideBackHem)
                Call LinePt(TuckPoint, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(TuckPoint, SideBackHem)
                Call FilledCircleMarking(DartPt1)
            Else
                TuckPoint.X = DartPt1.X
                TuckPoint.Y = DartPt1.Y
                LegLength = LINELENGTH(TuckPoint, SideBackHem)
                Call LinePt(TuckPoint, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(TuckPoint, SideBackHem)
            End If

        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            ' Draw up and over to the centersideback dart point

            ' fix the fullness issue
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, FlarePivot)
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            dpP1.X = BSideHip.X
            dpP1.Y = SideBackHem.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 3.0#)
            LegLength = LINELENGTH(BSideHip, dpP1)
            Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSideHip, BSideHem)

            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                TuckPoint.X = DartPt1.X
                TuckPoint.Y = BSideHip.Y
                LegLength = LINELENGTH(TuckPoint, SideBackHem)
                Call LinePt(TuckPoint, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(RDart1, DartPt1)
                Call AddLineBP(DartPt1, TuckPoint)
                Call AddLineBP(TuckPoint, SideBackHem)
                Call FilledCircleMarking(DartPt1)
            Else
                TuckPoint.Y = DartPt1.Y
                LegLength = LINELENGTH(TuckPoint, SideBackHem)
                Call LinePt(TuckPoint, SideBackHem, LegLength, -dAngle, SideBackHem)
                Call AddLineBP(RDart1, DartPt1)
                Call AddLineBP(TuckPoint, SideBackHem)
                Call FilledCircleMarking(DartPt1)
            End If

        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            ' Draw up and over to the centersideback dart point
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FlarePivot)
            Call AddLineBP(BSideHip, FlarePivot)

            dpP1.X = FlarePivot.X
            dpP1.Y = SideBackHem.Y
            dAngle = INCHtoRAD(FlarePivot, dpP1, udtSetting.HemFlare / 3.0#)
            LegLength = LINELENGTH(FlarePivot, dpP1)
            Call LinePt(FlarePivot, dpP1, LegLength, dAngle, BSideHem)

            Call AddLineBP(FlarePivot, BSideHem)
            Call AddLineBP(RDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            TuckPoint.X = DartPt1.X
            TuckPoint.Y = FlarePivot.Y
            Call AddLineBP(DartPt1, TuckPoint)
            LegLength = LINELENGTH(TuckPoint, SideBackHem)
            Call LinePt(TuckPoint, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(TuckPoint, SideBackHem)

        End If

        ' draw the hemline
        dpP1.X = SideBackHem.X + 3.0#
        dpP1.Y = SideBackHem.Y - 0.25
        Call DrawHemline(BSideHem, SideBackHem)
        gdBHemline = LINELENGTH(SideBackHem, BSideHem)

        Call AddLineBP(RDart1, BSideWaist)

        ' draw the grainline
        dpP0.X = LDart1.X + 2
        dpP0.Y = LDart1.Y - 2
        dpP1.X = LDart1.X + 2
        dpP1.Y = BSideHem.Y + 2
        Call DrawGrainline(dpP0, dpP1)

        '*********************************************************************
        '*               Draw the Center-Back Panel                          *
        '*********************************************************************
        Call GetLayer(iLayerNum, colLayerColor, 2)

        ' draw the top of the piece
        Call AddLineBP(CbWaistPt, LDart1)

        If udtSetting.FlareDepth = 0 Then
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(DartPt1, BCenterHem)
            Call LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(DartPt1, BCenterHem)

            If udtStyle.NumGores = 2 Then
                LegLength = LINELENGTH(CbWaistPt, CbHem)
                Call LinePt(CbWaistPt, CbHem, LegLength, -dAngle, CbHem)
                Call AddLineBP(CbWaistPt, CbHem)
            End If
        ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(DartPt1, BCenterHem)
            Call LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(DartPt1, BCenterHem)

            If udtStyle.NumGores = 2 Then
                LegLength = LINELENGTH(CbWaistPt, CbHem)
                Call LinePt(CbWaistPt, CbHem, LegLength, -dAngle, CbHem)
                Call AddLineBP(CbWaistPt, CbHem)
            End If
        Else
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            TuckPoint.X = DartPt1.X
            Call AddLineBP(DartPt1, TuckPoint)
            BCenterHem.X = TuckPoint.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(TuckPoint, BCenterHem)
            Call LinePt(TuckPoint, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(TuckPoint, BCenterHem)

            If udtStyle.NumGores = 2 Then
                dpP1.X = CbWaistPt.X
                dpP1.Y = TuckPoint.Y
                Call AddLineBP(CbWaistPt, dpP1)
                LegLength = LINELENGTH(dpP1, CbHem)
                Call LinePt(dpP1, CbHem, LegLength, -dAngle, CbHem)
                Call AddLineBP(dpP1, CbHem)
            End If
        End If


        Call DrawHemline(CbHem, BCenterHem)
        gdBHemline = gdBHemline + LINELENGTH(CbHem, BCenterHem) + gdBHemlineExt
        ' gdHemLength is front plus back, so the front gored sub must already have set gdFHemline
        ' when this runs.
        gdHemLength = gdFHemline + gdBHemline

        ' draw the seam allowances
        If udtSetting.SeamAll > 0 Then

            Call DrawFlaredGoredBackHemline(CbHem, DartPt1, DartPt1, FlarePivot, BCenterHem, _
                            SideBackHem, BSideHem, 0.0#)
        End If

        ' draw the seam allowances
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(112, colLBack, True)
            Call AddSeams(113, colLSBack, True)
        End If
        ' draw the text
        dpP0.X = -(gdBodyWidth - 1.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' The side back label is placed BCwd + BDart in from the gdBodyWidth edge.
        dpP0.X = -(gdBodyWidth - (BCwd + BDart)) + 0.5
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, 113)

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(113, dpP0)

        ' Offset the separation so they don't over-lap
        dpP0.X = dpP0.X - 5.0#
        ' Piece 112 moves 5 further than the side back offset so the two pieces do not overlap.
        dpP0.Y = 0.0#

        SeparatePieces(112, dpP0)


    End Sub

    ''' <summary>
    ''' Draws the ten-gored front as three pieces: the side front (layer 5, piece 110), the panel
    ''' between the two darts (layer 7, piece 109) and the centre front (layer 1, piece 108). Each
    ''' seam flares by a fifth of HemFlare, so the pieces together give the full flare.
    ''' </summary>
    Friend Sub FlaredTenGoredSkirtFront()
        ' ****************************************************************************
        ' This sub draws the front skirt pieces of the ten gored style.
        ' ****************************************************************************
        Dim FlareHem As New Point2d
        Dim NewHipLine As New Point2d
        Dim TuckPoint As New Point2d
        Dim SideBackDartPt As New Point2d
        Dim CfHem As New Point2d


        Try
            ' Forces two front darts before the dart calculation. This setting stays in udtStyle
            ' after the sub returns.
            udtStyle.NumFWaistDarts = 2

            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' determine the dart size at the side waist, top of fwd dart and the hip point
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' calc the front dart points
            Call CalcTwoFrontSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

            ' calc the front and back hemlines
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' draw the front skirt - draws the center vertical pieces - includes the sideseam
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' draw the Left Front Panel
            Call GetLayer(iLayerNum, colLayerColor, 5)

            ' init global variable
            gdFWaistLength = FWaist
            FCenterHem.X = DartPt2.X ' Center Hem Point
            FCenterHem.Y = 0.0#
            SideFrontHem.X = DartPt2.X ' Mid-Side Front Hem Point
            SideFrontHem.Y = 0.0#
            SideBackDartPt.X = DartPt2.X
            SideBackDartPt.Y = 0.0#

            ' calc the location of the sideseam pivot point
            If udtSetting.FlareDepth = 0 Then
                ' Draw up and over to the centersideback dart point
                NewHipLine.X = DartPt2.X
                NewHipLine.Y = DartPt2.Y
                TuckPoint.X = FSideWaist.X
                TuckPoint.Y = FSideWaist.Y
                dpP1.X = FSideWaist.X
                dpP1.Y = SideBackDartPt.Y
                ' HemFlare / 5 per seam. Example: a HemFlare of 5 gives 1 on each seam line.
                dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare / 5.0#)

                Call AddLineBP(LDart2, DartPt2)
                Call FilledRectangleMarking(DartPt2)
                LegLength = LINELENGTH(FSideHip, FSideWaist)
                Call LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHem)
                Call Locate(FSideWaist, FSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, FSideHem)
                Call AddLineBP(FSideWaist, FSideHem)
                LegLength = LINELENGTH(NewHipLine, SideBackDartPt)
                Call LinePt(NewHipLine, SideBackDartPt, LegLength, dAngle, SideBackDartPt)
                Call AddLineBP(NewHipLine, SideBackDartPt)

            ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
                ' fix the fullness issue
                NewHipLine.X = DartPt2.X
                NewHipLine.Y = DartPt2.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.FlareDepth, TuckPoint)
                dpP1.X = TuckPoint.X
                dpP1.Y = TuckPoint.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, TuckPoint)

                dpP1.X = TuckPoint.X
                dpP1.Y = SideBackDartPt.Y
                dAngle = INCHtoRAD(TuckPoint, dpP1, udtSetting.HemFlare / 5.0#)

                LegLength = LINELENGTH(TuckPoint, dpP1)
                Call LinePt(TuckPoint, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(TuckPoint, FSideHem)
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    NewHipLine.X = DartPt2.X
                    NewHipLine.Y = DartPt2.Y
                    LegLength = LINELENGTH(NewHipLine, SideBackDartPt)
                    Call LinePt(NewHipLine, SideBackDartPt, LegLength, dAngle, SideBackDartPt)
                    Call AddLineBP(LDart2, DartPt2)
                    Call AddLineBP(NewHipLine, SideBackDartPt)
                    Call FilledRectangleMarking(DartPt2)
                Else
                    NewHipLine.X = DartPt2.X
                    NewHipLine.Y = DartPt2.Y
                    LegLength = LINELENGTH(NewHipLine, SideBackDartPt)
                    Call LinePt(NewHipLine, SideBackDartPt, LegLength, dAngle, SideBackDartPt)
                    Call AddLineBP(LDart2, DartPt2)
                    Call AddLineBP(NewHipLine, SideBackDartPt)
                    Call FilledRectangleMarking(DartPt2)
                End If

            ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
                NewHipLine.X = DartPt2.X
                NewHipLine.Y = -udtSetting.LFDartLength
                TuckPoint.X = FSideHip.X
                TuckPoint.Y = FSideHip.Y
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                dpP1.X = TuckPoint.X
                dpP1.Y = SideBackDartPt.Y
                dAngle = INCHtoRAD(TuckPoint, dpP1, udtSetting.HemFlare / 5.0#)
                LegLength = LINELENGTH(TuckPoint, dpP1)
                Call LinePt(TuckPoint, dpP1, LegLength, -dAngle, FSideHem)
                Call AddLineBP(TuckPoint, FSideHem)
                If udtSetting.FlareDepth >= udtSetting.LFDartLength Then
                    NewHipLine.X = DartPt2.X
                    NewHipLine.Y = FSideHip.Y
                    LegLength = LINELENGTH(NewHipLine, SideBackDartPt)
                    Call LinePt(NewHipLine, SideBackDartPt, LegLength, dAngle, SideBackDartPt)
                    Call AddLineBP(LDart2, DartPt2)
                    Call AddLineBP(DartPt2, NewHipLine)
                    Call AddLineBP(NewHipLine, SideBackDartPt)
                    Call FilledRectangleMarking(DartPt2)
                Else
                    NewHipLine.Y = DartPt2.Y
                    LegLength = LINELENGTH(NewHipLine, SideBackDartPt)
                    Call LinePt(NewHipLine, SideBackDartPt, LegLength, dAngle, SideBackDartPt)
                    Call AddLineBP(LDart2, DartPt2)
                    Call AddLineBP(NewHipLine, SideBackDartPt)
                    Call FilledRectangleMarking(DartPt2)
                End If

            ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call AddArcBP(FSideWaist, dpP1, FSideHip)
                Call Locate(FSideHip, FSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, TuckPoint)
                Call AddLineBP(FSideHip, TuckPoint)

                dpP1.X = TuckPoint.X
                dpP1.Y = SideBackDartPt.Y
                dAngle = INCHtoRAD(TuckPoint, dpP1, udtSetting.HemFlare / 5.0#)
                LegLength = LINELENGTH(TuckPoint, dpP1)
                Call LinePt(TuckPoint, dpP1, LegLength, -dAngle, FSideHem)

                Call AddLineBP(TuckPoint, FSideHem)
                Call AddLineBP(LDart2, DartPt2)
                Call FilledRectangleMarking(DartPt2)
                NewHipLine.X = DartPt2.X
                NewHipLine.Y = TuckPoint.Y
                Call AddLineBP(DartPt2, NewHipLine)
                LegLength = LINELENGTH(NewHipLine, SideBackDartPt)
                Call LinePt(NewHipLine, SideBackDartPt, LegLength, dAngle, SideBackDartPt)
                Call AddLineBP(NewHipLine, SideBackDartPt)

            End If

            ' FlareHem keeps the point where the side front's dart seam starts to flare, for the
            ' seam-allowance hemline call below.
            FlareHem.X = NewHipLine.X
            FlareHem.Y = NewHipLine.Y

            ' add extension and draw the side seam and hem

            dpP1.X = LDart2.X - 0.25
            dpP1.Y = LDart2.Y - 0.05
            Call AddLineBP(LDart2, FSideWaist)

            ' draw the grainline
            dpP0.X = LDart2.X - 2
            dpP0.Y = LDart2.Y - 2
            dpP1.X = LDart2.X - 2
            dpP1.Y = FSideHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)

            dpP1.X = SideBackDartPt.X - 3.0#
            dpP1.Y = SideBackDartPt.Y - 0.25
            Call DrawHemline(FSideHem, SideBackDartPt)
            ' The side front's hem length is kept in dSideHemLength for the front total.
            dSideHemLength = LENGTHOFARC(FSideHem, dpP1, SideBackDartPt)

            dpP0.X = FSideHip.X + 1.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Side Front"
            Call DrawText(dpP0, 110)

            ' draw the Center Front Panel
            Call GetLayer(iLayerNum, colLayerColor, 7)

            ' init global variable
            SideFrontHem.X = DartPt1.X ' Mid-Side Front Hem Point
            SideFrontHem.Y = 0.0#
            FPanelHem.X = DartPt2.X ' Mid-Side Front Hem Point
            FPanelHem.Y = 0.0#
            If udtSetting.FlareDepth = 0 Then
                ' Draw up and over the top
                NewHipLine.X = DartPt1.X
                NewHipLine.Y = DartPt1.Y
                TuckPoint.X = DartPt2.X
                TuckPoint.Y = DartPt2.Y
                dpP1.X = DartPt2.X
                dpP1.Y = FPanelHem.Y
                dAngle = INCHtoRAD(DartPt2, dpP1, udtSetting.HemFlare / 5.0#)
                Call AddLineBP(LDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                Call AddLineBP(RDart2, DartPt2)
                Call FilledRectangleMarking(DartPt2)

                LegLength = LINELENGTH(FPanelHem, DartPt2)
                Call LinePt(DartPt2, FPanelHem, LegLength, -dAngle, FPanelHem)
                Call AddLineBP(DartPt2, FPanelHem)
                LegLength = LINELENGTH(NewHipLine, SideFrontHem)
                Call LinePt(NewHipLine, SideFrontHem, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(NewHipLine, SideFrontHem)

            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
                ' Draw up and over the top
                Call AddLineBP(LDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                Call AddLineBP(RDart2, DartPt2)
                Call FilledRectangleMarking(DartPt2)

                LegLength = LINELENGTH(DartPt1, SideFrontHem)
                Call LinePt(DartPt1, SideFrontHem, LegLength, dAngle, SideFrontHem)
                LegLength = LINELENGTH(DartPt2, FPanelHem)
                Call LinePt(DartPt2, FPanelHem, LegLength, -dAngle, FPanelHem)

                Call AddLineBP(DartPt1, SideFrontHem)
                Call AddLineBP(DartPt2, FPanelHem)

            Else
                NewHipLine.X = DartPt1.X
                TuckPoint.X = DartPt2.X
                TuckPoint.Y = TuckPoint.Y
                FPanelHem.Y = FPanelHem.Y
                Call AddLineBP(LDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                Call AddLineBP(RDart2, DartPt2)
                Call FilledRectangleMarking(DartPt2)
                Call AddLineBP(DartPt1, NewHipLine)
                SideFrontHem.X = NewHipLine.X
                SideFrontHem.Y = SideFrontHem.Y
                LegLength = LINELENGTH(NewHipLine, SideFrontHem)
                Call LinePt(NewHipLine, SideFrontHem, LegLength, dAngle, SideFrontHem)
                Call AddLineBP(NewHipLine, SideFrontHem)
                Call AddLineBP(DartPt2, TuckPoint)
                FPanelHem.X = TuckPoint.X
                LegLength = LINELENGTH(TuckPoint, FPanelHem)
                Call LinePt(TuckPoint, FPanelHem, LegLength, -dAngle, FPanelHem)
                Call AddLineBP(TuckPoint, FPanelHem)

            End If


            ' draw the waistline of the panel
            dpP1.X = LDart1.X - 0.25
            dpP1.Y = LDart1.Y - 0.05
            Call AddLineBP(LDart1, RDart2)

            ' draw the grainline
            dpP0.X = LDart1.X - 1
            dpP0.Y = LDart1.Y - 2
            dpP1.X = LDart1.X - 1
            dpP1.Y = FSideHem.Y + 2
            Call DrawGrainline(dpP0, dpP1)


            dpP1.X = FPanelHem.X + 1.0#
            dpP1.Y = FPanelHem.Y - 0.125
            Call DrawHemline(FPanelHem, SideFrontHem)
            ' The middle panel's hem length is kept in dCenterHemLength for the front total.
            dCenterHemLength = LENGTHOFARC(FPanelHem, dpP1, SideFrontHem)

            dpP0.X = RDart2.X + 0.5
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Center Front"
            Call DrawText(dpP0, 109)


            ' draw the Center-Front Panel
            Call GetLayer(iLayerNum, colLayerColor, 1)

            Call AddLineBP(CfWaistPt, RDart1)

            If udtSetting.FlareDepth = 0 Then
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(DartPt1, FCenterHem)
                Call LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(DartPt1, FCenterHem)

            ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                FCenterHem.X = DartPt1.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(DartPt1, FCenterHem)
                Call LinePt(DartPt1, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(DartPt1, FCenterHem)

            Else
                Call AddLineBP(RDart1, DartPt1)
                Call FilledRectangleMarking(DartPt1)
                Call AddLineBP(DartPt1, NewHipLine)
                FCenterHem.X = NewHipLine.X
                FCenterHem.Y = FCenterHem.Y
                LegLength = LINELENGTH(NewHipLine, FCenterHem)
                Call LinePt(NewHipLine, FCenterHem, LegLength, -dAngle, FCenterHem)
                Call AddLineBP(NewHipLine, FCenterHem)
            End If

            dpP1.X = CfHem.X - 3.0#
            dpP1.Y = CfHem.Y - 0.1
            ' The front hem total is the centre front hem plus the two hems saved in
            ' dSideHemLength and dCenterHemLength, plus gdFHemlineExt.
            Call DrawHemline(CfHem, FCenterHem)
            ' adjust for the different hem lengths
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FCenterHem) + dSideHemLength + dCenterHemLength + gdFHemlineExt

            ' draw the text
            dpP0.X = -3.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

            ' draw the seam allowances on the 3 side and hem boundries and Center Front Panel 
            If udtSetting.SeamAll > 0.0# Then
                ' determine the length of the new hemline adjusting for the flare
                Call DrawFlaredPrincessPanelFrontHemline(CfHem, DartPt1, DartPt1, TuckPoint, _
                                             FlareHem, FCenterHem, SideFrontHem, FSideHem, FPanelHem, SideBackDartPt, 0)
                ' draw the seams
                Call AddSeams(108, colLFront, True)
                Call AddSeams(109, colLSFront, True)
                Call AddSeams(110, colLSSFront, True)
            End If

            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(109, dpP0)

            ' Offset the separation so they don't over-lap
            dpP0.X = dpP0.X - 5.0#
            dpP0.Y = 0.0#

            SeparatePieces(110, dpP0)

        Catch ex As Exception
            Dim MethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the ten-gored back as centre back (piece 112), side back (layer 8, piece 113) and
    ''' centre back panel (layer 6, piece 114). Dart points are marked with filled circles in the
    ''' first two pieces drawn. There is no Try block here.
    ''' </summary>
    Friend Sub FlaredTenGoredSkirtBack()

        ' ****************************************************************************
        ' This sub draws the back skirt pieces of the ten gored style.
        ' ****************************************************************************
        Dim FlarePivot As New Point2d
        Dim NewHipLine As New Point2d
        Dim TuckPoint As New Point2d
        Dim SideFrontDartPt As New Point2d

        ' Forces two back darts before the dart calculation. The setting persists in udtStyle
        ' afterwards.
        udtStyle.NumBWaistDarts = 2
        Call GetLayer(iLayerNum, colLayerColor, 2)

        ' determine the dart size at the side waist, and the hip point
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' calc the back dart points
        Call CalcTwoBackSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

        ' calc the back hemline points
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' draw the back skirt - draws the center vertical pieces - includes the top dart
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        ' draw the Center Back Panel
        Call GetLayer(iLayerNum, colLayerColor, 6)

        ' init global variables
        gdBWaistLength = BWaist
        BCenterHem.X = DartPt2.X
        BCenterHem.Y = 0.0#
        SideBackHem.X = DartPt2.X
        SideBackHem.Y = 0.0#
        SideFrontDartPt.X = DartPt2.X
        ' SideFrontDartPt starts at the side hem level, and each branch takes its flare angle down
        ' to that level.
        SideFrontDartPt.Y = BSideHem.Y

        ' draw the top of the CBP
        If udtSetting.FlareDepth = 0 Then
            ' Draw up and over to the CBP dart point
            NewHipLine.X = DartPt2.X
            NewHipLine.Y = DartPt2.Y
            FlarePivot.X = BSideWaist.X
            FlarePivot.Y = BSideWaist.Y
            dpP1.X = BSideWaist.X
            dpP1.Y = SideFrontDartPt.Y
            dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare / 5.0#)

            Call AddLineBP(RDart2, DartPt2)
            Call FilledCircleMarking(DartPt2)
            LegLength = LINELENGTH(BSideHip, BSideWaist)
            Call LinePt(BSideWaist, BSideHip, LegLength, dAngle, BSideHem)
            Call Locate(BSideWaist, BSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, BSideHem)
            Call AddLineBP(BSideWaist, BSideHem)
            LegLength = LINELENGTH(NewHipLine, SideFrontDartPt)
            Call LinePt(NewHipLine, SideFrontDartPt, LegLength, -dAngle, SideFrontDartPt)
            Call AddLineBP(NewHipLine, SideFrontDartPt)

        ElseIf udtSetting.FlareDepth < udtSetting.HipDepth Then
            ' Draw up and over to the CBP dart point - fix the fullness issue
            NewHipLine.X = DartPt2.X
            NewHipLine.Y = DartPt2.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.FlareDepth, FlarePivot)
            dpP1.X = FlarePivot.X
            dpP1.Y = FlarePivot.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, FlarePivot)

            ' adjust the hemline for the hemsweep
            dpP1.X = FlarePivot.X
            dpP1.Y = SideFrontDartPt.Y
            dAngle = INCHtoRAD(FlarePivot, dpP1, udtSetting.HemFlare / 5.0#)
            LegLength = LINELENGTH(FlarePivot, dpP1)
            Call LinePt(FlarePivot, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(FlarePivot, BSideHem)
            Call AddLineBP(RDart2, DartPt2)

            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                ' add extension and draw the side seam and hem
                NewHipLine.X = DartPt2.X
                NewHipLine.Y = DartPt2.Y
                LegLength = LINELENGTH(NewHipLine, SideFrontDartPt)
                Call LinePt(NewHipLine, SideFrontDartPt, LegLength, -dAngle, SideFrontDartPt)
                Call AddLineBP(RDart2, DartPt2)
                Call AddLineBP(NewHipLine, SideFrontDartPt)
                Call FilledCircleMarking(DartPt2)
            Else
                NewHipLine.X = DartPt2.X
                NewHipLine.Y = DartPt2.Y
                LegLength = LINELENGTH(NewHipLine, SideFrontDartPt)
                Call LinePt(NewHipLine, SideFrontDartPt, LegLength, -dAngle, SideFrontDartPt)
                Call AddLineBP(RDart2, DartPt2)
                Call AddLineBP(NewHipLine, SideFrontDartPt)
                Call FilledCircleMarking(DartPt2)
            End If


        ElseIf udtSetting.FlareDepth = udtSetting.HipDepth Then
            NewHipLine.X = DartPt2.X
            NewHipLine.Y = -udtSetting.LFDartLength
            FlarePivot.X = BSideHip.X
            FlarePivot.Y = BSideHip.Y
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            dpP1.X = BSideHip.X
            dpP1.Y = SideFrontDartPt.Y
            dAngle = INCHtoRAD(BSideHip, dpP1, udtSetting.HemFlare / 5.0#)
            LegLength = LINELENGTH(BSideHip, dpP1)
            Call LinePt(BSideHip, dpP1, LegLength, dAngle, BSideHem)
            Call AddLineBP(BSideHip, BSideHem)
            If udtSetting.FlareDepth >= udtSetting.LBDartLength Then
                NewHipLine.X = DartPt2.X
                NewHipLine.Y = BSideHip.Y
                LegLength = LINELENGTH(NewHipLine, SideFrontDartPt)
                Call LinePt(NewHipLine, SideFrontDartPt, LegLength, -dAngle, SideFrontDartPt)
                Call AddLineBP(RDart2, DartPt2)
                Call AddLineBP(DartPt2, NewHipLine)
                Call AddLineBP(NewHipLine, SideFrontDartPt)
                Call FilledCircleMarking(DartPt2)
            Else
                NewHipLine.Y = DartPt2.Y
                LegLength = LINELENGTH(NewHipLine, SideFrontDartPt)
                Call LinePt(NewHipLine, SideFrontDartPt, LegLength, -dAngle, SideFrontDartPt)
                Call AddLineBP(RDart2, DartPt2)
                Call AddLineBP(NewHipLine, SideFrontDartPt)
                Call FilledCircleMarking(DartPt2)
            End If



        ElseIf udtSetting.FlareDepth > udtSetting.HipDepth Then
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            Call AddArcBP(BSideWaist, dpP1, BSideHip)
            Call Locate(BSideHip, BSideHem, udtSetting.FlareDepth - udtSetting.HipDepth, FlarePivot)
            Call AddLineBP(BSideHip, FlarePivot)

            dpP1.X = FlarePivot.X
            dpP1.Y = SideFrontDartPt.Y
            dAngle = INCHtoRAD(FlarePivot, dpP1, udtSetting.HemFlare / 5.0#)
            LegLength = LINELENGTH(FlarePivot, dpP1)
            Call LinePt(FlarePivot, dpP1, LegLength, dAngle, BSideHem)

            Call AddLineBP(FlarePivot, BSideHem)

            ' adjust the hem length to match what the hemline shrinkage is at the pivot point dist.
            Call AddLineBP(RDart2, DartPt2)
            Call FilledCircleMarking(DartPt2)
            NewHipLine.X = DartPt2.X
            NewHipLine.Y = FlarePivot.Y
            Call AddLineBP(DartPt2, NewHipLine)
            LegLength = LINELENGTH(NewHipLine, SideFrontDartPt)
            Call LinePt(NewHipLine, SideFrontDartPt, LegLength, -dAngle, SideFrontDartPt)
            Call AddLineBP(NewHipLine, SideFrontDartPt)

        End If

        ' adjust the hemline
        TuckPoint.X = NewHipLine.X
        TuckPoint.Y = NewHipLine.Y
        dpP1.X = SideFrontDartPt.X + 3.0#
        dpP1.Y = 0.0#

        ' draw the hemline
        Call DrawHemline(BSideHem, SideFrontDartPt)
        dSideHemLength = LENGTHOFARC(BSideHem, dpP1, SideFrontDartPt)

        ' draw the waistline of the panel
        dpP1.X = RDart2.X + 0.25
        dpP1.Y = RDart2.Y - 0.05
        Call AddLineBP(RDart2, BSideWaist)

        ' draw the grainline
        dpP0.X = RDart2.X + 1
        dpP0.Y = RDart1.Y - 2
        dpP1.X = RDart2.X + 1
        dpP1.Y = BSideHem.Y + 2
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = RDart2.X + 0.5
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Center Back"
        Call DrawText(dpP0, 114)


        ' draw the Side-Back Panel
        Call GetLayer(iLayerNum, colLayerColor, 8)

        ' init global variables
        SideBackHem.X = DartPt1.X
        SideBackHem.Y = 0.0#
        BPanelHem.X = DartPt2.X
        BPanelHem.Y = 0.0#

        If udtSetting.FlareDepth = 0 Then
            ' Draw up and over to the CBP dart point
            NewHipLine.X = DartPt1.X
            NewHipLine.Y = DartPt1.Y
            FlarePivot.X = BSideWaist.X
            FlarePivot.Y = BSideWaist.Y
            dpP1.X = DartPt2.X
            dpP1.Y = BPanelHem.Y
            dAngle = INCHtoRAD(DartPt2, dpP1, udtSetting.HemFlare / 5.0#)
            Call AddLineBP(RDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            Call AddLineBP(LDart2, DartPt2)
            Call FilledCircleMarking(DartPt2)
            LegLength = LINELENGTH(BPanelHem, DartPt2)
            Call LinePt(DartPt2, BPanelHem, LegLength, dAngle, BPanelHem)
            Call AddLineBP(DartPt2, BPanelHem)
            LegLength = LINELENGTH(NewHipLine, SideBackHem)
            Call LinePt(NewHipLine, SideBackHem, LegLength, -dAngle, SideBackHem)
            Call AddLineBP(NewHipLine, SideBackHem)

        ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
            ' Draw up and over to the CBP dart point
            Call AddLineBP(RDart1, DartPt1)
            Call FilledRectangleMarking(DartPt1)
            Call AddLineBP(LDart2, DartPt2)
            Call FilledRectangleMarking(DartPt2)

            LegLength = LINELENGTH(DartPt1, SideBackHem)
            Call LinePt(DartPt1, SideBackHem, LegLength, -dAngle, SideBackHem)
            LegLength = LINELENGTH(DartPt2, BPanelHem)
            Call LinePt(DartPt2, BPanelHem, LegLength, dAngle, BPanelHem)


            Call AddLineBP(DartPt1, SideBackHem)
            Call AddLineBP(DartPt2, BPanelHem)


        Else
            ' Draw up and over to the CBP dart point
            NewHipLine.X = DartPt1.X
            FlarePivot.X = DartPt2.X
            FlarePivot.Y = FlarePivot.Y
            Call AddLineBP(RDart1, DartPt1)
            Call FilledRectangleMarking(DartPt1)

            Call AddLineBP(LDart2, DartPt2)
            Call FilledRectangleMarking(DartPt2)
            Call AddLineBP(DartPt1, NewHipLine)
            SideBackHem.X = NewHipLine.X
            SideBackHem.Y = SideBackHem.Y
            LegLength = LINELENGTH(NewHipLine, SideBackHem)
            Call LinePt(NewHipLine, SideBackHem, LegLength, -dAngle, SideBackHem)

            Call AddLineBP(NewHipLine, SideBackHem)
            Call AddLineBP(DartPt2, FlarePivot)
            BPanelHem.X = FlarePivot.X
            LegLength = LINELENGTH(FlarePivot, BPanelHem)
            Call LinePt(FlarePivot, BPanelHem, LegLength, dAngle, BPanelHem)
            Call AddLineBP(FlarePivot, BPanelHem)

        End If

        ' adjust the hemline
        dpP1.X = SideBackHem.X + 3.0#
        dpP1.Y = 0.0#

        ' draw the hemline
        Call DrawHemline(BPanelHem, SideBackHem)
        dCenterHemLength = LENGTHOFARC(BPanelHem, dpP1, SideBackHem)

        ' draw the waistline of the panel
        dpP1.X = RDart1.X + 0.25
        dpP1.Y = RDart1.Y - 0.05
        Call AddLineBP(RDart1, LDart2)

        ' draw the grainline
        dpP0.X = LDart2.X - 1
        dpP0.Y = LDart2.Y - 2
        dpP1.X = LDart2.X - 1
        dpP1.Y = BSideHem.Y + 2
        Call DrawGrainline(dpP0, dpP1)

        dpP0.X = LDart2.X - 0.5
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Side Back"
        Call DrawText(dpP0, 113)

        ' draw the Center-Back Panel
        Call GetLayer(iLayerNum, colLayerColor, 2)

        Call AddLineBP(CbWaistPt, LDart1)

        If udtSetting.FlareDepth = 0 Then
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(DartPt1, BCenterHem)
            Call LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(DartPt1, BCenterHem)
        ElseIf udtSetting.FlareDepth <= udtSetting.LFDartLength Then
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            BCenterHem.X = DartPt1.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(DartPt1, BCenterHem)
            Call LinePt(DartPt1, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(DartPt1, BCenterHem)
        Else
            Call AddLineBP(LDart1, DartPt1)
            Call FilledCircleMarking(DartPt1)
            NewHipLine.X = DartPt1.X
            NewHipLine.Y = NewHipLine.Y
            Call AddLineBP(DartPt1, NewHipLine)
            BCenterHem.X = NewHipLine.X
            BCenterHem.Y = BCenterHem.Y
            LegLength = LINELENGTH(NewHipLine, BCenterHem)
            Call LinePt(NewHipLine, BCenterHem, LegLength, dAngle, BCenterHem)
            Call AddLineBP(NewHipLine, BCenterHem)
        End If

        ' draw the back hemline
        dpP1.X = CbHem.X + 0.25
        dpP1.Y = CbHem.Y
        ' The back hem total adds the two saved panel hems to this centre back hem and
        ' gdBHemlineExt.
        Call DrawHemline(CbHem, BCenterHem)

        ' adjust for the different hem lengths
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BCenterHem) + dSideHemLength + dCenterHemLength + gdBHemlineExt

        ' draw the text
        dpP0.X = -(gdBodyWidth - 1.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' draw the seam allowances on the 3 side and hem boundries
        If udtSetting.SeamAll > 0.0# Then
            ' determine the length of the new hemline adjusting for the flare
            Call DrawFlaredPrincessPanelBackHemline(CbHem, DartPt1, DartPt1, FlarePivot, _
                                        TuckPoint, BCenterHem, SideBackHem, BSideHem, BPanelHem, SideFrontDartPt, 0)

            ' draw the seams
            Call AddSeams(112, colLBack, True)
            Call AddSeams(113, colLSBack, True)
            Call AddSeams(114, colLSSBack, True)

        End If

        ' Pieces 114, 113 and 112 are separated in turn, each moved 3 further along, so they do
        ' not overlap.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(114, dpP0)

        ' Offset the separation so they don't over-lap
        dpP0.X = dpP0.X - 3.0#
        dpP0.Y = 0.0#

        SeparatePieces(113, dpP0)

        dpP0.X = dpP0.X - 3.0#
        dpP0.Y = 0.0#

        SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the slinky front. No darts are drawn; the dart is closed by rotation. The hip point is
    ''' fixed 10 down the side curve whatever HipDepth is. Both the centre front edge and the side
    ''' seam flare below the hip, and only a bias grainline is drawn.
    ''' </summary>
    Friend Sub SlinkySkirtFront()
        ' ****************************************************************************
        ' This sub draws the front skirt pieces of the Slinky style.
        ' ****************************************************************************

        Try
            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' determine the dart size at the side waist, top of fwd dart and the hip point
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' calc the front dart points
            Call CalcOneFrontSkirtDartPoint(RDart1, LDart1, DartPt1)

            ' calc the front and back hemlines
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' init global variables
            gdFWaistLength = FWaist
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25
            DartPt1.Y = CfWaistPt.Y - udtSetting.HipDepth

            ' calc the length if the arc
            HipCurveLength = LENGTHOFARC(FSideWaist, FMidHip, FSideHip)

            ' calc the dart rotation angle
            dAngle = CalcAngle(DartPt1, RDart1, LDart1)

            ' calc the fwd width dart intake
            LegLength = LINELENGTH(FSideWaist, DartPt1)
            Call LinePt(DartPt1, FSideWaist, LegLength, -dAngle, FSideWaist)

            ' calc the sideseam location if sideseam is straight
            dpP1.X = 0.0#
            dpP1.Y = 0.0#
            dAngle = INCHtoRAD(CfWaistPt, dpP1, 2.0#)

            ' rotate the hipline and extend the side seam for the hems flare
            LegLength = LINELENGTH(FSideHip, DartPt1)
            Call LinePt(DartPt1, FSideHip, LegLength, -dAngle, FSideHip)
            LegLength = LINELENGTH(FMidHip, DartPt1)
            Call LinePt(DartPt1, FMidHip, LegLength, -dAngle, FMidHip)

            ' HipDepth + (10 - HipDepth) is always 10, so the hip point lands 10 along the side
            ' curve for every HipDepth. Example: HipDepth 8 gives 8 + 2 = 10.
            Call LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.HipDepth + (10 - udtSetting.HipDepth), FSideHip)
            Call LocatePtArc(FSideWaist, FMidHip, FSideHip, udtSetting.HipDepth - 0.25, FMidHip)
            ' If the mid point ends above the side waist, it is located again with the distance
            ' negated so the curve's middle stays below the waist.
            If FMidHip.Y > FSideWaist.Y Then
                Call LocatePtArc(FSideWaist, FMidHip, FSideHip, -(udtSetting.HipDepth - 0.25), FMidHip)
            End If
            ' Nudges the curve's middle point 0.3 off the seam. The back nudges by -0.3 because it
            ' is drawn mirrored.
            FMidHip.X = FMidHip.X + 0.3

            ' The hem swings 1.5 times the 2.0 flare angle. The first LinePt turns the point under
            ' the hip, and the second turns that result again, so the side hem is rotated twice by
            ' this angle.
            dAngle = dAngle * 1.5
            dpP0.X = FSideHip.X
            dpP0.Y = 0.0#
            LegLength = LINELENGTH(DartPt1, dpP0)
            Call LinePt(DartPt1, dpP0, LegLength, -dAngle, FSideHem)
            LegLength = LINELENGTH(DartPt1, FSideHem)
            Call LinePt(DartPt1, FSideHem, LegLength, -dAngle, FSideHem)
            ' The side hem is FinLength - SsDrop - 10 below the hip. Example: 30 - 0.5 - 10 =
            ' 19.5.
            Call Locate(FSideHip, FSideHem, udtSetting.FinLength - udtSetting.SsDrop - (udtSetting.HipDepth + (10 - udtSetting.HipDepth)), FSideHem)

            ' draw the top of the sideseam
            dpP1.X = 0.0#
            dpP1.Y = FSideHip.Y
            ' The centre front edge runs straight from the waist to hip level. Below that it turns
            ' by dAngle toward the hem, so the front also flares at the centre.
            Call AddLineBP(CfWaistPt, dpP1)

            ' draw the hemline
            dpP0.X = 0.0#
            dpP0.Y = FSideHip.Y
            dpP1.X = 0.0#
            dpP1.Y = 0.0#
            LegLength = LINELENGTH(dpP0, dpP1)
            Call LinePt(dpP0, dpP1, LegLength, dAngle, P0)
            Call AddLineBP(dpP0, P0)

            ' drop out the arc at the fwd dart to the sideseam
            dpP0.X = -0.25
            dpP0.Y = CfWaistPt.Y
            ' The waist arc is trimmed to FWaist before it is drawn.
            Call LocatePtArc(CfWaistPt, dpP0, FSideWaist, FWaist, FSideWaist)
            Call AddArcBP(CfWaistPt, dpP0, FSideWaist)
            ' draw the side seam
            Call AddArcBP(FSideWaist, FMidHip, FSideHip)

            ' draw the hemtail point
            Call AddLineBP(FSideHip, FSideHem)
            Call FilledRectangleMarking(FSideHip)

            ' draw the hemline
            dpP1.X = 0.0#
            dpP1.Y = 0.0#
            Call AddArcBP(FSideHem, dpP1, P0)

            ' draw the grainline
            dpP0.X = FSideHip.X / 2.0#
            ' The bias grainline starts 8 below the waist and ends 6 above the hem line.
            dpP0.Y = CfWaistPt.Y - 8
            dpP1.X = dpP0.X
            dpP1.Y = 6.0#
            Call DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

            ' draw the seam allowance on the sideseam and hemtail
            If udtSetting.SeamAll > 0.0# Then
                Call AddSeams(108, colLFront, True)
            End If

            ' draw the text
            dpP0.X = -4.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim MethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the back of the slinky skirt, mirroring the front with positive angles. This sub has
    ''' no Try block, so an error reaches the caller instead of GeneralError.
    ''' </summary>
    Friend Sub SlinkySkirtBack()

        ' ****************************************************************************
        ' This sub draws the back skirt pieces of the Slinky style.
        ' ****************************************************************************
        Call GetLayer(iLayerNum, colLayerColor, 2)

        ' determine the dart size at the side waist, and the hip point
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' calc the front dart points
        Call CalcOneBackSkirtDartPoint(LDart1, RDart1, DartPt1)

        ' calc the back hemline points
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' init global variables
        gdBWaistLength = BWaist
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        DartPt1.Y = CbWaistPt.Y - udtSetting.HipDepth

        ' calc the dart rotation angle
        dAngle = CalcAngle(DartPt1, RDart1, LDart1)

        ' calc the fwd width dart intake
        LegLength = LINELENGTH(BSideWaist, DartPt1)
        Call LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)
        ' The back waist is first trimmed to BWaist along the arc through LDart1.
        Call LocatePtArc(CbWaistPt, LDart1, BSideWaist, BWaist, BSideWaist)

        ' calc the sideseam location if sideseam is straight
        dpP0.X = 0.0#
        dpP0.Y = CfWaistPt.Y
        dpP1.X = 0.0#
        dpP1.Y = 0.0#
        dAngle = INCHtoRAD(dpP0, dpP1, 2.0#)

        ' rotate the hipline and extend the side seam for the hems flare
        LegLength = LINELENGTH(BSideHip, DartPt1)
        Call LinePt(DartPt1, BSideHip, LegLength, dAngle, BSideHip)
        LegLength = LINELENGTH(BMidHip, DartPt1)
        Call LinePt(DartPt1, BMidHip, LegLength, dAngle, BMidHip)

        Call LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.HipDepth + (10 - udtSetting.HipDepth), BSideHip)
        Call LocatePtArc(BSideWaist, BMidHip, BSideHip, udtSetting.HipDepth - 0.25, BMidHip)
        If BMidHip.Y > BSideWaist.Y Then
            Call LocatePtArc(BSideWaist, BMidHip, BSideHip, -(udtSetting.HipDepth - 0.25), BMidHip)
        End If
        BMidHip.X = BMidHip.X - 0.3

        dAngle = dAngle * 1.5
        dpP0.X = BSideHip.X
        dpP0.Y = 0.0#
        LegLength = LINELENGTH(DartPt1, dpP0)
        Call LinePt(DartPt1, dpP0, LegLength, dAngle, BSideHem)
        LegLength = LINELENGTH(DartPt1, BSideHem)
        Call LinePt(DartPt1, BSideHem, LegLength, dAngle, BSideHem)
        Call Locate(BSideHip, BSideHem, udtSetting.FinLength - udtSetting.SsDrop - (udtSetting.HipDepth + (10 - udtSetting.HipDepth)), BSideHem)

        ' draw the top of the sideseam
        dpP1.X = CbWaistPt.X
        dpP1.Y = BSideHip.Y
        Call AddLineBP(CbWaistPt, dpP1)

        ' draw the hemline
        dpP0.X = CbWaistPt.X
        dpP0.Y = BSideHip.Y
        dpP1.X = CbWaistPt.X
        dpP1.Y = 0.0#
        LegLength = LINELENGTH(dpP0, dpP1)
        Call LinePt(dpP0, dpP1, LegLength, -dAngle, P0)
        Call AddLineBP(dpP0, P0)

        ' drop out the arc at the fwd dart to the sideseam
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbWaistPt.Y
        ' Trims the back waist to BWaist again, this time along the arc through the control point
        ' that is actually drawn.
        Call LocatePtArc(CbWaistPt, dpP1, BSideWaist, BWaist, BSideWaist)
        Call AddArcBP(CbWaistPt, dpP1, BSideWaist)
        ' draw the side seam
        Call AddArcBP(BSideWaist, BMidHip, BSideHip)

        ' draw the hemtail point
        Call AddLineBP(BSideHip, BSideHem)
        Call FilledRectangleMarking(BSideHip)

        ' draw the hemline
        dpP0.X = CbWaistPt.X
        dpP0.Y = 0.0#
        Call AddArcBP(P0, dpP0, BSideHem)

        ' draw the grainline
        dpP0.X = -(gdBodyWidth - Math.Abs(BSideHip.X / 2))
        ' The back bias grainline is placed half the hip width in from the gdBodyWidth edge.
        dpP0.Y = CbWaistPt.Y - 8
        dpP1.X = dpP0.X
        dpP1.Y = 6.0#
        Call DrawBiasGrainline(dpP0, dpP1, gd45Angle)

        ' draw the seam allowance on the sideseam and hemtail
        If udtSetting.SeamAll > 0.0# Then
            Call AddSeams(112, colLBack, True)
        End If

        ' draw the text
        dpP0.X = -(gdBodyWidth - 2.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' come back left to cut second piece
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the A-line front. The first dart is closed about a point at hip level under DartPt1,
    ''' which swings the side seam and hem out. Only the first dart is drawn and trued here.
    ''' </summary>
    Friend Sub ALineSkirtFront()

        ' ****************************************************************************
        ' This sub draws the front skirt pieces of the A-Line style.
        ' ****************************************************************************
        Dim NewHipLine As New Point2d
        Try
            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' determine the dart size at the side waist, top of fwd dart and the hip point
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' calc the front dart points
            Call CalcTwoFrontSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

            ' calc the front and back hemlines
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' init global variables
            gdFWaistLength = FWaist
            FMidHip.X = FSideHip.X
            FMidHip.Y = FSideHip.Y + 0.25

            NewHipLine.X = DartPt1.X
            ' Hip level is measured from the side waist plus SsDrop, that is from the waist level
            ' before the side drop. Example: side waist Y 24, SsDrop 0.5 and HipDepth 8 give 16.5.
            NewHipLine.Y = FSideWaist.Y + udtSetting.SsDrop - udtSetting.HipDepth

            ' calc the dart rotation angle
            dAngle = CalcAngle(NewHipLine, RDart1, LDart1)

            ' calc the fwd width dart intake
            LegLength = LINELENGTH(FSideWaist, NewHipLine)
            Call LinePt(NewHipLine, FSideWaist, LegLength, -dAngle, FSideWaist)

            ' calc the sideseam location if sideseam is straight
            LegLength = LINELENGTH(FSideHip, NewHipLine)
            Call LinePt(NewHipLine, FSideHip, LegLength, -dAngle, FSideHip)
            LegLength = LINELENGTH(FMidHip, NewHipLine)
            Call LinePt(NewHipLine, FMidHip, LegLength, -dAngle, FMidHip)

            ' draw the sideseam
            dpP0.X = FSideHip.X
            dpP0.Y = 0.0#
            LegLength = LINELENGTH(NewHipLine, dpP0)
            Call LinePt(NewHipLine, dpP0, LegLength, -dAngle, FSideHem)

            ' draw the front skirt - draws the center vertical pieces
            Call SkirtFrontSeams(CfWaistPt, CfHem, iLayerNum, colLayerColor)

            ' drop the waistline in 2" for wb bandwidth
            If udtStyle.LWaist = 11 Then
                ' A faced waist lowers centre front and side waist by WaistbandWidth, while the
                ' dart points keep their Y.
                CfWaistPt.Y = CfWaistPt.Y - udtSetting.WaistbandWidth
                FSideWaist.Y = CfWaistPt.Y
            End If

            ' draw the top of the first dart
            Call AddLineBP(CfWaistPt, RDart1)

            ' draw the first A-Line dart
            Call DrawDartLeg(RDart1, DartPt1)
            Call DrawDartLeg(LDart1, DartPt1)

            ' drop out the arc at the fwd dart to the sideseam if sideseam is straight
            dpP1.X = LDart1.X - 0.25
            dpP1.Y = LDart1.Y
            If udtStyle.LWaist = 11 Then
                ' need to draw over the dart markings for faced waist 
                Call DrawMarkings(FSideWaist, LDart1)
            Else
                Call AddArcBP(LDart1, dpP1, FSideWaist)
            End If

            ' draw the side seam
            Call AddArcBP(FSideWaist, FMidHip, FSideHip)

            ' draw the hemtail point
            Call AddLineBP(FSideHip, FSideHem)
            Call FilledRectangleMarking(FSideHip)

            ' draw the hemline
            dpP1.X = -0.25
            dpP1.Y = CfHem.Y
            Call DrawHemlineCurve(FSideHem, dpP1, CfHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt


            ' draw the grainline
            dpP0.X = FSideHip.X / 2.0#
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = FSideHip.X / 2.0#
            dpP1.Y = 2.0#
            Call DrawGrainline(dpP0, dpP1)


            ' draw the facing on the waistline
            If udtStyle.LWaist = 11 Then
                dpP1.X = FSideHip.X
                dpP1.Y = FSideHip.Y + 0.25
                Call LocatePtArc(FSideWaist, dpP1, FSideHip, udtSetting.WaistbandWidth, LeftBot)
                Call DrawSkirtFrontFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, _
                                               CfWaistPt, FSideWaist, LeftBot)
            End If

            ' true the first A-Line dart
            If udtStyle.LWaist <> 11 Then
                ' Trueing runs only when the waist is not faced (LWaist other than 11).
                MidDart1 = LocateMid1(RDart1, LDart1)
                Call TrueFirstFrontDart(RDart1, LDart1, MidDart1, DartPt1)
            End If

            ' seated figure tuck
            If udtMeas.SeatedFigure = True Then
                Call DrawSkirtCrotchTuck(CfWaistPt, FSideHip)
            End If

            ' draw the seam allowances
            If udtSetting.SeamAll > 0.0# Then
                ' draw the lining hemline for an slinky skirt - net effect is no hem
                Call DrawSheathFlaredFrontHemline(FSideHip, FSideHem, 0.0#)
                Call AddSeams(108, colLFront, True)
            End If

            ' draw the kick pleats for A-Line Skirts with no hem treatment
            Select Case giGarmentType
                ' Kick pleats need no hem treatment and the kick-pleat flag. Coats (types 3 and
                ' 16) key off UClosure 3; all other garments key off LClosure 3. The back uses
                ' BClosure 1 and LClosure 4.
                Case 3, 16 ' Coats or Coats/Jackets
                    If udtStyle.UClosure = 3 And udtStyle.HemlineTreatment = 0 Then
                        If udtStyle.FKickPleat = True Then
                            Call DrawFrontKickPleat(0.0#)
                        End If
                    End If
                Case Else
                    If udtStyle.LClosure = 3 And udtStyle.HemlineTreatment = 0 Then
                        If udtStyle.FKickPleat = True Then
                            Call DrawFrontKickPleat(0.0#)
                        End If
                    End If
            End Select

            ' draw the text
            dpP0.X = -4.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim MethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(MethodName, ex)
        End Try

    End Sub

    Friend Sub ALineSkirtBack()
        ' ****************************************************************************
        ' This sub draws the back skirt (1 piece) of the A Line style.
        ' ****************************************************************************
        Dim DartPivot As Double = 0.0#
        Dim NewHipLine As New Point2d
        Dim MidDart1 As New Point2d

        ' determine the dart size at the side waist, top of fwd dart and the hip point
        Call GetLayer(iLayerNum, colLayerColor, 2)
        ' The argument in BCwd's position fills the local DartPivot. The module BCwd therefore
        ' keeps the value an earlier call left in it.
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, DartPivot, FWaist, BWaist, FDart, BDart)

        ' calc the front dart points
        Call CalcTwoBackSkirtDartPoints(RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)

        ' calc the front and back hemlines
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' draw the back skirt - draws the center vertical pieces
        Call SkirtBackSeams(CbWaistPt, CbHem, iLayerNum, colLayerColor)

        ' init global variables
        gdBWaistLength = BWaist
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25

        NewHipLine.X = DartPt1.X
        NewHipLine.Y = BSideWaist.Y + udtSetting.SsDrop - udtSetting.HipDepth

        ' calc the dart rotation angle
        dAngle = CalcAngle(NewHipLine, RDart1, LDart1)

        ' calc the fwd width dart intake
        LegLength = LINELENGTH(BSideWaist, NewHipLine)
        Call LinePt(NewHipLine, BSideWaist, LegLength, dAngle, BSideWaist)

        ' calc the sideseam location if sideseam is straight
        LegLength = LINELENGTH(BSideHip, NewHipLine)
        Call LinePt(NewHipLine, BSideHip, LegLength, dAngle, BSideHip)
        LegLength = LINELENGTH(BMidHip, NewHipLine)
        Call LinePt(NewHipLine, BMidHip, LegLength, dAngle, BMidHip)

        ' draw the hemline of the sideseam
        dpP0.X = BSideHip.X
        dpP0.Y = 0.0#
        LegLength = LINELENGTH(NewHipLine, dpP0)
        ' The side hem found here is then cut to FinLength - HipDepth below the hip along the
        ' flared seam. Example: 24 - 8 = 16.
        Call LinePt(NewHipLine, dpP0, LegLength, dAngle, BSideHem)

        ' shorten the skirt length due to the A-Line hi-lo front hem
        Call Locate(BSideHip, BSideHem, udtSetting.FinLength - udtSetting.HipDepth, BSideHem)

        ' draw the waistline - ensure the y coord is on the waistline level when faced
        If udtStyle.LWaist = 11 Then                            ' drop the waistline in 2" for wb
            BSideWaist.Y = CbWaistPt.Y
        End If

        ' draw the fwd part of the first dart
        Call AddLineBP(CbWaistPt, LDart1)

        ' draw the first A-Line dart
        Call DrawDartLeg(RDart1, DartPt1)
        Call DrawDartLeg(LDart1, DartPt1)

        ' drop out the arc from the back dart to the sideseam
        dpP1.X = RDart1.X + 0.25
        dpP1.Y = RDart1.Y
        If udtStyle.LWaist = 11 Then
            ' adjust for a faced waist - draw over the dart legs
            Call DrawMarkings(RDart1, BSideWaist)
        Else
            Call AddArcBP(RDart1, dpP1, BSideWaist)
        End If

        ' draw the sideseam fold
        Call AddArcBP(BSideWaist, BMidHip, BSideHip)

        ' draw the sideseam fold hem tail
        Call AddLineBP(BSideHip, BSideHem)
        Call FilledRectangleMarking(BSideHip)

        ' draw the hemline
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbHem.Y
        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        ' draw the grainline
        dpP0.X = BSideHip.X - 4.0#
        dpP0.Y = CfWaistPt.Y - 2
        dpP1.X = BSideHip.X - 4.0#
        dpP1.Y = 2.0#
        Call DrawGrainline(dpP0, dpP1)

        ' draw the facing on the waistline
        If udtStyle.LWaist = 11 Then
            dpP1.X = BSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Call LocatePtArc(BSideWaist, dpP1, BSideHip, udtSetting.WaistbandWidth, LeftBot)
            Call DrawSkirtBackFacedWaist(RDart1, LDart1, RDart2, LDart2, RDart3, LDart3, _
                                                CbWaistPt, BSideWaist, LeftBot)
        End If


        ' true the first A-Line dart
        If udtStyle.LWaist <> 11 Then
            MidDart1 = LocateMid1(LDart1, RDart1)
            Call TrueFirstBackDart(RDart1, LDart1, MidDart1, DartPt1)
        End If

        ' draw the seam allowances
        If udtSetting.SeamAll > 0.0# Then
            ' draw the lining hemline for an slinky skirt - net effect is no hem
            Call DrawSheathFlaredBackHemline(BSideHip, BSideHem, 0.0#)
            Call AddSeams(112, colLBack, True)
        End If

        ' draw the kick pleats for A-Line Skirts with no hem treatment
        Select Case giGarmentType
            Case 3, 16 ' Coats or Coats/Jackets
                If udtStyle.BClosure = 1 And udtStyle.HemlineTreatment = 0 Then
                    If udtStyle.BKickPleat = True Then
                        Call DrawBackKickPleat(0.0#)
                    End If
                End If
            Case Else
                If udtStyle.LClosure = 4 And udtStyle.HemlineTreatment = 0 Then
                    If udtStyle.BKickPleat = True Then
                        Call DrawBackKickPleat(0.0#)
                    End If
                End If
        End Select

        ' draw the text

        dpP0.X = -(gdBodyWidth - 2.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' come back left to cut second piece
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(112, dpP0)

    End Sub

    Friend Sub FlaredSkirtFront()

        Dim dLength As Double = 0

        Try

            gActiveCAD.SetLayer(-1, lFrntSeamL)
            gActiveCAD.SetColor(-1, colLFront)
            ' This fills the waist and hip points that every later step reads, so it must run
            ' first.
            GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
            CfHem.X = CfWaistPt.X
            CfHem.Y = 0
            SkirtFrontSeams(CfWaistPt, CfHem)
            dLength = LINELENGTH(CfWaistPt, CfHem)

            'End of Front seams
            FSideHem.X = FSideHip.X
            ' The side hem starts straight below the side hip at hem level. The flare rotation
            ' below then swings it out.
            FSideHem.Y = CfHem.Y

            DartPt1.Y = FSideWaist.Y - udtSetting.HipDepth

            dpP0.X = -udtMeas.BustPoint  'current bust point
            dpP0.Y = CfWaistPt.Y

            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y

            ' The vertical line from waist to hem at the bust point is the reference that HemFlare
            ' is turned into an angle against.
            dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)

            LegLength = LINELENGTH(FSideHem, FSideWaist)
            ' The front turns by -dAngle and the back by +dAngle. Swapping the signs would swing
            ' the side seam the other way.
            LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
            ' The side seam is then re-cut along the rotated line to SkirtFinLength minus SsDrop,
            ' so it ends SsDrop short of the finished length.
            Locate(FSideWaist, FSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, FSideHem)
            AddLineBP(FSideWaist, FSideHem)

            ' The hip mark is placed only when the skirt reaches past hip depth; otherwise it
            ' would fall beyond the hem.
            If udtSetting.SkirtFinLength > udtSetting.HipDepth Then
                Locate(FSideWaist, FSideHem, udtSetting.HipDepth, dpP0)
                FilledRectangleMarking(dpP0)

            End If

            ' Only the plain waistline branch records gdFWaistLength here.
            Select Case udtStyle.LWaist
                Case 3, 10
                    DrawSkirtFrontCasing(CfWaistPt, FSideWaist, FSideHip)

                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
                    gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            End Select

            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 2

            dpP1.X = FSideHip.X / 2
            dpP1.Y = 2

            DrawGrainline(dpP0, dpP1)

            ' The arc bends through a point 0.25 in from the centre hem. The hemline length adds
            ' gdFHemlineExt to the arc length.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            AddArcBP(FSideHem, dpP1, CfHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            If udtSetting.SeamAll > 0 Then
                AddSeams(lFrntSeamL, colLFront, True)

            End If

            dpP0.X = -4
            dpP0.Y = CfWaistPt.Y - 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, lFrntSeamL)

            ' Each piece drops below the draft by its length plus 3. For example, SkirtFinLength
            ' 24 gives Y = -27.
            dpP0.X = 0
            dpP0.Y = -(udtSetting.SkirtFinLength + 3)
            SeparatePieces(lFrntSeamL, dpP0)

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sProcName, ex)

        End Try

    End Sub

    ''' <summary>
    ''' This routine has no error handler, so exceptions reach the caller.
    ''' </summary>
    Friend Sub FlaredSkirtBack()

        gActiveCAD.SetLayer(-1, lBackSeamL)
        gActiveCAD.SetColor(-1, colLBack)
        GetKnitSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FWaist, BWaist)
        CbHem.X = CbWaistPt.X
        CbHem.Y = 0
        SkirtBackSeams(CbWaistPt, CbHem)
        BSideHem.X = BSideHip.X
        BSideHem.Y = CbHem.Y
        DartPt1.Y = BSideWaist.Y - udtSetting.HipDepth
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = CbWaistPt.Y

        dpP1.X = dpP0.X
        dpP1.Y = BSideHem.Y

        dAngle = INCHtoRAD(dpP0, dpP1, udtSetting.HemFlare)

        Dim pt1 As Point2d
        pt1.X = BSideWaist.X
        pt1.Y = BSideWaist.Y
        LegLength = LINELENGTH(BSideHem, BSideWaist)
        LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
        Locate(BSideWaist, BSideHem, udtSetting.SkirtFinLength - udtSetting.SsDrop, BSideHem)
        AddLineBP(BSideWaist, BSideHem)

        If udtSetting.SkirtFinLength > udtSetting.HipDepth Then
            Locate(BSideWaist, BSideHem, udtSetting.HipDepth, dpP0)
            FilledRectangleMarking(dpP0)

        End If

        Select Case udtStyle.LWaist
            Case 3, 10
                DrawSkirtBackCasing(CbWaistPt, BSideWaist, BSideHip)

            Case Else
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        End Select

        dpP0.X = CbWaistPt.X + 3
        dpP0.Y = CbWaistPt.Y - 2

        dpP1.X = CbWaistPt.X + 3
        dpP1.Y = 2
        DrawGrainline(dpP0, dpP1)

        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = 0
        AddArcBP(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        If udtSetting.SeamAll > 0 Then
            AddSeams(lBackSeamL, colLBack, True)

        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 4
        gsPieceName = "Back"
        DrawText(dpP0, lBackSeamL)

        dpP0.X = gdBackXOffset - 5
        dpP0.Y = -(udtSetting.SkirtFinLength + 3)
        SeparatePieces(lBackSeamL, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the yoked front. The skirt piece starts YokeDepth below the waist, and
    ''' SkirtYokedWaistline draws the yoke above it at the end, using the same depth.
    ''' </summary>
    Friend Sub FlaredYokeSkirtFront()
        ' ****************************************************************************
        ' This sub draws the front skirt pieces of the yoked flared style.
        ' ****************************************************************************
        Dim YokeDepth As Double = 0.0#
        Try

            Call GetLayer(iLayerNum, colLayerColor, 1)

            ' determine the dart size at the side waist, top of fwd dart and the hip point
            Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

            ' calc the hip depth - CF Drop
            YokeDepth = (udtSetting.HipDepth - udtSetting.CfDrop) / 2

            ' init CF point for yoke
            P0.X = CfWaistPt.X
            ' YokeDepth is half of the hip depth left after the centre front drop. Example: (8 -
            ' 0.5) / 2 = 3.75.
            P0.Y = CfWaistPt.Y - YokeDepth

            ' calc the front and back hemlines
            Call CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)

            ' draw the front skirt - draws the center vertical pieces
            Call SkirtFrontSeams(P0, CfHem, iLayerNum, colLayerColor)

            ' init global variable
            gdFWaistLength = FWaist

            ' draw the yoked side seams
            ' arc between the tuck point and the hip point
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            ' Moves the side waist YokeDepth down the waist-to-hip curve so it meets the yoke
            ' seam.
            Call LocatePtArc(FSideWaist, dpP1, FSideHip, YokeDepth, FSideWaist)
            ' locate the hemline
            dpP1.X = FSideWaist.X
            dpP1.Y = 0.0#
            ' The flare angle is taken from the new side point straight down to the hem line. The
            ' hip, curve midpoint and hem are all turned about that point.
            dAngle = INCHtoRAD(FSideWaist, dpP1, udtSetting.HemFlare)
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y - YokeDepth
            Call AddLineBP(dpP0, FSideWaist)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            LegLength = LINELENGTH(FSideWaist, dpP1)
            Call LinePt(FSideWaist, dpP1, LegLength, -dAngle, dpP1)
            LegLength = LINELENGTH(FSideWaist, FSideHip)
            Call LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHip)
            FSideHem.X = FSideHip.X
            FSideHem.Y = 0.0#
            LegLength = LINELENGTH(FSideWaist, FSideHem)
            Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)

            ' draw the sideseam hem tail
            Call AddArcBP(FSideWaist, dpP1, FSideHip)
            Call FilledRectangleMarking(FSideHip)
            Call AddLineBP(FSideHip, FSideHem)

            ' draw the hemline
            dpP1.X = -0.25
            dpP1.Y = CfHem.Y
            Call DrawHemlineCurve(FSideHem, dpP1, CfHem)
            gdFHemline = LENGTHOFARC(CfHem, dpP1, FSideHem) + gdFHemlineExt

            ' draw the seam allowances
            If udtSetting.SeamAll > 0 Then
                ' draw the lining hemline for an slinky skirt - net effect is no hem
                Call DrawSheathFlaredFrontHemline(FSideHip, FSideHem, 0.0#)
                Call AddSeams(108, colLFront, True)
            End If

            ' draw the text
            dpP0.X = -6.0#
            dpP0.Y = CfWaistPt.Y - 4.0#
            gsPieceName = "Skirt Front"
            Call DrawStyleText(dpP0, 108)

            ' draw the yoke lines
            Call SkirtYokedWaistline(YokeDepth)

        Catch ex As Exception
            Dim MethodName As String = Reflection.MethodBase.GetCurrentMethod.Name
            Call GeneralError(MethodName, ex)
        End Try


    End Sub

    Friend Sub FlaredYokeSkirtBack()

        ' ****************************************************************************
        ' This sub draws the back skirt pieces of the yoked flared style.
        ' ****************************************************************************
        Dim YokeDepth As Double = 0.0#

        Call GetLayer(iLayerNum, colLayerColor, 2)

        ' determine the dart size at the side waist, top of fwd dart and the hip point
        Call GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)

        ' init global variable
        gdBWaistLength = BWaist

        ' calc the hip depth - CB Drop
        YokeDepth = (udtSetting.HipDepth - udtSetting.CbDrop) / 2

        ' init the waist point
        dpP0.X = CbWaistPt.X
        ' The back yoke uses CbDrop instead. Example: (8 - 1) / 2 = 3.5.
        dpP0.Y = CbWaistPt.Y - YokeDepth

        ' calc the hemlines
        Call CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)

        ' draw the back skirt - draws the center vertical pieces
        Call SkirtBackSeams(dpP0, CbHem, iLayerNum, colLayerColor)

        ' draw the yoked side seams
        ' arc between the tuck point and the hip point
        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        Call LocatePtArc(BSideWaist, dpP1, BSideHip, YokeDepth, BSideWaist)
        ' As on the front, the flare angle is taken from the new side point down to the hem line.
        dpP1.X = BSideWaist.X
        dpP1.Y = 0.0#
        dAngle = INCHtoRAD(BSideWaist, dpP1, udtSetting.HemFlare)
        dpP0.X = CbWaistPt.X
        dpP0.Y = CbWaistPt.Y - YokeDepth
        Call AddLineBP(dpP0, BSideWaist)
        BMidHip.X = BSideHip.X
        BMidHip.Y = BSideHip.Y + 0.25
        BSideHem.X = BSideHip.X
        BSideHem.Y = 0.0#
        LegLength = LINELENGTH(BSideHip, BSideWaist)
        Call LinePt(BSideWaist, BSideHip, LegLength, dAngle, BSideHip)
        LegLength = LINELENGTH(BMidHip, BSideWaist)
        Call LinePt(BSideWaist, BMidHip, LegLength, dAngle, BMidHip)
        Call AddArcBP(BSideWaist, BMidHip, BSideHip)
        LegLength = LINELENGTH(DartPt1, BSideHem)
        Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
        Call AddLineBP(BSideHip, BSideHem)
        Call FilledRectangleMarking(BSideHip)

        ' draw the hemline
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbHem.Y
        Call DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        ' draw the seam allowances
        If udtSetting.SeamAll > 0 Then
            Call DrawSheathFlaredBackHemline(BSideHip, BSideHem, 0.0#)
            Call AddSeams(112, colLBack, True)
        End If

        ' draw the text
        dpP0.X = -(gdBodyWidth - 2.0#)
        dpP0.Y = CbWaistPt.Y - 4.0#
        gsPieceName = "Skirt Back"
        Call DrawText(dpP0, 112)

        ' come back left to cut second piece
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(112, dpP0)

    End Sub

    ''' <summary>
    ''' Builds the straight-side-seam case for the flared front. It first closes the dart by turning
    ''' the side waist, hip, mid hip and hem about the hip-level point under the dart. Next it trims
    ''' the waist curve to FWaist. Last it turns the hip, mid hip and hem about the new side waist
    ''' by the HemFlare angle. The ByRef parameters share names with the module fields the caller
    ''' passes, so the results land in those fields. The module dAngle, LegLength, dpP0 and dpP1 are
    ''' overwritten on the way.
    ''' </summary>
    Friend Sub CalcFrontFlaredSideseam(ByVal CfWaistPt As Point2d, ByRef FSideWaist As Point2d, _
                                            ByRef FSideHip As Point2d, ByRef FMidHip As Point2d, _
                                            ByRef FSideHem As Point2d, ByVal FWaist As Double, _
                                            ByVal DartPt1 As Point2d, ByVal RDart1 As Point2d, _
                                            ByVal LDart1 As Point2d)
        ' ****************************************************************************
        ' This sub calculates the front skirt pieces of the flared style for the 
        ' straight sideseam option.
        ' ****************************************************************************
        Dim NewHipLine As New Point2d
        Dim FlareHem As Double = udtSetting.HemFlare


        ' calc the locationif sideseam is straight
        NewHipLine.X = DartPt1.X
        NewHipLine.Y = FSideWaist.Y + udtSetting.SsDrop - udtSetting.HipDepth

        ' calc the dart rotation angle
        dAngle = CalcAngle(NewHipLine, RDart1, LDart1)
        LegLength = LINELENGTH(FSideWaist, NewHipLine)
        Call LinePt(NewHipLine, FSideWaist, LegLength, -dAngle, FSideWaist)

        ' drop out the arc at the fwd dart to the sideseam
        dpP1.X = -0.25
        dpP1.Y = CfWaistPt.Y
        Call LocatePtArc(CfWaistPt, dpP1, FSideWaist, FWaist, FSideWaist)

        ' rotate the hipline and extend the side seam for the hems flare
        LegLength = LINELENGTH(FSideHip, NewHipLine)
        Call LinePt(NewHipLine, FSideHip, LegLength, -dAngle, FSideHip)
        LegLength = LINELENGTH(FMidHip, NewHipLine)
        Call LinePt(NewHipLine, FMidHip, LegLength, -dAngle, FMidHip)

        ' draw the sideseam
        dpP0.X = FSideHip.X
        dpP0.Y = 0.0#
        LegLength = LINELENGTH(NewHipLine, dpP0)
        Call LinePt(NewHipLine, dpP0, LegLength, -dAngle, FSideHem)
        ' The flare angle is taken over the whole waist-to-hem line after the dart rotation, so
        ' both the hip and the hem swing with it.
        dAngle = INCHtoRAD(FSideWaist, FSideHem, FlareHem)
        ' rotate the hipline and extend the side seam for the hems flare
        LegLength = LINELENGTH(FSideHip, FSideWaist)
        Call LinePt(FSideWaist, FSideHip, LegLength, -dAngle, FSideHip)
        LegLength = LINELENGTH(FMidHip, FSideWaist)
        Call LinePt(FSideWaist, FMidHip, LegLength, -dAngle, FMidHip)
        LegLength = LINELENGTH(FSideHem, FSideWaist)
        ' After this turn, the hem is cut at SkirtFinLength - HipDepth below the hip along the rotated
        ' seam. Example: 25 - 8 = 17.
        Call LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
        ' adjust the hemline
        Call Locate(FSideHip, FSideHem, udtSetting.SkirtFinLength - udtSetting.HipDepth, FSideHem)

    End Sub

    ''' <summary>
    ''' Back mirror of CalcFrontFlaredSideseam. It uses positive angles, BWaist, and a waist control
    ''' point 0.25 toward the side from centre back.
    ''' </summary>
    Friend Sub CalcBackFlaredSideseam(ByVal CbWaistPt As Point2d, ByRef BSideWaist As Point2d, _
                                            ByRef BSideHip As Point2d, ByRef BMidHip As Point2d, _
                                            ByRef BSideHem As Point2d, ByVal BWaist As Double, _
                                            ByVal DartPt1 As Point2d, ByVal RDart1 As Point2d, _
                                            ByVal LDart1 As Point2d)
        '*****************************************************************************
        Dim NewHipLine As New Point2d

        ' calc the locationif sideseam is straight
        NewHipLine.X = DartPt1.X
        NewHipLine.Y = BSideWaist.Y + udtSetting.SsDrop - udtSetting.HipDepth

        ' calc the back dart rotation angle
        dAngle = CalcAngle(NewHipLine, RDart1, LDart1)
        LegLength = LINELENGTH(BSideWaist, NewHipLine)
        Call LinePt(NewHipLine, BSideWaist, LegLength, dAngle, BSideWaist)

        ' drop out the arc at the back dart to the sideseam
        dpP1.X = CbWaistPt.X + 0.25
        dpP1.Y = CbWaistPt.Y
        Call LocatePtArc(CbWaistPt, dpP1, BSideWaist, BWaist, BSideWaist)

        ' rotate the hipline and extend the side seam for the hems flare
        LegLength = LINELENGTH(BSideHip, NewHipLine)
        Call LinePt(NewHipLine, BSideHip, LegLength, dAngle, BSideHip)
        LegLength = LINELENGTH(BMidHip, NewHipLine)
        Call LinePt(NewHipLine, BMidHip, LegLength, dAngle, BMidHip)
        ' draw the sideseam
        dpP0.X = BSideHip.X
        dpP0.Y = 0.0#
        LegLength = LINELENGTH(NewHipLine, dpP0)
        Call LinePt(NewHipLine, dpP0, LegLength, dAngle, BSideHem)
        dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
        ' rotate the hipline and extend the side seam for the hems flare
        LegLength = LINELENGTH(BSideHip, BSideWaist)
        Call LinePt(BSideWaist, BSideHip, LegLength, dAngle, BSideHip)
        LegLength = LINELENGTH(BMidHip, BSideWaist)
        Call LinePt(BSideWaist, BMidHip, LegLength, dAngle, BMidHip)
        LegLength = LINELENGTH(BSideHem, BSideWaist)
        Call LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
        ' adjust the hemline
        Call Locate(BSideHip, BSideHem, udtSetting.SkirtFinLength - udtSetting.HipDepth, BSideHem)


    End Sub

End Module
