' Draws the front and back pieces of a leotard pattern onto numbered layers of the active CAD
' drawing in three cuts: a basic block, an empire cut and a princess cut. Each cut then gets
' labels, seam allowances and piece separation. Each routine reads the swimwear chest, waist and
' hip widths and derives a chest depth and crotch drop from the measurements. It then locates the
' arm depth, shoulder, armscye and leg notches, and passes the leg shaping to modLeotardLegStyles.
' Fronts are laid out with center front at X 0 and the side toward negative X, and backs are
' measured from center back at X minus gdBodyWidth. The back routines read globals that the
' matching front routine writes (gdFShLth, and gdFSideseamLength for the empire cut), so each
' front must be drawn before its back.
Option Strict Off
Option Explicit On
Module modLeotards
    ''' <summary>
    ''' Neck and shoulder points are copied from the globals that the neckline call sets. The back
    ''' routines then move ShoulderPt along the shoulder line, which leaves the global untouched.
    ''' </summary>
    Dim ShoulderPt As modStructures.Point2d
    Dim NeckPt As modStructures.Point2d
    ''' <summary>
    ''' Filled by GetFrontDartPoint and GetBackDartPoint. The Y fixes the empire seam height, and
    ''' the X fixes where the princess seam meets the waist.
    ''' </summary>
    Dim FUDartPoint As modStructures.Point2d
    Dim BUDartPoint As modStructures.Point2d
    ''' <summary>
    ''' BackFinLength is handed to DrawNecklineBack as its first argument. The basic and princess
    ''' backs set it to zero, and the empire back sets it to the empire seam height at center back.
    ''' </summary>
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim SideFrontFinLength As Double
    Dim SideBackFinLength As Double

    ''' <summary>
    ''' Top and bottom leg notches. The leg-opening arc runs from dpTNotch to dpBNotch, and dpBNotch
    ''' is handed on to the leg-cut routine as its start.
    ''' </summary>
    Dim dpTNotch As modStructures.Point2d
    Dim dpBNotch As modStructures.Point2d
    ''' <summary>
    ''' In the basic and empire cuts this is the middle point of the three-point armscye arc. In the
    ''' princess cuts it is where the straight arm top ends and the princess seam and lower armscye
    ''' begin.
    ''' </summary>
    Dim ArmscyeTop As modStructures.Point2d
    Dim dAngle As Double
    Dim Distance As Double
    ''' <summary>
    ''' Bottom of the armscye on the side seam, found from the chest and waist side points. The side
    ''' seam starts here, and in the princess cuts so does the lower armscye arc.
    ''' </summary>
    Dim FArmDepth As modStructures.Point2d
    Dim BArmDepth As modStructures.Point2d
    Dim FSideHip As modStructures.Point2d
    Dim FSideWaist As modStructures.Point2d
    Dim BSideWaist As modStructures.Point2d
    Dim BustPt As modStructures.Point2d
    ''' <summary>
    ''' In the princess cuts P0 sits above and P1 below the dart point, and P2 lies 0.25 from P1
    ''' toward the dart point, so the arc P0-P2-P1 turns the seam around it. In the empire back, P0
    ''' and P1 define the center-back line.
    ''' </summary>
    Dim P0 As modStructures.Point2d
    Dim P1 As modStructures.Point2d
    Dim P2 As modStructures.Point2d
    Dim P3 As modStructures.Point2d
    Dim LegLength As Double
    ''' <summary>
    ''' Int1 is the empire seam's end on the back side seam, and Int2 is its end at the center-back
    ''' edge.
    ''' </summary>
    Dim Int1 As modStructures.Point2d
    Dim Int2 As modStructures.Point2d

    'Proposed design calculations
    Dim dpP0 As modStructures.Point2d
    ''' <summary>
    ''' Scratch points reused throughout every routine, often as both input and output of the same
    ''' call. Read each use from the assignments just above it.
    ''' </summary>
    Dim dpP1 As modStructures.Point2d
    Dim dpP2 As modStructures.Point2d

    'Leotard Variables
    Dim FHip As Double
    ''' <summary>
    ''' Filled by the three GetSwimwear calls at the start of every routine, front value first and
    ''' back value second. All six routines fill them again before drawing.
    ''' </summary>
    Dim FCrotchExt As Double
    Dim BHip As Double
    Dim BCrotchExt As Double
    Dim FWaist As Double
    Dim BWaist As Double
    Dim Crotch As Double
    Dim FChest As Double
    Dim BChest As Double
    Dim Inseam As modStructures.Point2d
    Dim CFront As Double
    Dim Depth As Double
    Dim Chest As Double
    Dim dSideseam As Double
    Dim FArmTop As Double
    Dim BArmTop As Double
    Dim FArmBot As Double
    Dim BArmBot As Double
    Dim Ss As modStructures.Point2d
    'End Variables

    Friend Sub LeotardFront() 'Front of Leotard Basic Block
        'This subroutine draws a front leotard basic block to the
        'specifications entered by the user. It then adds specified
        'style information.
        Try
            ' Draws the basic front in this order: widths, arm depth, neckline, shoulder, armscye,
            ' side seam, leg notches and leg-opening arc, then the maillot leg cut, the label and
            ' the seams on layer 100. It sets gdFShLth, which every back routine reads to size the
            ' back shoulder. Any exception is reported through GeneralError with this method's
            ' name and is not rethrown.
            Dim dCFront As Double
            Dim dFBreast As Double

            'Uneven Waist Modification
            modDartCalculations.GetSwimwearChest(FChest, BChest)
            modDartCalculations.GetSwimwearWaist(FWaist, BWaist)
            modDartCalculations.GetSwimwearHip(FHip, BHip)

            ' The waist moves in 0.25 only on exact equality with the chest or hip width. The hip
            ' check runs second, so chest 9.25, waist 9.25 and hip 9 give waist 9 after the first
            ' line and 8.75 after the second.
            If FWaist = FChest Then FWaist = FChest - 0.25
            If FWaist = FHip Then FWaist = FHip - 0.25

            ' Chest depth above the waist is 44 percent of Cb, so Cb 16 gives 7.04.
            Depth = modStructures.udtMeas.Cb * 0.44
            ' Half the crotch length less 1.25, scaled by StretchReduction: a crotch length of 26
            ' with reduction 0.9 gives (13 - 1.25) times 0.9 = 10.575. The breast depth below the
            ' waist is then 10.575 / 2 - 1 = 4.2875.
            Crotch = ((modStructures.udtMeas.CrotchLength / 2) - 1.25) * modStructures.udtSetting.StretchReduction
            dFBreast = (Crotch / 2) - 1
            ' Half the crotch width, passed only to the leg cut.
            dCFront = modStructures.udtSetting.CrotchWidth / 2
            'Finds the chest point and locates a bust point from that 
            dpP0.X = 0 - FChest
            ' The chest side point at chest depth and the waist side point at Y 0 go to Locate
            ' with Armdrop. FArmDepth, its output, anchors the shoulder drop, the armscye and the
            ' side seam below.
            dpP0.Y = Depth
            'As the chest point, this is lowered
            dpP1.X = 0 - FWaist
            dpP1.Y = 0
            'And locates the bottom of the armscye depth
            modCalculations.Locate(dpP0, dpP1, modStructures.udtSetting.Armdrop, FArmDepth)
            'Draws the neckline and shoulder cut
            modNecklines.DrawNecklineFront(0.0#, 0.0#, 100, modLayerConstants.colUFront)
            'Set Active layer
            modGlobals.gActiveCAD.SetLayer(-1, 100)
            ' Layer 100 and the front color are set again after the neckline call, so the lines
            ' that follow land on the front piece.
            modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)
            ' These globals are read right after DrawNecklineFront, so that call must come first
            ' for the shoulder seam to start from this piece's neckline.
            NeckPt.X = modGlobals.gdpFNeckPt.X
            NeckPt.Y = modGlobals.gdpFNeckPt.Y
            ShoulderPt.X = modGlobals.gdpFShldPt.X
            ShoulderPt.Y = modGlobals.gdpFShldPt.Y
            '\\\\\\\\\\\\\\\\\\SHOULDER SEAM\\\\\\\\\\\\\\\\\\\
            'Draws the shoulder seam
            modCalculations.Locate(ShoulderPt, NeckPt, ((ShoulderPt.Y - FArmDepth.Y) / 2), ArmscyeTop)
            ' The distance is half the vertical drop from shoulder to arm depth, so a shoulder at
            ' Y 15 and arm depth at Y 6 give 4.5. LinePt turns by minus gdRAngle, while the back
            ' routines pass plus gdRAngle to mirror it. Only the Y of the result is kept, because
            ' the next line sets X to 0.125 toward center front from the shoulder point.
            modCalculations.LinePt(ShoulderPt, ArmscyeTop, ((ShoulderPt.Y - FArmDepth.Y) / 2), 0 - modGlobals.gdRAngle, ArmscyeTop)
            ArmscyeTop.X = ShoulderPt.X + 0.125
            modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
            ' Front shoulder length. All three back routines lay their shoulder to this length, so
            ' it must be set before they run.
            modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            'Draws the armscye
            modFunctionCalls.AddArcBP(ShoulderPt, ArmscyeTop, FArmDepth)
            ' Three-point arc from the shoulder through ArmscyeTop to the arm depth. Its length is
            ' kept in gdFArmLength.
            modGlobals.gdFArmLength = modCalculations.LENGTHOFARC(ShoulderPt, ArmscyeTop, FArmDepth)
            '\\\\\\\\\\\\\\\\\\\\SIDESEAM\\\\\\\\\\\\\\\\\\\\\\
            'Draws the leg notches along the sides to show where the legs begin.
            dpP1.X = 0 - FWaist
            dpP1.Y = 0
            ' The top notch is 1 along the line from the waist side point toward the arm depth.
            ' The side seam is the straight line from the arm depth down to it.
            modCalculations.Locate(dpP1, FArmDepth, 1.0#, dpTNotch)
            'Draws the first inseam line as well
            modFunctionCalls.AddLineBP(FArmDepth, dpTNotch)
            'Draws the leg notches on the bottom line as well
            dpP0.X = 0 - FWaist
            ' The leg opening bends from the waist side point toward two points at hip width below
            ' the waist, at depths dFBreast - 0.5 and dFBreast - 0.125. For dFBreast 4.2875 those
            ' are 3.7875 and 4.1625.
            dpP0.Y = 0
            dpP1.X = 0 - FHip
            dpP1.Y = 0 - (dFBreast - 0.5)
            dpP2.X = 0 - FHip
            dpP2.Y = 0 - (dFBreast - 0.125)
            ' The bottom notch is taken at 1.0 first, while dpP0 still holds the waist point. The
            ' next call passes dpP0 as both input and output and replaces it with the point at
            ' 0.75.
            modFunctionCalls.LocatePtArc(dpP0, dpP1, dpP2, 1.0#, dpBNotch)
            modFunctionCalls.LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            ' Leg-opening arc from the top notch through the 0.75 point to the bottom notch.
            modFunctionCalls.AddArcBP(dpTNotch, dpP0, dpBNotch)

            'Draws in the inseams
            dpP0.X = 0 - (FWaist / 2)
            ' DrawDOGS runs at half the front waist width, from 3 below to 3 above the waist line.
            dpP0.Y = 0 - 3
            dpP1.X = 0 - (FWaist / 2)
            dpP1.Y = 3
            modMarkings.DrawDOGS(dpP0, dpP1)

            ' The maillot leg continues from the bottom notch and uses the widths, breast depth,
            ' half crotch width and crotch drop computed above.
            modLeotardLegStyles.MaillotFrontLegCut(dpBNotch, FWaist, FHip, dFBreast, dCFront, Crotch)
            ' The label goes at (-5, 2) on layer 100, and gsPieceName is set just before the text
            ' call.
            dpP0.X = 0 - 5
            dpP0.Y = 2
            modGlobals.gsPieceName = "Front"
            modText.DrawStyleText(dpP0, 100)
            ' Seam allowance is added to layer 100 only when SeamAll is positive. Zero or less
            ' leaves only the cut lines.
            If modStructures.udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(100, modLayerConstants.colUFront, True)
            End If

        Catch excError As Exception
            ' The failing method's name is passed with the exception so the report identifies this
            ' routine.
            Dim st As String = Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(st, excError)
        End Try
    End Sub
    ''' <summary>
    ''' Draws the basic back on layer 104, measuring side widths from center back: body width 10 and
    ''' back chest 8 put the chest side point at X -2. It reads gdFShLth from LeotardFront, so the
    ''' front must be drawn first. There is no Try block, so exceptions reach the caller. It ends by
    ''' moving layer 104 with SeparatePieces.
    ''' </summary>
    Friend Sub LeotardBack() 'Back of Leotard Basic Block
        'This subroutine draws a back leotard basic block to the
        'specifications entered by the user. It then adds specified
        'style information.
        Dim dCBack As Double
        Dim dBBreast As Double

        'Uneven Waist Modification
        modDartCalculations.GetSwimwearChest(FChest, BChest)
        modDartCalculations.GetSwimwearWaist(FWaist, BWaist)
        modDartCalculations.GetSwimwearHip(FHip, BHip)

        ' Same exact-equality nudge as the front, applied to the back widths.
        If BWaist = BChest Then BWaist = BChest - 0.25
        If BWaist = BHip Then BWaist = BHip - 0.25

        Depth = modStructures.udtMeas.Cb * 0.44
        Crotch = ((modStructures.udtMeas.CrotchLength / 2) - 1.25) * modStructures.udtSetting.StretchReduction
        dBBreast = (Crotch / 2) - 1
        dCBack = modStructures.udtSetting.CrotchWidth / 2

        ' The basic back passes zero as the neckline's vertical level.
        BackFinLength = 0.0#
        modNecklines.DrawNecklineBack(0.0#, 0.0#, 104, modLayerConstants.colUBack)
        'Sets Active layer
        modGlobals.gActiveCAD.SetLayer(-1, 104)
        modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUBack)
        'Finds the chest point
        dpP0.X = 0 - (modGlobals.gdBodyWidth - BChest)
        ' The chest and waist side points are measured from center back, and BArmDepth comes from
        ' them as FArmDepth does on the front.
        dpP0.Y = Depth
        BSideWaist.X = 0 - (modGlobals.gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        modCalculations.Locate(dpP0, BSideWaist, modStructures.udtSetting.Armdrop, BArmDepth)
        '\\\\\\\\\\\\\\\\\\\\\SIDESEAM\\\\\\\\\\\\\\\\\\\\\
        'Draws the notch on the side
        modCalculations.Locate(BSideWaist, BArmDepth, 1.0#, dpTNotch)

        'Draws the notches along the sides to show where the legs begin.
        'Brings the segment endpoints to the cloth waist levels, dBC &
        'dFC
        'Draws the notches on the bottom line as well
        dpP1.X = 0 - (modGlobals.gdBodyWidth - BHip)
        ' Same two hip-width points as the front, offset from center back. Only the bottom notch
        ' is taken here, and the middle point is taken after the armscye is drawn.
        dpP1.Y = 0 - (dBBreast - 0.5)
        dpP2.X = 0 - (modGlobals.gdBodyWidth - BHip)
        dpP2.Y = 0 - (dBBreast - 0.125)
        modFunctionCalls.LocatePtArc(BSideWaist, dpP1, dpP2, 1.0#, dpBNotch)
        '\\\\\\\\\\\\\\\\\\SHOULDERSEAM\\\\\\\\\\\\\\\\\\\
        'Draws the shoulder seam
        NeckPt.X = modGlobals.gdpBNeckPt.X
        NeckPt.Y = modGlobals.gdpBNeckPt.Y
        ShoulderPt.X = modGlobals.gdpBShldPt.X
        ShoulderPt.Y = modGlobals.gdpBShldPt.Y
        ' The back shoulder point is moved along the neck-to-shoulder line to the front shoulder
        ' length so the shoulder seams match. This reads gdFShLth, which LeotardFront sets.
        modCalculations.Locate(NeckPt, ShoulderPt, modGlobals.gdFShLth, ShoulderPt)
        modCalculations.Locate(ShoulderPt, NeckPt, ((ShoulderPt.Y - BArmDepth.Y) / 2), ArmscyeTop)
        ' This mirrors the front: plus gdRAngle, and ArmscyeTop's X is set 0.125 toward center
        ' back from the shoulder point.
        modCalculations.LinePt(ShoulderPt, ArmscyeTop, ((ShoulderPt.Y - BArmDepth.Y) / 2), modGlobals.gdRAngle, ArmscyeTop)
        ArmscyeTop.X = ShoulderPt.X - 0.125
        modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
        '\\\\\\\\\\\\\\\\\\ARMSCYE\\\\\\\\\\\\\\\\\\\\\
        'Draws the armscye
        modFunctionCalls.AddArcBP(ShoulderPt, ArmscyeTop, BArmDepth)
        ' Back armscye length, the counterpart of gdFArmLength.
        modGlobals.gdBArmLength = modCalculations.LENGTHOFARC(ShoulderPt, ArmscyeTop, BArmDepth)

        ' Side seam from the arm depth to the top notch.
        modFunctionCalls.AddLineBP(BArmDepth, dpTNotch)
        dpP1.X = 0 - (modGlobals.gdBodyWidth - BHip)
        dpP1.Y = 0 - (dBBreast - 0.5)
        dpP2.X = 0 - (modGlobals.gdBodyWidth - BHip)
        dpP2.Y = 0 - (dBBreast - 0.125)
        ' LocatePtArc writes the 0.75 point into dpP1, which is also its second input, so the
        ' bottom notch above had to be found from these points first.
        modFunctionCalls.LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)
        modFunctionCalls.AddArcBP(dpTNotch, dpP1, dpBNotch)

        'Draws in the inseam
        dpP0.X = 0 - (modGlobals.gdBodyWidth - (BWaist / 2))
        ' DrawDOGS runs at half the back waist in from center back, 3 below to 3 above the waist.
        dpP0.Y = 0 - 3
        dpP1.X = 0 - (modGlobals.gdBodyWidth - (BWaist / 2))
        dpP1.Y = 3
        modMarkings.DrawDOGS(dpP0, dpP1)

        '\\\\\\\\\\\\\\\\\Maillot Back Leg\\\\\\\\\\\\\\\\\\
        modLeotardLegStyles.MaillotBackLegCut(dpBNotch, BWaist, BHip, dBBreast, dCBack, Crotch)
        ' The label sits 2 in from center back, 2 above the waist.
        dpP0.X = 0 - (modGlobals.gdBodyWidth - 2)
        dpP0.Y = 2
        modGlobals.gsPieceName = "Back"
        modText.DrawText(dpP0, 104)
        If modStructures.udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(104, modLayerConstants.colUBack, True)
        End If

        ' GetSeparatePiecesBackOffset writes into dpP0 the offset that SeparatePieces applies to
        ' layer 104. It replaces the label position, which is no longer needed.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(104, dpP0)

    End Sub
    ''' <summary>
    ''' Draws an empire front split along the empire seam into two pieces. Layer 100 gets the
    ''' neckline, shoulder, armscye, empire seam and the side seam down to it. Layer 102 gets the
    ''' seam again, the side seam down to the leg notch, the center-front edge, the leg opening and
    ''' the leg cut. It sets gdFSideseamLength and gdFShLth, which LeotardEmpireBack reads.
    ''' Exceptions are reported through GeneralError and are not rethrown.
    ''' </summary>
    Friend Sub LeotardEmpireFront()
        Dim SdSeam As modStructures.Point2d
        Dim dCFront As Double
        Dim dFBreast As Double

        Try
            'Style of the garment is the Empire (Raglan Sleeve) Front of the Leotard

            'Sets Active layer
            modGlobals.gActiveCAD.SetLayer(-1, 100)
            modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

            ' GetFrontDartPoint fills FUDartPoint, and its Y becomes the empire seam height.
            modDartCalculations.GetFrontDartPoint(FUDartPoint, dpP0)

            'Uneven Waist Modification
            modDartCalculations.GetSwimwearChest(FChest, BChest)
            modDartCalculations.GetSwimwearWaist(FWaist, BWaist)
            modDartCalculations.GetSwimwearHip(FHip, BHip)

            Depth = modStructures.udtMeas.Cb * 0.44
            Crotch = ((modStructures.udtMeas.CrotchLength / 2) - 1.25) * modStructures.udtSetting.StretchReduction
            dFBreast = (Crotch / 2) - 1
            dCFront = modStructures.udtSetting.CrotchWidth / 2

            'Finds the chest point and locates a bust point from that
            dpP0.X = 0 - FChest
            dpP0.Y = Depth
            'As the chest point, this is lowered
            dpP1.X = 0 - FWaist
            dpP1.Y = 0
            'And locates the bottom of the armscye depth
            modCalculations.Locate(dpP0, dpP1, modStructures.udtSetting.Armdrop, FArmDepth)
            '\\\\\\\\\\\\\\\\\\EMPIRE SEAM\\\\\\\\\\\\\\\\\
            'Locates the empire seam
            dpP1.X = 0 - FWaist
            dpP1.Y = 0
            ' The top notch is found as in the basic front; it ends the side seam of the lower
            ' piece.
            modCalculations.Locate(dpP1, FArmDepth, 1.0#, dpTNotch)

            'Draws the empire seam
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y
            ' FindInt intersects the horizontal line from center front at the dart height through
            ' the dart point with the side seam line from the arm depth to the top notch. The
            ' result, SdSeam, is the empire seam's side end.
            modCalculations.FindInt(dpP0, FUDartPoint, FArmDepth, dpTNotch, SdSeam)

            LegLength = modCalculations.LINELENGTH(FArmDepth, SdSeam)

            ' SdSeam is pushed 0.25 further along the same line, so an intersection 5 from the arm
            ' depth ends up at 5.25. gdFSideseamLength holds that longer length, and the empire
            ' back uses it to place its seam.
            modCalculations.Locate(FArmDepth, SdSeam, (LegLength + 0.25), SdSeam)
            modGlobals.gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, SdSeam)

            'Draws the neckline and shoulder cut
            modNecklines.DrawNecklineFront(SdSeam.Y, 0.0#, 100, modLayerConstants.colUFront)
            'Sets Active layer
            modGlobals.gActiveCAD.SetLayer(-1, 100)
            ' DrawNecklineFront was given SdSeam.Y as its vertical level. Layer and color are
            ' reset after it for the lines below.
            modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

            NeckPt.X = modGlobals.gdpFNeckPt.X
            NeckPt.Y = modGlobals.gdpFNeckPt.Y
            ShoulderPt.X = modGlobals.gdpFShldPt.X
            ShoulderPt.Y = modGlobals.gdpFShldPt.Y
            '\\\\\\\\\\\\\\\\\\SHOULDER SEAM\\\\\\\\\\\\\\\\\\\
            'Draws the shoulder seam
            modCalculations.Locate(ShoulderPt, NeckPt, ((ShoulderPt.Y - FArmDepth.Y) / 2), ArmscyeTop)
            modCalculations.LinePt(ShoulderPt, ArmscyeTop, ((ShoulderPt.Y - FArmDepth.Y) / 2), 0 - modGlobals.gdRAngle, ArmscyeTop)
            ' ArmscyeTop is found as in the basic front, with its X forced 0.125 toward center
            ' front.
            ArmscyeTop.X = ShoulderPt.X + 0.125
            modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
            modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            '\\\\\\\\\\\\\\\\\\\ARMSCYE\\\\\\\\\\\\\\\\\\\\\
            'Draws the armscye
            modFunctionCalls.AddArcBP(ShoulderPt, ArmscyeTop, FArmDepth)
            modGlobals.gdFArmLength = modCalculations.LENGTHOFARC(ShoulderPt, ArmscyeTop, FArmDepth)

            'Draws the waist dart lines
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y
            modFunctionCalls.AddArcBP(dpP0, FUDartPoint, SdSeam)
            ' The empire seam is a three-point arc from center front at the dart height through
            ' the dart point to SdSeam. Its length is kept in gdFWaistLength and copied to
            ' gdEmpireFWaistLength.
            modGlobals.gdFWaistLength = modCalculations.LENGTHOFARC(dpP0, FUDartPoint, SdSeam)
            modGlobals.gdEmpireFWaistLength = modGlobals.gdFWaistLength

            'Draws the side seams
            modFunctionCalls.AddLineBP(FArmDepth, SdSeam)
            ' The upper piece's side seam stops at SdSeam.
            modGlobals.gdFSideseamLength = modCalculations.LINELENGTH(FArmDepth, SdSeam)

            'Draws the upper waist dart lines
            modGlobals.gActiveCAD.SetLayer(-1, 102)
            ' The same arc is drawn again on layer 102 so the lower piece has its own copy of the
            ' seam, and its length goes to gdUFWaistLength.
            modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUSFront)

            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y
            modFunctionCalls.AddArcBP(dpP0, FUDartPoint, SdSeam)
            modGlobals.gdUFWaistLength = modCalculations.LENGTHOFARC(dpP0, FUDartPoint, SdSeam)
            ' The lower piece's side seam continues from SdSeam down to the top leg notch.
            modFunctionCalls.AddLineBP(SdSeam, dpTNotch)

            ' Center-front edge of the lower piece, from the empire seam height to the waist.
            ' "Little Boy" legs and any closure other than 0 get a plain cut line, while closure 0
            ' gets a DrawCF marking that starts SeamAll higher.
            Select Case modStructures.udtStyleText.LeotardLegStyle
                Case "Little Boy"
                    dpP0.X = 0
                    dpP0.Y = FUDartPoint.Y
                    dpP1.X = 0
                    dpP1.Y = 0
                    modFunctionCalls.AddLineBP(dpP0, dpP1)
                Case Else
                    Select Case modStructures.udtStyle.UClosure
                        Case 0
                            dpP0.X = 0
                            dpP0.Y = FUDartPoint.Y + modStructures.udtSetting.SeamAll
                            dpP1.X = 0
                            dpP1.Y = 0
                            modMarkings.DrawCF(dpP0, dpP1)
                        Case Else
                            dpP0.X = 0
                            dpP0.Y = FUDartPoint.Y
                            dpP1.X = 0
                            dpP1.Y = 0
                            modFunctionCalls.AddLineBP(dpP0, dpP1)
                    End Select

            End Select

            ' The last point pair's length plus the crotch drop: with dart height 5 and SeamAll
            ' 0.375 under closure 0 this is 5.375 + Crotch, otherwise 5 + Crotch.
            modGlobals.gdCFLength = modCalculations.LINELENGTH(dpP0, dpP1) + Crotch

            'Draws in the leg notches
            dpP0.X = 0 - FWaist
            dpP0.Y = 0
            dpP1.X = 0 - FHip
            dpP1.Y = 0 - (dFBreast - 0.5)
            dpP2.X = 0 - FHip
            dpP2.Y = 0 - (dFBreast - 0.125)
            ' The notches and leg-opening arc repeat the basic front's steps and land on layer
            ' 102; the bottom notch is taken before dpP0 is overwritten.
            modFunctionCalls.LocatePtArc(dpP0, dpP1, dpP2, 1.0#, dpBNotch)
            modFunctionCalls.LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            modFunctionCalls.AddArcBP(dpTNotch, dpP0, dpBNotch)

            ' The leg cut also lands on layer 102, which is still active.
            modLeotardLegStyles.MaillotFrontLegCut(dpBNotch, FWaist, FHip, dFBreast, dCFront, Crotch)
            ' "Front" goes on layer 100, 2 above the empire seam, and "Side Front" goes on layer
            ' 102 at (-5, 0).
            dpP0.X = 0 - 3
            dpP0.Y = FUDartPoint.Y + 2
            modGlobals.gsPieceName = "Front"
            modText.DrawStyleText(dpP0, 100)

            dpP0.X = 0 - 5
            dpP0.Y = 0
            modGlobals.gsPieceName = "Side Front"
            modText.DrawText(dpP0, 102)
            ' Each piece's seams are added on its own layer and color.
            If modStructures.udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(100, modLayerConstants.colUFront, True)
            End If
            If modStructures.udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(102, modLayerConstants.colUSFront, True)
            End If

            dpP0.X = 0
            dpP0.Y = 0 - 3
            ' Layer 102 is passed to SeparatePieces with offset (0, -3).
            modMarkings.SeparatePieces(102, dpP0)

        Catch excError As Exception
            Dim st As String = Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(st, excError)
        End Try

    End Sub
    ''' <summary>
    ''' Draws the empire back in two pieces. Layer 104 gets the neckline, shoulder, armscye, side
    ''' seam down to the empire seam, and the seam. Layer 105 gets the seam again, a center-back
    ''' edge below it, the side seam down to the notch, and the leg opening and cut. The seam is
    ''' placed with the front's gdFSideseamLength and the shoulder with gdFShLth, so
    ''' LeotardEmpireFront must run first. There is no Try block. The "Skirted Leotard" style adds a
    ''' circle skirt on layer 108.
    ''' </summary>
    Friend Sub LeotardEmpireBack()
        'Style of the garment is the Empire (Raglan Sleeve) Back of the Leotard
        Dim SweepLine As Double
        Dim dBBreast As Double
        Dim dCBack As Double

        modDartCalculations.GetSwimwearChest(FChest, BChest)
        modDartCalculations.GetSwimwearWaist(FWaist, BWaist)
        modDartCalculations.GetSwimwearHip(FHip, BHip)

        ' SweepLine sets the lower piece's center-back edge 1 in from center back: with body width
        ' 10 it runs at X -9 instead of -10.
        SweepLine = 1
        Depth = modStructures.udtMeas.Cb * 0.44
        Crotch = ((modStructures.udtMeas.CrotchLength / 2) - 1.25) * modStructures.udtSetting.StretchReduction
        dBBreast = (Crotch / 2) - 1
        dCBack = modStructures.udtSetting.CrotchWidth / 2
        'Finds the chest point
        dpP0.X = 0 - (modGlobals.gdBodyWidth - BChest)
        dpP0.Y = Depth
        BSideWaist.X = 0 - (modGlobals.gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        '\\\\\\\\\\\\\\\\\SIDESEAM\\\\\\\\\\\\\\\\\\
        'Locates the empire seam
        modCalculations.Locate(dpP0, BSideWaist, modStructures.udtSetting.Armdrop, BArmDepth)
        modCalculations.Locate(BSideWaist, BArmDepth, 1.0#, dpTNotch)

        'Draws the notches along the sides to show where the legs begin.
        'Brings the segment endpoints to the cloth waist levels, dBC &
        'dFC
        'Draws the notches on the bottom line as well
        dpP1.X = 0 - (modGlobals.gdBodyWidth - BHip)
        dpP1.Y = 0 - (dBBreast - 0.5)
        dpP2.X = 0 - (modGlobals.gdBodyWidth - BHip)
        dpP2.Y = 0 - (dBBreast - 0.125)
        modFunctionCalls.LocatePtArc(BSideWaist, dpP1, dpP2, 1.0#, dpBNotch)

        ' Int1 lies on the back side seam, from the arm depth toward the top notch, at the front
        ' side seam length, so the front and back side seams above the empire seam match.
        modCalculations.Locate(BArmDepth, dpTNotch, modGlobals.gdFSideseamLength, Int1)
        'Draws the back neckline and shoulder slope
        dpP0.X = 0 - (modGlobals.gdBodyWidth + 10.0#)
        dpP0.Y = Int1.Y
        P0.X = 0 - (modGlobals.gdBodyWidth - SweepLine)
        P0.Y = 0
        P1.X = 0 - modGlobals.gdBodyWidth
        P1.Y = modStructures.udtMeas.Cb - 1.5 - modStructures.udtSetting.BNeckDepth
        ' A horizontal line from Int1 out past center back (10 beyond the body width) is
        ' intersected with the line from the waist on the sweep line up to center back at Cb - 1.5
        ' - BNeckDepth. Int2.Y, the seam height there, becomes BackFinLength for the neckline.
        modCalculations.FindInt(Int1, dpP0, P0, P1, Int2)
        BackFinLength = Int2.Y

        modNecklines.DrawNecklineBack(BackFinLength, 0.0#, 104, modLayerConstants.colUBack)
        'Sets Active layer
        modGlobals.gActiveCAD.SetLayer(-1, 104)
        modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

        NeckPt.X = modGlobals.gdpBNeckPt.X
        NeckPt.Y = modGlobals.gdpBNeckPt.Y
        ShoulderPt.X = modGlobals.gdpBShldPt.X
        ShoulderPt.Y = modGlobals.gdpBShldPt.Y
        '\\\\\\\\\\\\\\\\\\SHOULDERSEAM\\\\\\\\\\\\\\\\\\\
        'Draws the shoulder seam
        modCalculations.Locate(NeckPt, ShoulderPt, modGlobals.gdFShLth, ShoulderPt)
        modCalculations.Locate(ShoulderPt, NeckPt, ((ShoulderPt.Y - BArmDepth.Y) / 2), ArmscyeTop)
        modCalculations.LinePt(ShoulderPt, ArmscyeTop, ((ShoulderPt.Y - BArmDepth.Y) / 2), modGlobals.gdRAngle, ArmscyeTop)
        ArmscyeTop.X = ShoulderPt.X - 0.125
        modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
        '\\\\\\\\\\\\\\\\\\\ARMSCYE\\\\\\\\\\\\\\\\\\\\\
        'Draws the armscye
        modFunctionCalls.AddArcBP(ShoulderPt, ArmscyeTop, BArmDepth)
        modGlobals.gdBArmLength = modCalculations.LENGTHOFARC(ShoulderPt, ArmscyeTop, BArmDepth)

        ' The upper piece's side seam stops at Int1.
        modFunctionCalls.AddLineBP(BArmDepth, Int1)

        'Draws the waist dart lines
        dpP0.X = Int1.X - SweepLine
        dpP0.Y = Int1.Y
        ' Int2 keeps the intersection height, but its X moves onto the sweep line, so the straight
        ' empire seam runs from there to Int1. Its length goes to gdBWaistLength and is copied to
        ' gdEmpireBWaistLength.
        Int2.X = 0 - (modGlobals.gdBodyWidth - SweepLine)
        modFunctionCalls.AddLineBP(Int2, Int1)
        modGlobals.gdBWaistLength = modCalculations.LINELENGTH(Int2, Int1)
        modGlobals.gdEmpireBWaistLength = modGlobals.gdBWaistLength
        dpP0.X = 0 - (modGlobals.gdBodyWidth - (BWaist / 2))
        dpP0.Y = Int2.Y + 1
        dpP1.X = 0 - (modGlobals.gdBodyWidth - (BWaist / 2))
        dpP1.Y = Int1.Y + 4
        ' DrawDOGS on the upper back at half the back waist, from 1 above Int2 to 4 above Int1.
        modMarkings.DrawDOGS(dpP0, dpP1)
        'Draws the upper waist dart lines
        modGlobals.gActiveCAD.SetLayer(-1, 105)
        ' Layer 105 is the lower back piece, labeled "Side Back" below.
        modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUSBack)

        dpP0.X = 0 - (modGlobals.gdBodyWidth - (BWaist / 2))
        dpP0.Y = 0 - 5
        dpP1.X = 0 - (modGlobals.gdBodyWidth - (BWaist / 2))
        dpP1.Y = Int1.Y - 2
        ' DrawDOGS on the lower piece, from 5 below the waist to 2 below Int1.
        modMarkings.DrawDOGS(dpP0, dpP1)

        modFunctionCalls.AddLineBP(Int2, Int1)
        ' Same seam line for the lower piece, with its length kept in gdUBWaistLength.
        modGlobals.gdUBWaistLength = modCalculations.LINELENGTH(Int2, Int1)

        dpP0.X = 0 - (modGlobals.gdBodyWidth - SweepLine)
        dpP0.Y = 0
        ' Center-back edge of the lower piece, from the waist on the sweep line up to Int2.
        modFunctionCalls.AddLineBP(dpP0, Int2)


        'Draws in the side seam
        modFunctionCalls.AddLineBP(Int1, dpTNotch)

        'Draws in the inseam
        dpP1.X = 0 - (modGlobals.gdBodyWidth - BHip)
        dpP1.Y = 0 - (dBBreast - 0.5)
        dpP2.X = 0 - (modGlobals.gdBodyWidth - BHip)
        dpP2.Y = 0 - (dBBreast - 0.125)
        ' The 0.75 point is written into dpP1, and the leg-opening arc goes on layer 105 from the
        ' top notch to the bottom notch.
        modFunctionCalls.LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)
        modFunctionCalls.AddArcBP(dpTNotch, dpP1, dpBNotch)

        ' Maillot back leg on layer 105.
        modLeotardLegStyles.MaillotBackLegCut(dpBNotch, BWaist, BHip, dBBreast, dCBack, Crotch)
        ' "Back" is placed 3 above the seam's center-back end, and "Side Back" on the waist line,
        ' both 2 in from center back.
        dpP0.X = 0 - (modGlobals.gdBodyWidth - 2)
        dpP0.Y = Int2.Y + 3
        modGlobals.gsPieceName = "Back"
        modText.DrawText(dpP0, 104)

        dpP0.X = 0 - (modGlobals.gdBodyWidth - 2)
        dpP0.Y = 0
        modGlobals.gsPieceName = "Side Back"
        modText.DrawText(dpP0, 105)

        ' Seams are added per layer, only when SeamAll is positive.
        If modStructures.udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(104, modLayerConstants.colUBack, True)
        End If
        If modStructures.udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(105, modLayerConstants.colUSBack, True)
        End If
        ' Layer 104 moves by the back offset, and layer 105 keeps that X with Y set to -3.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(104, dpP0)
        dpP0.Y = 0 - 3
        modMarkings.SeparatePieces(105, dpP0)
        ' Only the exact style text "Skirted Leotard" adds the circle skirt, and its layer 108 is
        ' separated with offset (5, 0).
        If modStructures.udtStyleText.UStyle = "Skirted Leotard" Then
            modSkirtStyles.CircleSkirt()
            dpP0.X = 5
            dpP0.Y = 0
            modMarkings.SeparatePieces(108, dpP0)
        End If


    End Sub
    ''' <summary>
    ''' Draws a princess-seam front in two pieces. Layer 100 gets the neckline, shoulder, straight
    ''' arm top and princess seam. Layer 102 gets the same curve, the lower armscye arc, the side
    ''' seam and leg opening, and FrontPrincessLegCut. The two pieces share the curve above the
    ''' waist but reach the waist 0.25 either side of the dart point's X, each with a notch. It sets
    ''' gdFShLth, read by LeotardPrincessBack, and reports exceptions through GeneralError.
    ''' </summary>
    Friend Sub LeotardPrincessFront()
        'Style of the garment is the Princess (Raglan Sleeve) Front of the Leotard
        Dim dCFront As Double
        Dim dFBreast As Double

        Try
            ' The dart point returned here shapes the princess seam and is passed to the leg cut.
            modDartCalculations.GetFrontDartPoint(FUDartPoint, dpP0)

            modDartCalculations.GetSwimwearChest(FChest, BChest)
            modDartCalculations.GetSwimwearWaist(FWaist, BWaist)
            modDartCalculations.GetSwimwearHip(FHip, BHip)

            Depth = modStructures.udtMeas.Cb * 0.44
            Crotch = ((modStructures.udtMeas.CrotchLength / 2) - 1.25) * modStructures.udtSetting.StretchReduction
            dFBreast = (Crotch / 2) - 1
            dCFront = modStructures.udtSetting.CrotchWidth / 2

            'Finds the chest point and locates a bust point from that
            dpP0.X = 0 - FChest
            dpP0.Y = Depth
            'As the chest point, this is lowered
            dpP1.X = 0 - FWaist
            dpP1.Y = 0
            'And locates the bottom of the armscye depth
            modCalculations.Locate(dpP0, dpP1, modStructures.udtSetting.Armdrop, FArmDepth)
            'Draws the neckline and shoulder cut
            modNecklines.DrawNecklineFront(FrontFinLength, 0.0#, 100, modLayerConstants.colUFront)
            'Sets Active layer
            modGlobals.gActiveCAD.SetLayer(-1, 100)
            ' Layer and color are set again after the neckline call.
            modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

            NeckPt.X = modGlobals.gdpFNeckPt.X
            NeckPt.Y = modGlobals.gdpFNeckPt.Y
            ShoulderPt.X = modGlobals.gdpFShldPt.X
            ShoulderPt.Y = modGlobals.gdpFShldPt.Y
            '\\\\\\\\\\\\\\\\\\\SHOULDER SEAM\\\\\\\\\\\\\\\\\\
            modCalculations.Locate(ShoulderPt, NeckPt, ((ShoulderPt.Y - FArmDepth.Y) / 2), ArmscyeTop)
            modCalculations.LinePt(ShoulderPt, ArmscyeTop, ((ShoulderPt.Y - FArmDepth.Y) / 2), 0 - modGlobals.gdRAngle, ArmscyeTop)
            ' ArmscyeTop moves from where LinePt put it by 0.5 plus FChestWidth toward the side
            ' and up by FChestLevel. FChestWidth 1 and FChestLevel 0.5 shift it 1.5 sideways and
            ' 0.5 up.
            ArmscyeTop.X = ArmscyeTop.X - 0.5 - modStructures.udtSetting.FChestWidth
            ArmscyeTop.Y = ArmscyeTop.Y + modStructures.udtSetting.FChestLevel

            'Sets Active layer
            modGlobals.gActiveCAD.SetLayer(-1, 100)
            modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUFront)

            'Draws the shoulder seam cut and the arm top cut
            modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
            modFunctionCalls.AddLineBP(ShoulderPt, ArmscyeTop)
            ' Straight arm top from shoulder to ArmscyeTop, with its length in gdFArmTop.
            modGlobals.gdFArmTop = modCalculations.LINELENGTH(ShoulderPt, ArmscyeTop)
            'Draws the waist dart front line
            modCalculations.Locate(FUDartPoint, ArmscyeTop, 1.0#, P0)
            ' P0 is 1 along from the dart point toward ArmscyeTop. The seam runs straight from
            ' ArmscyeTop to P0, and a circle marking is placed at P0.
            modFunctionCalls.AddLineBP(ArmscyeTop, P0)
            modMarkings.CircleMarking(P0)
            dpP0.X = FUDartPoint.X + 0.25
            dpP0.Y = 0
            ' P1 is 1 below the dart point toward the waist point 0.25 toward center front from
            ' the dart X, and the seam drops straight from P1 to that waist point.
            modCalculations.Locate(FUDartPoint, dpP0, 1.0#, P1)
            modFunctionCalls.AddLineBP(P1, dpP0)
            dpP0.X = FUDartPoint.X + 0.25
            dpP0.Y = 0
            dpP1.X = FUDartPoint.X + 0.5
            dpP1.Y = 0
            ' Waist notch between 0.25 and 0.5 from the dart X, toward center front.
            modMarkings.DrawNotch(dpP0, dpP1)
            ' P2 lies 0.25 from P1 toward the dart point, so the arc through P0, P2 and P1 rounds
            ' the seam close to the dart point instead of through it.
            modCalculations.Locate(P1, FUDartPoint, 0.25, P2)
            modFunctionCalls.AddArcBP(P0, P2, P1)

            modGlobals.gActiveCAD.SetLayer(-1, 102)
            ' The side front on layer 102 starts here.
            modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUSFront)
            'Draws the side upper waist dart lines
            dpP0.X = 0 - (FWaist - 2)
            dpP0.Y = 0 - 3
            dpP1.X = 0 - (FWaist - 2)
            dpP1.Y = 3
            ' DrawDOGS 2 in from the side waist, 3 below to 3 above the waist.
            modMarkings.DrawDOGS(dpP0, dpP1)

            'Draws the side front seam cut and the arm top cut
            modFunctionCalls.AddLineBP(ArmscyeTop, P0)
            modMarkings.CircleMarking(P0)
            dpP0.X = FUDartPoint.X - 0.25
            dpP0.Y = 0
            modFunctionCalls.AddLineBP(P1, dpP0)
            dpP0.X = FUDartPoint.X - 0.25
            dpP0.Y = 0
            dpP1.X = FUDartPoint.X - 0.5
            dpP1.Y = 0
            modMarkings.DrawNotch(dpP0, dpP1)
            modFunctionCalls.AddArcBP(P0, P2, P1)

            'Draws the side arm bottom
            dpP1.X = FArmDepth.X + 0.25
            dpP1.Y = FArmDepth.Y
            ' Lower armscye arc from ArmscyeTop through a point 0.25 right of the arm depth to the
            ' arm depth. The arm length is the straight top plus this arc.
            modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, FArmDepth)
            modGlobals.gdFArmBot = modCalculations.LENGTHOFARC(ArmscyeTop, dpP1, FArmDepth)
            modGlobals.gdFArmLength = modGlobals.gdFArmTop + modGlobals.gdFArmBot

            ' Front shoulder length, which LeotardPrincessBack uses to lay its shoulder.
            modGlobals.gdFShLth = modCalculations.LINELENGTH(NeckPt, ShoulderPt)
            'Draws the notches along the sides to show where the legs begin.
            dpP1.X = 0 - FWaist
            dpP1.Y = 0
            'Brings the segment endpoints to the cloth waist levels, dBC &
            'dFC
            modCalculations.Locate(dpP1, FArmDepth, 1.0#, dpTNotch)
            'Draws the first inseam line as well
            modFunctionCalls.AddLineBP(FArmDepth, dpTNotch)
            'Draws the notches on the bottom line as well
            dpP0.X = 0 - FWaist
            dpP0.Y = 0
            dpP1.X = 0 - FHip
            dpP1.Y = 0 - (dFBreast - 0.5)
            dpP2.X = 0 - FHip
            dpP2.Y = 0 - (dFBreast - 0.125)
            ' The notches and leg-opening arc repeat the basic front's steps on layer 102, with
            ' the bottom notch taken before dpP0 is overwritten.
            modFunctionCalls.LocatePtArc(dpP0, dpP1, dpP2, 1.0#, dpBNotch)
            modFunctionCalls.LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            modFunctionCalls.AddArcBP(dpTNotch, dpP0, dpBNotch)

            'Draws the princess legs
            modLeotardLegStyles.FrontPrincessLegCut(FUDartPoint, dpBNotch, FWaist, FHip, dFBreast, dCFront, Crotch)

            dpP0.X = 0 - 2
            dpP0.Y = 2

            modGlobals.gsPieceName = "Front"
            modText.DrawStyleText(dpP0, 100)
            ' "Front" goes at (-2, 2) on layer 100, and "Side Front" goes 2 right of the arm depth
            ' on layer 102.
            dpP0.X = FArmDepth.X + 2
            dpP0.Y = 2
            modGlobals.gsPieceName = "Side Front"
            modText.DrawText(dpP0, 102)
            ' Seams are added per layer, only when SeamAll is positive.
            If modStructures.udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(100, modLayerConstants.colUFront, True)
            End If
            If modStructures.udtSetting.SeamAll > 0 Then
                modMarkings.AddSeams(102, modLayerConstants.colUSFront, True)
            End If
            ' Only layer 102 is moved, by the front offset.
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            modMarkings.SeparatePieces(102, dpP0)

        Catch excError As Exception
            Dim st As String = Reflection.MethodInfo.GetCurrentMethod.Name
            modErrorCodes.GeneralError(st, excError)
        End Try

    End Sub
    ''' <summary>
    ''' Draws a princess-seam back, mirroring the front, on layers 104 (back) and 105 (side back).
    ''' The back's lower leg meets the waist 0.25 toward center back from the dart X and the side
    ''' back's 0.25 the other way. It reads gdFShLth, so LeotardPrincessFront must run first. There
    ''' is no Try block.
    ''' </summary>
    Friend Sub LeotardPrincessBack()
        'Style of the garment is the Princess (Raglan Sleeve) Back of the Leotard
        Dim dBBreast As Double
        Dim dCBack As Double

        ' The back dart point shapes the princess seam and is passed to BackPrincessLegCut.
        modDartCalculations.GetBackDartPoint(BUDartPoint, dpP0)

        modDartCalculations.GetSwimwearChest(FChest, BChest)
        modDartCalculations.GetSwimwearWaist(FWaist, BWaist)
        modDartCalculations.GetSwimwearHip(FHip, BHip)

        Depth = modStructures.udtMeas.Cb * 0.44
        Crotch = ((modStructures.udtMeas.CrotchLength / 2) - 1.25) * modStructures.udtSetting.StretchReduction
        dBBreast = (Crotch / 2) - 1
        dCBack = modStructures.udtSetting.CrotchWidth / 2

        '\\\\\\\\\\\\\\\\\\\BACK NECK\\\\\\\\\\\\\\\\\
        BackFinLength = 0.0#
        modNecklines.DrawNecklineBack(BackFinLength, 0.0#, 104, modLayerConstants.colUBack)
        'Sets Active layer
        modGlobals.gActiveCAD.SetLayer(-1, 104)
        modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUBack)

        NeckPt.X = modGlobals.gdpBNeckPt.X
        NeckPt.Y = modGlobals.gdpBNeckPt.Y
        ShoulderPt.X = modGlobals.gdpBShldPt.X
        ShoulderPt.Y = modGlobals.gdpBShldPt.Y
        ' The back shoulder is laid to the front shoulder length so the shoulder seams match.
        modCalculations.Locate(NeckPt, ShoulderPt, modGlobals.gdFShLth, ShoulderPt)
        '\\\\\\\\\\\\\\\\\\\BACK ARMSCYE\\\\\\\\\\\\\\\\\\
        dpP0.X = 0 - (modGlobals.gdBodyWidth - BChest)
        dpP0.Y = Depth
        BSideWaist.X = 0 - (modGlobals.gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        ' The back arm depth is found as in the basic back, from side points measured from center
        ' back.
        modCalculations.Locate(dpP0, BSideWaist, modStructures.udtSetting.Armdrop, BArmDepth)

        modCalculations.Locate(BSideWaist, BArmDepth, 1.0#, dpTNotch)
        'Draws the notches on the bottom line as well
        dpP1.X = 0 - (modGlobals.gdBodyWidth - BHip)
        dpP1.Y = 0 - (dBBreast - 0.5)
        dpP2.X = 0 - (modGlobals.gdBodyWidth - BHip)
        dpP2.Y = 0 - (dBBreast - 0.125)
        modFunctionCalls.LocatePtArc(BSideWaist, dpP1, dpP2, 1.0#, dpBNotch)

        '\\\\\\\\\\\\\\\\\\\BACK AMRSCYE\\\\\\\\\\\\\\\\\
        modCalculations.Locate(ShoulderPt, NeckPt, ((ShoulderPt.Y - BArmDepth.Y) / 2), ArmscyeTop)
        modCalculations.LinePt(ShoulderPt, ArmscyeTop, ((ShoulderPt.Y - BArmDepth.Y) / 2), modGlobals.gdRAngle, ArmscyeTop)
        ' Mirror of the front shift: plus 0.5 and BChestWidth in X, and up by BChestLevel.
        ArmscyeTop.X = ArmscyeTop.X + 0.5 + modStructures.udtSetting.BChestWidth
        ArmscyeTop.Y = ArmscyeTop.Y + modStructures.udtSetting.BChestLevel
        'Draws the shoulder seam cut and the arm top cut
        modFunctionCalls.AddLineBP(NeckPt, ShoulderPt)
        modFunctionCalls.AddLineBP(ShoulderPt, ArmscyeTop)
        modGlobals.gdBArmTop = modCalculations.LINELENGTH(ShoulderPt, ArmscyeTop)
        'Draws the waist dart front line
        modCalculations.Locate(BUDartPoint, ArmscyeTop, 1.0#, P0)
        ' P0, P1 and P2 are built as on the front, with the back piece's waist point 0.25 toward
        ' center back from the dart X.
        modFunctionCalls.AddLineBP(ArmscyeTop, P0)
        modMarkings.CircleMarking(P0)
        dpP0.X = BUDartPoint.X - 0.25
        dpP0.Y = 0
        modCalculations.Locate(BUDartPoint, dpP0, 1.0#, P1)
        modFunctionCalls.AddLineBP(P1, dpP0)
        dpP0.X = BUDartPoint.X - 0.25
        dpP0.Y = 0
        dpP1.X = BUDartPoint.X - 0.5
        dpP1.Y = 0
        modMarkings.DrawNotch(dpP0, dpP1)
        modCalculations.Locate(P1, BUDartPoint, 0.25, P2)
        modFunctionCalls.AddArcBP(P0, P2, P1)
        'Draws the shoulder dart lines
        dpP0.X = 0 - (modGlobals.gdBodyWidth - 2)
        ' DrawDOGS 2 in from center back, 3 below to 3 above the waist, on layer 104.
        dpP0.Y = 0 - 3
        dpP1.X = 0 - (modGlobals.gdBodyWidth - 2)
        dpP1.Y = 3
        modMarkings.DrawDOGS(dpP0, dpP1)

        'Draws the side front armscye seam cut and the arm top cut

        modGlobals.gActiveCAD.SetLayer(-1, 105)
        modGlobals.gActiveCAD.SetColor(-1, modLayerConstants.colUSBack)

        ' DrawDOGS on the side back, 2 in from the arm depth toward center back.
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = 0 - 3
        dpP1.X = dpP0.X
        dpP1.Y = 3
        modMarkings.DrawDOGS(dpP0, dpP1)

        ' The side back repeats the seam curve, but its lower leg and notch fall 0.25 to 0.5 away
        ' from the dart X, on the side away from center back.
        modFunctionCalls.AddLineBP(ArmscyeTop, P0)
        modMarkings.CircleMarking(P0)
        dpP0.X = BUDartPoint.X + 0.25
        dpP0.Y = 0
        modFunctionCalls.AddLineBP(P1, dpP0)
        dpP0.X = BUDartPoint.X + 0.25
        dpP0.Y = 0
        dpP1.X = BUDartPoint.X + 0.5
        dpP1.Y = 0
        modMarkings.DrawNotch(dpP0, dpP1)
        modFunctionCalls.AddArcBP(P0, P2, P1)
        'Draws the side arm bottom
        dpP1.X = BArmDepth.X - 0.25
        dpP1.Y = BArmDepth.Y
        modFunctionCalls.AddArcBP(ArmscyeTop, dpP1, BArmDepth)

        modGlobals.gdBArmBot = modCalculations.LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        ' Back arm length, the sum of the top and bottom parts.
        modGlobals.gdBArmLength = modGlobals.gdBArmTop + modGlobals.gdBArmBot
        'Draws in the side seam
        modFunctionCalls.AddLineBP(BArmDepth, dpTNotch)

        'Draws in the inseam
        dpP1.X = 0 - (modGlobals.gdBodyWidth - BHip)
        dpP1.Y = 0 - (dBBreast - 0.5)
        dpP2.X = 0 - (modGlobals.gdBodyWidth - BHip)
        dpP2.Y = 0 - (dBBreast - 0.125)
        ' The 0.75 point replaces dpP1, and the leg-opening arc goes on layer 105.
        modFunctionCalls.LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)
        modFunctionCalls.AddArcBP(dpTNotch, dpP1, dpBNotch)
        ' The princess back leg also receives the back dart point.
        modLeotardLegStyles.BackPrincessLegCut(BUDartPoint, dpBNotch, BWaist, BHip, dBBreast, dCBack, Crotch)
        ' "Back" sits 1 in from center back on layer 104, and "Side Back" sits 3 toward center
        ' back from the arm depth on layer 105.
        dpP0.X = 0 - (modGlobals.gdBodyWidth - 1)
        dpP0.Y = 2
        modGlobals.gsPieceName = "Back"
        modText.DrawText(dpP0, 104)

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = 2

        modGlobals.gsPieceName = "Side Back"
        modText.DrawText(dpP0, 105)

        If modStructures.udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(104, modLayerConstants.colUBack, True)
        End If
        If modStructures.udtSetting.SeamAll > 0 Then
            modMarkings.AddSeams(105, modLayerConstants.colUSBack, True)
        End If
        ' Layer 105 moves by the back offset, and layer 104 moves 3 further toward negative X with
        ' Y 0.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        modMarkings.SeparatePieces(105, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        modMarkings.SeparatePieces(104, dpP0)
    End Sub

End Module
