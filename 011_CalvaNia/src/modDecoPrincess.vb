''' <summary>
''' The fields are module-wide and keep their values between calls, so each routine relies on
''' setting a point before it reads it.
''' </summary>
Module modDecoPrincess

    Private colLayerColor As System.Drawing.Color
    Dim BSideHem As modStructures.Point2d ' not supplied in measurement template
    Dim BArmscyeTop As modStructures.Point2d
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double
    Dim BLDartPoint As modStructures.Point2d
    Dim FUDartPoint As modStructures.Point2d
    Dim BArmDepth As modStructures.Point2d
    Dim NeckInt1 As modStructures.Point2d
    Dim NeckInt2 As modStructures.Point2d
    Dim BackFinLength As Double
    Dim FLDartPoint As modStructures.Point2d
    Dim BUDartPoint As modStructures.Point2d
    Dim UarmMid As modStructures.Point2d
    Dim ArmscyeTop As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    Dim BNeckPt As modStructures.Point2d
    Dim MidFStyleline As modStructures.Point2d
    Dim MidBStyleline As modStructures.Point2d
    Dim MidSideTop As modStructures.Point2d
    Dim MidSideBottom As modStructures.Point2d
    Dim SideDartAngle As Double
    Dim FArmDepth As modStructures.Point2d
    Dim ArmscyeBottom As modStructures.Point2d
    Dim ShoulderLeft As modStructures.Point2d
    Dim ShoulderRight As modStructures.Point2d
    Dim NeckPt As modStructures.Point2d
    Dim ShoulderPt As modStructures.Point2d
    Dim WaistRightDart As modStructures.Point2d
    Dim WaistLeftDart As modStructures.Point2d
    Dim LArmMid As modStructures.Point2d
    Dim SideTop As modStructures.Point2d
    Dim SideBottom As modStructures.Point2d
    Dim BSideWaist As modStructures.Point2d
    Dim SideDartCenter As modStructures.Point2d
    Dim SideDartPt As modStructures.Point2d
    Dim FWDart As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim dpP0 As modStructures.Point2d
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d
    Dim FChest As Double
    Dim Depth As Double
    Dim BChest As Double
    Dim FWaist As Double
    Dim FSideWaist As modStructures.Point2d
    Dim LegLength As Double
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim FrontFinLength As Double
    Dim SideFUDartPoint As modStructures.Point2d
    Dim SideBUDartPoint As modStructures.Point2d
    Dim SideWaistRightDart As modStructures.Point2d
    Dim SideWaistLeftDart As modStructures.Point2d
    Dim Int1 As modStructures.Point2d
    Dim BWDart As Double
    Dim BustAdj As Double
    Dim BWaist As Double
    Dim iLayerNum As Integer

    ''' <summary>
    ''' This draws the armhole princess Front (piece 100) and Side Front (piece 102), then moves 102
    ''' apart for printing. Piece 100 stays where it was drafted.
    ''' </summary>
    Friend Sub SheathFlapperArmscyePrincessFront()
        Try

            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            'Use dress length for asymmetric hemline option
            Select Case udtStyle.ULength
                ' For ULength 4, only FrontFinLength and BackFinLength are set. The side lengths
                ' keep whatever values they held before.
                Case 4 'high-low hem
                    modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
                Case Else
                    modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            End Select


            'Decoration
            'waist and hip darts are seperated but sides are join as one 
            'side bust dart for side front lower fullness.

            modDartCalculations.BustCupAdjustment(BustAdj)

            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint) 'Get upper and lower front dart point


            modDartCalculations.GetChest(FChest, BChest) 'Get front and back chest
            modDartCalculations.GetWaist(FWaist, BWaist) 'Get front and back waist
            modDartCalculations.GetHip(FHip, BHip) 'Get front and back hip
            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint) 'get upper and lower dart point

            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
            'Calc depth for bust dart
            Depth = (udtMeas.Cf / 3) * 2

            'calc side front bust and waist dart points
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            ' This angle at FUDartPoint, between SideTop and SideBottom, is the amount every side
            ' front point below is turned by to fold the side bust dart into the princess seam.
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom) 'calc the angle of the side bust and waist darts

            'Calc the side front armscye as though there was no bust dart
            FArmDepth.Y += BustAdj * 2

            ' The waist dart legs are centred on the dart point's X. An FWDart of 1.5 puts each
            ' leg 0.75 away, and Y 0 is the waist line.
            WaistRightDart.X = FUDartPoint.X + FWDart / 2 'front waist right dart
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2 'front waist left dart
            WaistLeftDart.Y = 0

            'set the side front waist X value if the style is fitted
            If udtStyle.WaistFit = 2 Then
                ' For WaistFit 2, the side waist lies straight below the armhole depth point.
                FSideWaist.X = FArmDepth.X
            End If

            'draw front neckline
            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, modLayerConstants.colUFront)

            'Calc the Front shoulder and neck
            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)

            'calculate the front armhole points
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

           
            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            ' ShoulderRight sits half the shoulder length plus ShoulderDartPos from NeckPt. For a
            ' 5-long shoulder and ShoulderDartPos 0.25, it sits 2.75 from NeckPt.
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)


            'Calc Side Armscye as though  there was no bust dart
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            ' ArmscyeBottom is ArmscyeTop turned about FUDartPoint by SideDartAngle at the same
            ' distance. It is the side front's end of the princess seam.
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom) 'adjust front armscye
            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            ' LArmMid and FArmDepth are turned in place. This must happen after CalcFrontArmhole
            ' and before the lower armhole and side seam are drawn from them.
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid) 'adjust lower front armscye
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth) 'adjust front side armscye

            'Draw the Front and Back shoulder darts
            modDrawShoulderlines.DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)


            'Draw the Bust point
            modMarkings.DrawBustPt(BustAdj)

            'draw the upper front side to princess front line
            modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            modFunctionCalls.AddLineBP(ArmscyeTop, FUDartPoint) 'draw right of princess line to  dart point
            modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart) 'draw the right of the dart line
            'Draw notch markings on the right dart line.
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            ' The notch goes 0.25 outward from the dart: right of the right leg and left of the
            ' left leg.
            modMarkings.DrawNotch(WaistRightDart, dpP1)

            'draw the right of princess line
            modCalculations.Locate(FUDartPoint, ArmscyeTop, 2, P0)
            ' P0 and P1 lie 2 from FUDartPoint along the princess line and the dart leg. The
            ' filled rectangles are match marks, and the side front repeats them at the same
            ' distances.
            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            'draw the princess seam allowance line
            modMarkings.GetLayer(iLayerNum, colLayerColor, 7)
            'draw the upper front side to princess front line
            modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            ' The same 2-unit distances as on the front keep the match marks aligned when the two
            ' pieces are sewn.
            modCalculations.Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P2 is 0.25 short of P1 on the dart leg, so the arc through P0, P2 and P1 rounds off
            ' the corner at the dart point on the side front edge.
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modFunctionCalls.AddLineBP(ArmscyeBottom, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)
            'NOTCH the left dart lines.
            dpP1.X = WaistLeftDart.X - 0.25   'Set Left marking
            dpP1.Y = WaistLeftDart.Y
            modMarkings.DrawNotch(WaistLeftDart, dpP1)
            ' The arc joins P0 and P1 through P2, replacing the sharp turn at FUDartPoint.
            modFunctionCalls.AddArcBP(P0, P2, P1)

            'draw left of princess line
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            'Draw front Side seam 
            modSheathSideseams.DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)

            'Draw the  side front Grain line
            dpP0.X = FSideWaist.X + 1
            ' The grainline runs vertically 1 right of the side waist, from armhole depth down to
            ' the lower dart point. The shoulder version uses 2.
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FLDartPoint.Y
            modMarkings.DrawGrainline(dpP0, dpP1)


            'If sheath is not semi-fitted front waist darts are included 
            'Get collections for straight line front side section of sheath
            'skirt and draw front waist darts
            If udtStyle.NumFTorsoDarts > 0 Then
                ' Front waist darts are only drawn when NumFTorsoDarts is above zero.
                modSheathWaistDarts.SheathFrontWaistDarts()
            End If
            'Front side Section  of Sheath Collection
            modCollectionsSheathsSkirts.DrawCollectionsSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            ' Draw Pattern Text 
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            ' gsPieceName is read by the text routines, so it must be set before each label call.
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, 102)

            'Add seam allowance
            If udtSetting.SeamAll > 0 Then
                ' With SeamAll zero, or below zero, no seam allowance is added to either piece.
                modMarkings.AddSeams(100, modLayerConstants.colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(102, modLayerConstants.colUSFront, True)
            End If
            'Separate Front and Side Front for printing
            modMarkings.GetSeparatePiecesFrontOffset(dpP0) 'Set Offset for Collection pieces
            ' dpP0 is overwritten with the print offset, which replaces the label position set
            ' above.
            modMarkings.SeparatePieces(102, dpP0)

        Catch ex As Exception
            ' Errors are passed to GeneralError with this method's name and are not rethrown.
            Dim ProcName As String
            ProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(ProcName, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Unlike the front routines, this has no Try block, so an exception goes to the caller.
    ''' </summary>
    Friend Sub SheathFlapperArmscyePrincessBack()

        Dim ShoulderLength As Double

        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        'Use dress length for asymmetric hemline option
        Select Case udtStyle.ULength
            Case 4 'high-low hem
                modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            Case Else
                modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        End Select
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint) 'Get upper and lower back dart point
        modDartCalculations.GetChest(FChest, BChest) 'Get front and back chest
        modDartCalculations.GetWaist(FWaist, BWaist) 'Get front and back waist
        modDartCalculations.GetHip(FHip, BHip) 'Get front and back hip
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        'Calc depth for bust dart
        Depth = (udtMeas.Cf / 3) * 2
        'Calc Back Armscye Depth Point


        BArmDepth.X = -(gdBodyWidth - BChest)
        ' Depth is two thirds of Cf, so a Cf of 12 gives a depth of 8. The back is drafted left of
        ' the origin, so X is negative, e.g. gdBodyWidth 20 and BChest 9 give -11.
        BArmDepth.Y = Depth
        'calc back side waist point
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        ' The side waist uses BHip less 0.75. With gdBodyWidth 20 and BHip 10, X is -10.75.
        BSideWaist.Y = 0
        'Calc Back Waist Darts(2)
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        modNecklines.DrawNecklineBack(BackFinLength, 104, modLayerConstants.colUBack) ' Draw back neckline
        'Calc the back shoulder and neck and draw armhole shaping
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
            'Calc back Armscye point
            modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)
            ' This replaces the X from CalcBackArmDepth, giving 0.25 more width than the first
            ' estimate from BChest.
            BArmDepth.X = -(gdBodyWidth - (BChest + 0.25))

            modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            'draw shoulder line
            modDartCalculations.CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom) 'raise or lower back armscye for princess line darts
            modDrawShoulderlines.DrawBackShoulderLine(NeckPt, ShoulderPt) 'Draw the Front and Back shoulder darts

            'ease in back shoulder
            If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or giGarmentType = 4 Then 'Every Other Seam
                ' And binds tighter than Or, so the ease marks appear for FDartShape 2 with FDarts
                ' 4, or for any garment type 4. The marks sit 0.5 in from each end of the NeckPt
                ' to ShoulderPt line.
                modCalculations.Locate(NeckPt, ShoulderPt, 0.5, P1)
                modMarkings.FilledEaseCircleMarking(P1)
                modCalculations.Locate(ShoulderPt, NeckPt, 0.5, P1)
                modMarkings.FilledEaseCircleMarking(P1)
            End If

        ' reset armscye to half way point
        dpP1.X = BUDartPoint.X + 0.1
        ' dpP1 sits 0.1 right of and 0.25 above BUDartPoint and is the through point of the
        ' princess curve. The same point is rebuilt before the side back arc so both curves bend
        ' alike.
        dpP1.Y = BUDartPoint.Y + 0.25
        ' Both lengths are measured before either point moves. Moving ArmscyeTop first would
        ' change the first length before the second relocation uses it.
        LegLength = modCalculations.LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
            ' ShoulderLength only holds the second arc length here. It has nothing to do with the
            ' shoulder.
            ShoulderLength = modCalculations.LENGTHOFARC(ArmscyeBottom, dpP1, BUDartPoint)
            ' Both points move to the mean of the two arc lengths, since L - (L - S) / 2 = (L + S)
            ' / 2. For arcs of 7 and 6, ArmscyeTop and ArmscyeBottom both land 6.5 along the
            ' curve, so the back and side back princess edges come out the same length.
            modFunctionCalls.LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, LegLength - ((LegLength - ShoulderLength) / 2), ArmscyeTop)
            modFunctionCalls.LocatePtArc(BUDartPoint, dpP1, ArmscyeBottom, LegLength - ((LegLength - ShoulderLength) / 2), ArmscyeBottom)

            modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop) 'draw upper back side to princess line
            modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BUDartPoint) 'draw princess line
        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart) 'draw back left waist dart line
        modMarkings.FilledCircleMarking(BUDartPoint) 'draw dart point
        ' Draw Left Notch mark on waist Line
        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y
        modMarkings.DrawNotch(WaistLeftDart, dpP0)

        modMarkings.GetLayer(iLayerNum, colLayerColor, 8)

        modArmholeCalculations.DrawLowerBackArmhole(ArmscyeBottom, BArmDepth, LArmMid) ' draw lower back side line
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        modFunctionCalls.AddArcBP(ArmscyeBottom, dpP1, BUDartPoint) 'draw princess line

        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart) ' back right waist dart line
        modMarkings.FilledCircleMarking(BUDartPoint) 'draw dart point

        ' Draw Right Notch mark on waist Line
        dpP0.X = WaistRightDart.X + 0.25
        dpP0.Y = WaistRightDart.Y
        modMarkings.DrawNotch(WaistRightDart, dpP0)


        'Draw back Side seam 
        modSheathSideseams.DrawSheathBackSideseam(BArmDepth, BSideWaist)

        'Draw the  back  Grain line
        dpP0.X = BArmDepth.X - 2
        ' The back grainline runs 2 left of the armhole depth point. The shoulder back uses 3.
        dpP0.Y = BArmDepth.Y
        dpP1.X = dpP0.X
        dpP1.Y = BLDartPoint.Y
        modMarkings.DrawGrainline(dpP0, dpP1)

        modCollectionsSheathsSkirts.DrawCollectionsSheathPrincessBackSkirt(BLDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

            ' Draw Pattern Text 
            dpP0.X = -(gdBodyWidth - 1)
            dpP0.Y = Depth
            gsPieceName = "Back"
            modText.DrawText(dpP0, 104)

            dpP0.X = BUDartPoint.X + 2
            dpP0.Y = BUDartPoint.Y + 1
            gsPieceName = "Side Back"
            modText.DrawText(dpP0, 105)

            'Add seam allowance
            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(104, modLayerConstants.colUBack, True)
            End If

            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(105, modLayerConstants.colUSBack, True)
            End If
            'Separate Front and Side - pieces for printing
            modMarkings.GetSeparatePiecesBackOffset(dpP0) 'Set Offset for Collection pieces
            ' Piece 105 moves by the back offset, and its X is kept in gdSideBackXOffset.
            modMarkings.SeparatePieces(105, dpP0)
            gdSideBackXOffset = dpP0.X

            ' The back is moved 7 further left than the side back and only sideways, since Y is
            ' reset to 0. With an offset X of -30, the back goes to -37.
            dpP0.X = dpP0.X - 7
            dpP0.Y = 0
            modMarkings.SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' This is the same as the armhole version, except that the princess seam runs to the shoulder
    ''' dart. The armhole and shoulder end are turned onto the side front.
    ''' </summary>
    Friend Sub SheathFlapperShoulderPrincessFront()

        Try

            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            'Use dress length for asymmetric hemline option
            Select Case udtStyle.ULength
                Case 4 'high-low hem
                    modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
                Case Else
                    modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

            End Select
            'Decoration
            'waist and hip darts are seperated but sides are join as one 
            'side bust dart for side front lower fullness.

            modDartCalculations.BustCupAdjustment(BustAdj)

            modDartCalculations.GetFrontDartPoint(FUDartPoint, FLDartPoint) 'Get upper and lower front dart point

            modDartCalculations.GetChest(FChest, BChest) 'Get front and back chest
            modDartCalculations.GetWaist(FWaist, BWaist) 'Get front and back waist
            modDartCalculations.GetHip(FHip, BHip) 'Get front and back hip


            'Calc front Waist Dart Width
            FWDart = modSheathWaistDarts.GetFrontDartWidth(FWaist, FHip)
            'Calc depth for bust dart
            Depth = (udtMeas.Cf / 3) * 2

            'calc side front bust and waist dart points
            modDartCalculations.CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = modCalculations.CalcAngle(FUDartPoint, SideTop, SideBottom) 'calc the angle of the side bust and waist darts

            'Calc the side front armscye as though there was no bust dart
            FArmDepth.Y += BustAdj * 2

            WaistRightDart.X = FUDartPoint.X + FWDart / 2 'front waist right dart
            WaistRightDart.Y = 0
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2 'front waist left dart
            WaistLeftDart.Y = 0

            'set the side front waist X value if the style is fitted
            If udtStyle.WaistFit = 2 Then
                FSideWaist.X = FArmDepth.X
            End If

            'draw front neckline
            modNecklines.DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, 100, modLayerConstants.colUFront)

            '----------------adjust front armscye 
            modMarkings.GetLayer(iLayerNum, colLayerColor, 1)

            'Calc the Front shoulder and neck
            modArmholeCalculations.CalcFrontShoulderPt(NeckPt, ShoulderPt)

            'calculate the front armhole points
            modArmholeCalculations.CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            LegLength = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            modCalculations.Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)

            'MODIFY FRONT ARMSCYE AROUND SIDE DART
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ArmscyeTop)
            ' ArmscyeTop is turned about FUDartPoint by SideDartAngle at its own distance, and the
            ' result goes into ArmscyeBottom. The front keeps the original point, and the side
            ' front gets it as it lies once the side bust dart is closed.
            modCalculations.LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom) 'adjust front armscye


            LegLength = modCalculations.LINELENGTH(FUDartPoint, LArmMid)
            modCalculations.LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid) 'adjust lower front armscye
            LegLength = modCalculations.LINELENGTH(FUDartPoint, FArmDepth)
            modCalculations.LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth) 'adjust front side armscye


            ' The shoulder princess seam does not cross the armhole, so top and bottom become one
            ' point. This lets the upper and lower armhole parts meet.
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            '---------------- adjust front armscye
            'MODIFY BACK ARMSCYE AROUND SIDE DART
            LegLength = modCalculations.LINELENGTH(FUDartPoint, UarmMid)
            modCalculations.LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)

            '----------------------------------------
            'Rotate Front Shoulder End
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderPt)
            ' ShoulderRight was placed from the unturned shoulder, so the dart position stays on
            ' the original shoulder line. Only ShoulderPt, and ShoulderRight's copy in
            ' ShoulderLeft, move with the dart closure.
            modCalculations.LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt) 'adjust shoulder pt.
            LegLength = modCalculations.LINELENGTH(FUDartPoint, ShoulderRight)
            ' ShoulderLeft is the side front's match for ShoulderRight, turned by the same angle.
            modCalculations.LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft) 'adjust shoulder dart pt.

            ' The front piece runs neck, dart leg at ShoulderRight, dart point, then waist leg.
            modFunctionCalls.AddLineBP(NeckPt, ShoulderRight)
            modMarkings.DrawBustPt(BustAdj) 'Draw the Bust point
            modFunctionCalls.AddLineBP(ShoulderRight, FUDartPoint) 'Front shoulder dart line
            modFunctionCalls.AddLineBP(FUDartPoint, WaistRightDart) 'draw the right of the dart line
            'Draw notch markings on the right dart line.
            dpP1.X = WaistRightDart.X + 0.25
            dpP1.Y = WaistRightDart.Y
            modMarkings.DrawNotch(WaistRightDart, dpP1)
            modCalculations.Locate(FUDartPoint, ShoulderRight, 2, P0)

            modCalculations.Locate(FUDartPoint, WaistRightDart, 2, P1)
            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            modMarkings.GetLayer(iLayerNum, colLayerColor, 7)

            ' This is the side front shoulder, from the turned dart leg to the turned shoulder
            ' end.
            modFunctionCalls.AddLineBP(ShoulderLeft, ShoulderPt)
            'seam line
            Select Case udtStyle.ArmholeType
                ' ArmholeType 3 draws the whole armhole in one call. Other types draw upper and
                ' lower parts that meet at the shared ArmscyeTop point.
                Case 3
                    modArmholeCalculations.DrawFrontArmhole(NeckPt,
                                                            ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
                Case Else

                    'draw the upper front side to princess front line

                    modArmholeCalculations.DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)


                    'draw the princess front line
                    modArmholeCalculations.DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)
            End Select

            'draw the princess seam allowance line
            'adjust left of princess line and waist dart 

            modCalculations.Locate(FUDartPoint, ShoulderLeft, 2, P0)
            ' This uses the same 2 and 1.75 rounding as the armhole version, taken toward
            ' ShoulderLeft instead of ArmscyeBottom.
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 2, P1)
            modCalculations.Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            modFunctionCalls.AddLineBP(ShoulderLeft, P0)
            modFunctionCalls.AddLineBP(WaistLeftDart, P1)

            'NOTCH the left dart lines.
            dpP1.X = WaistLeftDart.X - 0.25   'Set Left marking
            dpP1.Y = WaistLeftDart.Y
            modMarkings.DrawNotch(WaistLeftDart, dpP1)

            modFunctionCalls.AddArcBP(P0, P2, P1)

            modMarkings.FilledRectangleMarking(P0)
            modMarkings.FilledRectangleMarking(P1)

            'Draw front Side seam 
            modSheathSideseams.DrawSheathFrontSideseam(FArmDepth, SideTop, SideBottom, FSideWaist)


            'Draw the  Front and Side-Front Grain line
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = FLDartPoint.Y
            modMarkings.DrawGrainline(dpP0, dpP1)


            'front side dart Collection
            modCollectionsSheathsSkirts.DrawCollectionsSheathPrincessFrontSkirt(FUDartPoint, WaistRightDart, WaistLeftDart, FSideWaist, FHip)

            ' Draw Pattern Text 
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            modText.DrawStyleText(dpP0, 100)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            modText.DrawText(dpP0, 102)


            'Add seam allowance
            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(100, modLayerConstants.colUFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(102, modLayerConstants.colUSFront, True)
            End If
            'Separate Front and Side Front for printing
            modMarkings.GetSeparatePiecesFrontOffset(dpP0) 'Set Offset for Collection pieces
            modMarkings.SeparatePieces(102, dpP0)
        Catch ex As Exception
            Dim ProcName As String
            ProcName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(ProcName, ex)
        End Try

    End Sub
    ''' <summary>
    ''' In the shoulder princess back, the princess seam starts at gdpBShoulderDtPt from
    ''' CalcBackShoulderDarts instead of at the armhole.
    ''' </summary>
    Friend Sub SheathFlapperShoulderPrincessBack()

        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        'Use dress length for asymmetric hemline option
        Select Case udtStyle.ULength
            Case 4 'high-low hem
                modCalcSkirtLengths.GetDressWaistLength(FrontFinLength, BackFinLength)
            Case Else
                modCalcSkirtLengths.GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)

        End Select

        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint) 'Get upper and lower back dart point
        modDartCalculations.GetChest(FChest, BChest) 'Get front and back chest
        modDartCalculations.GetWaist(FWaist, BWaist) 'Get front and back waist
        modDartCalculations.GetHip(FHip, BHip) 'Get front and back hip
        BWDart = modSheathWaistDarts.GetBackDartWidth(BWaist, BHip)
        'Calc depth for bust dart
        Depth = (udtMeas.Cf / 3) * 2
        'Calc Back Armscye Depth Point


        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        'calc back side waist point
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = 0
        'Calc Back Waist Darts(2)

        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        modNecklines.DrawNecklineBack(BackFinLength, 104, modLayerConstants.colUBack) ' Draw back neckline

        'Calc the back shoulder and neck and draw armhole shaping
        modMarkings.GetLayer(iLayerNum, colLayerColor, 2)

        'Calc back Armscye point
        modDartCalculations.CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' gdpLeftBackDt, gdpRightBackDt and gdpBShoulderDtPt are read below, so this call must
        ' come before the shoulder and princess lines.
        modDartCalculations.CalcBackShoulderDarts() 'Draw Back Shoulder Darts

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        modArmholeCalculations.CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

        ' The back piece's shoulder runs from the neck to the left dart leg, then down the dart to
        ' gdpBShoulderDtPt.
        modFunctionCalls.AddLineBP(BNeckPt, gdpLeftBackDt)

        'ease in back shoulder
        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or giGarmentType = 4 Then 'Every Other Seam
            modCalculations.Locate(BNeckPt, gdpLeftBackDt, 0.5, P1)
            modMarkings.FilledEaseCircleMarking(P1)
        End If

        modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        modFunctionCalls.AddLineBP(BUDartPoint, WaistLeftDart) 'draw back left waist dart line
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        ' This has no 0.1 X shift as in the armhole back. The arc is drawn again with the same
        ' through point for the side back, so both edges match.
        modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        modMarkings.FilledCircleMarking(BUDartPoint) 'draw dart point
        ' Draw Left Notch mark on waist Line
        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y
        modMarkings.DrawNotch(WaistLeftDart, dpP0)

        modMarkings.GetLayer(iLayerNum, colLayerColor, 8)

        ' The side back's shoulder runs from the dart point out through the right leg to
        ' ShoulderPt.
        modFunctionCalls.AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        modFunctionCalls.AddLineBP(ShoulderPt, gdpRightBackDt)

        'ease in back shoulder
        If udtStyle.FDartShape = 2 And udtStyle.FDarts = 4 Or giGarmentType = 4 Then 'Every Other Seam
            modCalculations.Locate(ShoulderPt, gdpRightBackDt, 0.5, P0)
            modMarkings.FilledEaseCircleMarking(P0)
        End If

        Select Case udtStyle.ArmholeType
            Case 3
                'seam line
                modArmholeCalculations.DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
            Case Else
                'draw upper back side to princess line
                modArmholeCalculations.DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop) 'dealt onderarmhole
                ' The lower part starts at ArmscyeTop, where the upper part ends, because no
                ' princess seam splits this armhole.
                modArmholeCalculations.DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid) 'draw lower back side line
        End Select

        'adjust back waist right dart
        modFunctionCalls.AddLineBP(BUDartPoint, WaistRightDart) ' back right waist dart line
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        modFunctionCalls.AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint) 'draw princess line
        modMarkings.FilledCircleMarking(BUDartPoint) 'draw dart point

        ' Draw Right Notch mark on waist Line
        dpP0.X = WaistRightDart.X + 0.25
        dpP0.Y = WaistRightDart.Y
        modMarkings.DrawNotch(WaistRightDart, dpP0)


        'Draw back Side seam 
        modSheathSideseams.DrawSheathBackSideseam(BArmDepth, BSideWaist)

        'Draw the  back  Grain line
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = dpP0.X
        dpP1.Y = BLDartPoint.Y
        modMarkings.DrawGrainline(dpP0, dpP1)

        modCollectionsSheathsSkirts.DrawCollectionsSheathPrincessBackSkirt(BLDartPoint, WaistRightDart, WaistLeftDart, BSideWaist, BHip)

        ' Draw Pattern Text 
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        modText.DrawText(dpP0, 104)

        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        modText.DrawText(dpP0, 105)


        'Add seam allowance
        If udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(104, modLayerConstants.colUBack, True)
        End If

        If udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(105, modLayerConstants.colUSBack, True)
        End If
        'Separate Front and Side - pieces for printing
        modMarkings.GetSeparatePiecesBackOffset(dpP0) 'Set Offset for Collection pieces
        modMarkings.SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.X

        ' Same separation as the armscye back: the side back goes by the offset, and the back goes
        ' 7 further left at Y 0.
        dpP0.X = dpP0.X - 7
        dpP0.Y = 0
        modMarkings.SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X


    End Sub

End Module
