' Drafts notched-lapel, square-lapel and revere front necklines, their front facings, and the
' upper and under collars, adding lines, arcs and match markings through gActiveCAD one layer at a
' time. Each routine starts from the global neck and shoulder points and the udtMeas and
' udtSetting values, finds a roll line from dpRollBot up to gdpRollLineTop, then places the lapel
' point and notch and picks straight or curved outlines from udtStyle flags. Working points live
' in module-level fields that every routine reuses, so each call overwrites what the previous one
' left there. The facing routines chain onward: after drawing the facing they call
' NotchedUpperCollar, which calls NotchedUnderCollar unless BClosure is 4, and then
' BackNecklineFacings.
Imports CalvaNia.modStructures

Module modNotchedCollars
    ''' <summary>
    ''' Filled by GetHip in the facing routines and not read anywhere else in this module.
    ''' </summary>
    Dim FHip As Double = 0
    Dim BHip As Double = 0
    ''' <summary>
    ''' Set from CollarRollType in the collar routines; a roll type outside 1 to 4 matches no Case
    ''' and leaves whatever an earlier call stored, which is 0 before any call.
    ''' </summary>
    Dim dRollAmount As Double
    ''' <summary>
    ''' Centre-front neck point. SquareLapelNecklineFacing sets it (X = FExtension, Y = roll-bottom
    ''' height), and the facing routines use its Y for the facing's inner edge and pass it to
    ''' DrawFrontFacingHemline.
    ''' </summary>
    Dim CfNeckPt As Point2d
    Dim CbNeckPt As Point2d
    ''' <summary>
    ''' CbStylePt ends the neck seam line drawn from dpStylePt; CbNeckPt is built CollarWidth away
    ''' from it. Together they bound the centre-back edge that AlignPieces lines up.
    ''' </summary>
    Dim CbStylePt As Point2d
    Dim CfHem As Point2d
    Dim FSideHem As Point2d
    ''' <summary>
    ''' Scratch points reused as arc control points, intersection inputs and line ends in every
    ''' routine; no value is meant to survive from one step to the next.
    ''' </summary>
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Scratch length, recomputed right before each Locate or LinePt call that needs a current
    ''' distance.
    ''' </summary>
    Dim LegLength As Double = 0
    Dim FNeckPt As Point2d
    ''' <summary>
    ''' Facing hem offset handed to DrawFrontFacingHemline: negative FinLength or Blousing for
    ''' finished and cropped fronts, positive FacingWidth otherwise.
    ''' </summary>
    Dim FrontFinLength As Double = 0
    ''' <summary>
    ''' General working points. P4 serves first as the helper end for the notch intersection and
    ''' later as an arc end, so its value depends on which step ran last.
    ''' </summary>
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim P6 As Point2d
    Dim P7 As Point2d
    Dim P8 As Point2d
    Dim P9 As Point2d
    Dim P10 As Point2d
    ''' <summary>
    ''' NotchPt is first an intersection used only as the pivot for rotating the lapel point, and is
    ''' then re-placed NotchWidth along the lapel top. TopNotch is the collar-side notch tip in the
    ''' collar routines and the lapel tip in the square-lapel routines.
    ''' </summary>
    Dim TopNotch As Point2d
    Dim BotNotch As Point2d
    Dim NotchPt As Point2d
    Dim MidNotch As Point2d
    ''' <summary>
    ''' LapelAngle converted to radians, or in SquaredNotchedCollar the roll angle returned by
    ''' INCHtoRAD.
    ''' </summary>
    Dim dAngle As Double = 0
    ''' <summary>
    ''' Filled by GetExtensions. FExtension becomes the X of the roll-line bottom, of CfNeckPt and
    ''' of the revere lapel start; BExtension sizes the centre-back box for back closures 3 and 4.
    ''' </summary>
    Dim FExtension As Double = 0
    Dim BExtension As Double = 0
    ''' <summary>
    ''' Module copy used by the facing routines, which take no BustAdj argument. Routines with a
    ''' BustAdj parameter shadow this field and leave it unchanged.
    ''' </summary>
    Dim BustAdj As Double = 0
    Dim HemAllowance As Double = 0
    Dim dpMidNeck As Point2d
    ''' <summary>
    ''' Bottom of the roll line on the front edge: X = FExtension, Y = Cf - FNeckDepth + 2*BustAdj.
    ''' The vest routines leave out the bust term.
    ''' </summary>
    Dim dpRollBot As Point2d
    ''' <summary>
    ''' Outer lapel point. It is rotated by LapelAngle about the notch pivot and, for peaked lapels,
    ''' raised to NotchPt.Y + PeakDepth.
    ''' </summary>
    Dim LapelPt As Point2d
    ''' <summary>
    ''' Draws the notched-lapel front neckline on the given layer and colour: the neck arc up to the
    ''' roll-line top, roll and notch markings, and the lapel outline down to the roll-line bottom.
    ''' LapelStyle 3 is handed to SquareLapelNeckline instead. The resulting points stay in
    ''' gdpRollLineTop and in the module fields.
    ''' </summary>
    Friend Sub LapelNeckline(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim lEHandle As Long = 0
        Dim dpFinStartPt As Point2d
        Dim dCollarOffset As Double = 0
        ' Distance back from LapelPt along each edge where the rounded corner begins; the arc's
        ' middle point sits 0.25 nearer the corner.
        Dim dRightAngle As Double = 2
        ' Midpoint of the peak edge, where a rounded peaked lapel changes from a straight edge to
        ' a curve.
        Dim dpSplitPt As Point2d

        'Lapel Collar GENERATED to make collar pieces with front ends have roll up behind.

        Select Case udtStyle.LapelStyle
            ' Square lapels use a separate construction, so the routine exits and nothing below
            ' draws over that outline.
            Case 3
                Call SquareLapelNeckline(BustAdj, iLayerNum, LayerColor)
                Exit Sub
        End Select

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' FExtension has to be current before dpRollBot takes its X from it.
        Call GetExtensions(FExtension, BExtension)

        dpRollBot.X = FExtension
        ' Example: Cf 16, FNeckDepth 7 and BustAdj 0.25 give Y = 16 - 7 + 0.5 = 9.5. The bust
        ' adjustment counts twice.
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        ' FNeckPt is a copy of the global point, so the raglan branch below can replace it without
        ' altering gdpFNeckPt.
        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        ' Half the collar width less 0.25. For example, CollarWidth 3 gives 1.25, so dpFinStartPt
        ' lands 1.25 past the neck point on the shoulder line extended from the shoulder side.
        dCollarOffset = (udtSetting.CollarWidth / 2) - 0.25
        Locate(gdpFShldPt, FNeckPt, LegLength + dCollarOffset, dpFinStartPt)
        ' dpMidNeck becomes the middle point of the neck arc: 0.25 along the neck-to-shoulder
        ' line, then turned by gdRAngle about the neck point with LinePt.
        Locate(FNeckPt, gdpFShldPt, 0.25, dpMidNeck)
        LinePt(FNeckPt, dpMidNeck, 0.25, gdRAngle, dpMidNeck)

        ' The points (0, Cf) and (-0.25, Cf), together with FNeckPt, go to FindArcInt with the
        ' roll line from dpRollBot through dpFinStartPt. The crossing comes back in
        ' gdpRollLineTop.
        dpP0.X = 0.0#
        dpP0.Y = udtMeas.Cf

        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf
        Call FindArcInt(dpRollBot, dpFinStartPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lEHandle)

        ' gdpRollLineTop is both the start point and the output, so it moves NotchDepth toward
        ' dpRollBot in place. Every later step uses this lowered point.
        Call Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)

        ' dpP1 sits on X = 0 at the roll top's height. LapelPt lands LapelWidth beyond it on that
        ' level; for example, a roll top at X 3 with LapelWidth 2 puts LapelPt at X -2.
        dpP1.X = 0
        dpP1.Y = gdpRollLineTop.Y

        LegLength = LINELENGTH(gdpRollLineTop, dpP1)
        Call Locate(gdpRollLineTop, dpP1, LegLength + udtSetting.LapelWidth, LapelPt)
        ' LapelAngle is stored in degrees in the settings.
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        ' P4 is placed off the neck point with LinePt at -gdRAngle from the shoulder line. FindInt
        ' crosses the neck-to-P4 line with the LapelPt-to-roll-top line to give the pivot NotchPt.
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4)
        Call FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, NotchPt)

        ' LapelPt is swung about the pivot by dAngle while keeping its current distance from it.
        LegLength = LINELENGTH(NotchPt, LapelPt)
        LinePt(NotchPt, LapelPt, LegLength, dAngle, LapelPt)

        ' The roll-line markings and the circle at the roll top are drawn before any outline.
        Call DrawMarkings(gdpRollLineTop, dpRollBot)
        Call CircleMarking(gdpRollLineTop)

        ' NotchPt is reassigned here: NotchWidth from the roll top toward the rotated LapelPt. The
        ' triangle marking and the notch edge use this new point.
        Call Locate(gdpRollLineTop, LapelPt, udtSetting.NotchWidth, NotchPt)
        Call DrawTriangleMarking(NotchPt)

        ' Raglan fronts start the neck arc at gdpRaglanFMidNeck. NotchPt and LapelPt were already
        ' fixed from the ordinary neck point, so only the arc changes.
        Select Case udtStyleText.UStyle
            Case "Raglan"
                FNeckPt.X = gdpRaglanFMidNeck.X
                FNeckPt.Y = gdpRaglanFMidNeck.Y
                Locate(FNeckPt, gdpFShldPt, 0.25, dpMidNeck)
                LinePt(FNeckPt, dpMidNeck, 0.25, gdRAngle, dpMidNeck)
                ' The arc's middle point moves in X by 0.2 - 0.1*NotchDepth; for example,
                ' NotchDepth 1 gives +0.1 and NotchDepth 2 gives 0.
                dpMidNeck.X = dpMidNeck.X + 0.2 - (udtSetting.NotchDepth * 0.1)
            Case Else
                'Leave Point as is
        End Select

        ' Neck curve through three points, from the neck point to the lowered roll top.
        Call AddArcBP(FNeckPt, dpMidNeck, gdpRollLineTop)

        ' LapelShape 2 rounds the lapel corner and any other value keeps straight edges. Within
        ' each shape, LapelStyle 2 is the peaked lapel.
        Select Case udtStyle.LapelShape
            Case 2
                Select Case udtStyle.LapelStyle
                    Case 2

                        ' Peak: the lapel point is raised PeakDepth above the notch point; for
                        ' example, NotchPt.Y 10 and PeakDepth 0.75 give 10.75.
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth

                        Call AddLineBP(gdpRollLineTop, NotchPt)

                        ' Control point for the front-edge arc. Closure 2 puts it 0.5 above the
                        ' roll bottom; other closures put it 0.03 across and 0.5 below the lapel
                        ' point.
                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        ' The peak edge is split at its midpoint. LocatePtArc then places P1 half
                        ' the peak-edge length along the front-edge curve and P0 0.25 further; an
                        ' edge of 3 gives 1.5 and 1.75.
                        LegLength = LINELENGTH(NotchPt, LapelPt)
                        LocateMid(NotchPt, LapelPt, dpSplitPt)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2, P1)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2 + 0.25, P0)

                        Call AddLineBP(NotchPt, dpSplitPt)
                        Call AddArcBP(dpSplitPt, P1, P0)

                        ' The control point is rebuilt from P0 so that the remaining arc starts
                        ' where the rounded corner ended.
                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = P0.X + 0.03
                            dpP1.Y = P0.Y - 0.5
                        End If

                        Call AddArcBP(P0, dpP1, dpRollBot)

                    Case Else

                        ' Rounded corner: P0 is 2 in from LapelPt toward the roll top, P1 is 1.75,
                        ' and P4 is 2 down toward the roll bottom. The arc P0-P1-P4 then replaces
                        ' the corner.
                        Locate(LapelPt, gdpRollLineTop, dRightAngle, P0)

                        Locate(LapelPt, gdpRollLineTop, dRightAngle - 0.25, P1)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        'locate Right angle up from end
                        Locate(LapelPt, dpRollBot, dRightAngle, P4)

                        'Add Arc connecting right angle to front edge
                        Call AddArcBP(P0, P1, P4)

                        ' Straight runs join the rounded corner to the roll top and to the roll
                        ' bottom.
                        Call AddLineBP(gdpRollLineTop, P0)
                        Call AddLineBP(P4, dpRollBot)

                End Select
            ' Straight lapel: a peaked style adds the notch-to-peak edge, otherwise one line runs
            ' from LapelPt to the roll top. The front edge then curves down to the roll bottom in
            ' either case.
            Case Else
                Select Case udtStyle.LapelStyle
                    Case 2
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        Call AddLineBP(gdpRollLineTop, NotchPt)
                        Call AddLineBP(LapelPt, NotchPt)
                    Case Else
                        Call AddLineBP(LapelPt, gdpRollLineTop)
                End Select

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5

                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5

                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                End If
        End Select


    End Sub
    ''' <summary>
    ''' Draws the front facing for a notched lapel on LAY_FRONTFACING: the same neckline and lapel
    ''' outline as LapelNeckline, plus the facing's inner edge, hem, label and seams, then the upper
    ''' collar and the back facings. It works on the module BustAdj field, which BustCupAdjustment
    ''' fills when the front has darts.
    ''' </summary>
    Friend Sub LapelNecklineFacing()

        Dim lEHandle As Long = 0
        Dim dpFinStartPt As Point2d
        Dim dCollarOffset As Double = 0
        Dim dRightAngle As Double = 2
        Dim dpSplitPt As Point2d

        gActiveCAD.SetLayer(-1, LAY_FRONTFACING)
        gActiveCAD.SetColor(-1, colFacingFront)

        ' LapelStyle 3 goes to SquareLapelNecklineFacing, which also drafts the collar and back
        ' facings, so this routine exits.
        Select Case udtStyle.LapelStyle
            Case 3
                Call SquareLapelNecklineFacing()
                Exit Sub
        End Select

        ' Without front darts there is no bust adjustment, and dpRollBot falls back to Cf -
        ' FNeckDepth.
        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        Else
            Call BustCupAdjustment(BustAdj)
        End If

        ' Chooses the facing hem offset. Garment type 5 and closures 1, 2 and 15 use -FinLength;
        ' cropped, crop top and box styles use -Blousing; all others use FacingWidth. For example,
        ' FinLength 4 gives -4.
        Select Case giGarmentType
            Case 5
                Select Case udtStyle.UClosure
                    Case 1, 2, 15
                        FrontFinLength = -udtSetting.FinLength
                    Case Else
                        FrontFinLength = udtSetting.FacingWidth
                End Select
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Cropped", "Crop Top", "Box"
                        FrontFinLength = -udtSetting.Blousing

                    Case Else
                        Select Case udtStyle.UClosure
                            Case 1, 2, 15
                                FrontFinLength = -udtSetting.FinLength
                                HemAllowance = udtSetting.HemWidth
                            Case Else
                                FrontFinLength = udtSetting.FacingWidth
                                HemAllowance = udtSetting.SeamAll
                        End Select

                End Select
        End Select

        HemAllowance = udtSetting.SeamAll
        If udtStyle.HemShape = 3 Then
            FrontFinLength = FrontFinLength
        End If

        Call GetExtensions(FExtension, BExtension)

        Call GetHip(FHip, BHip)

        ' From here to the notch the construction repeats LapelNeckline step for step, so the
        ' front and its facing share the roll line, notch and lapel point. A change to either
        ' routine has to be copied to the other.
        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        dCollarOffset = (udtSetting.CollarWidth / 2) - 0.25
        Locate(gdpFShldPt, FNeckPt, LegLength + dCollarOffset, dpFinStartPt)
        Locate(FNeckPt, gdpFShldPt, 0.25, dpMidNeck)
        LinePt(FNeckPt, dpMidNeck, 0.25, gdRAngle, dpMidNeck)

        dpP0.X = 0.0#
        dpP0.Y = udtMeas.Cf

        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf
        Call FindArcInt(dpRollBot, dpFinStartPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lEHandle)

        Call Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)

        ' Unlike LapelNeckline, the neck arc is drawn before the lapel points are found, and there
        ' is no raglan variant.
        Call AddArcBP(FNeckPt, dpMidNeck, gdpRollLineTop)

        dpP1.X = 0
        dpP1.Y = gdpRollLineTop.Y

        LegLength = LINELENGTH(gdpRollLineTop, dpP1)
        Call Locate(gdpRollLineTop, dpP1, LegLength + udtSetting.LapelWidth, LapelPt)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4)
        Call FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, NotchPt)

        LegLength = LINELENGTH(NotchPt, LapelPt)
        LinePt(NotchPt, LapelPt, LegLength, dAngle, LapelPt)

        Call DrawMarkings(gdpRollLineTop, dpRollBot)
        Call CircleMarking(gdpRollLineTop)

        ' The facing's front edge runs from the roll bottom to Y = 0 at the same X.
        dpP0.X = FExtension
        dpP0.Y = 0
        Call AddLineBP(dpRollBot, dpP0)

        Call Locate(gdpRollLineTop, LapelPt, udtSetting.NotchWidth, NotchPt)
        Call DrawTriangleMarking(NotchPt)

        ' The lapel outline cases are the same as in LapelNeckline.
        Select Case udtStyle.LapelShape
            Case 2
                Select Case udtStyle.LapelStyle
                    Case 2

                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth

                        Call AddLineBP(gdpRollLineTop, NotchPt)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        LegLength = LINELENGTH(NotchPt, LapelPt)
                        LocateMid(NotchPt, LapelPt, dpSplitPt)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2, P1)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2 + 0.25, P0)

                        Call AddLineBP(NotchPt, dpSplitPt)
                        Call AddArcBP(dpSplitPt, P1, P0)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = P0.X + 0.03
                            dpP1.Y = P0.Y - 0.5
                        End If
                        Call AddArcBP(P0, dpP1, dpRollBot)
                    Case Else
                        Locate(LapelPt, gdpRollLineTop, dRightAngle, P0)
                        Locate(LapelPt, gdpRollLineTop, dRightAngle - 0.25, P1)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        'locate Right angle up from end
                        Locate(LapelPt, dpRollBot, dRightAngle, P4)

                        'Add Arc connecting right angle to front edge
                        Call AddArcBP(P0, P1, P4)

                        Call AddLineBP(gdpRollLineTop, P0)
                        Call AddLineBP(P4, dpRollBot)
                End Select
            Case Else
                Select Case udtStyle.LapelStyle
                    Case 2
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        Call AddLineBP(gdpRollLineTop, NotchPt)
                        Call AddLineBP(LapelPt, NotchPt)
                    Case Else
                        Call AddLineBP(LapelPt, gdpRollLineTop)
                End Select

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                End If


        End Select

        'Facing

        If Not gbComboFacing Then
            ' Shoulder end of the facing: FacingWidth along the shoulder from the neck point, or
            ' the whole shoulder length gdFShLth when a combination facing also covers the
            ' armhole.
            Call Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, P0)
        Else
            Call Locate(gdpFNeckPt, gdpFShldPt, gdFShLth, P0)
        End If

        Call AddLineBP(gdpFNeckPt, P0)

        ' Combination facings take their outer edge from the armhole routine chosen by ArmholeType
        ' 11, 10 or any other value. Otherwise a line runs from X = -FacingWidth at CfNeckPt's
        ' height to the shoulder end P0.
        If gbComboFacing = True Then
            Select Case udtStyle.ArmholeType
                Case 11
                    Call ComboHalterArmholeFacingFront(LAY_FRONTFACING, colFacingFront)
                Case 10
                    Call ComboSheathSquareArmholeFacingFront(LAY_FRONTFACING, colFacingFront)
                Case Else
                    Call ComboSheathArmholeFacingFront(LAY_FRONTFACING, colFacingFront)
            End Select
        Else
            dpP1.X = -udtSetting.FacingWidth
            dpP1.Y = CfNeckPt.Y
            Call AddLineBP(dpP1, P0)
        End If


        ' The hem is offset by the FrontFinLength chosen above.
        Call DrawFrontFacingHemline(CfNeckPt, FrontFinLength)

        ' The label sits 0.5 inside the facing edge and 1 above CfNeckPt. gsPieceName is set just
        ' before DrawText, which takes no name argument.
        dpP0.X = -udtSetting.FacingWidth + 0.5
        dpP0.Y = CfNeckPt.Y + 1
        gsPieceName = "Notched Collar Facing"
        Call DrawText(dpP0, LAY_FRONTFACING)

        ' Seam allowances are added only when SeamAll is positive.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(LAY_FRONTFACING, colFacingFront, True)
        End If

        ' Component flag 3 skips the upper collar, and with it the under collar.
        If Not giComponentFlag = 3 Then
            Call NotchedUpperCollar(BustAdj)
        End If

        Call BackNecklineFacings()

        ' With a combination facing the back facing layer is moved by -3 in X.
        If gbComboFacing = True Then
            dpP0.X = -3
            dpP0.Y = 0
            Call SeparatePieces(LAY_BACKFACING, dpP0)
        End If

    End Sub
    ''' <summary>
    ''' Drafts the upper collar on LAY_UCOLLAR from the same roll line and notch as the lapel: a
    ''' neck seam from the shoulder to centre back, a centre-back edge that depends on the back
    ''' closure, the collar notch and the outer edge, then seams, alignment, labels and separation.
    ''' The BustAdj parameter is zeroed when there are no front darts. It ends by drafting the under
    ''' collar unless BClosure is 4.
    ''' </summary>
    Friend Sub NotchedUpperCollar(ByVal BustAdj As Double)


        Dim dUCollarLength As Double = 0
        Dim dRadians As Double = 0
        Dim dRadians2 As Double = 0
        Dim lEHandle As Long = 0
        Dim dpFinStartPt As Point2d
        Dim dCollarOffset As Double = 0
        Dim dRightAngle As Double = 2
        Dim dpNotchTop As Point2d
        Dim dpCbPt As Point2d
        Dim dpMidPt As Point2d
        Dim dpBackNeckPt As Point2d
        Dim dpStylePt As Point2d
        Dim dpMidNeckDiff As Point2d

        'Upper Collar Match-up points
        gActiveCAD.SetLayer(-1, LAY_UCOLLAR)
        gActiveCAD.SetColor(-1, colUCollar)

        GetExtensions(FExtension, BExtension)

        ' Roll amounts run 0.5, 1, 1.5 and 2 for types 1 to 4; any other type keeps the previous
        ' module value.
        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0.5
            Case 2
                dRollAmount = 1
            Case 3
                dRollAmount = 1.5
            Case 4
                dRollAmount = 2
        End Select

        ' Without front darts the bust term drops out of dpRollBot, which matches the front drawn
        ' by the facing routines.
        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        End If

        dRadians = DEG2RAD(udtSetting.NotchAngle)
        dRadians2 = DEG2RAD(udtSetting.LapelAngle)

        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        dUCollarLength = LINELENGTH(FNeckPt, gdpFShldPt)
        dCollarOffset = (udtSetting.CollarWidth / 2) - 0.25
        Locate(gdpFShldPt, FNeckPt, dUCollarLength + dCollarOffset, dpFinStartPt)

        ' dpCbPt continues the roll line past dpFinStartPt by gdBNeckLength; for example, a roll
        ' length of 10 and a back neck of 3.5 put it 13.5 from the roll bottom.
        dUCollarLength = LINELENGTH(dpRollBot, dpFinStartPt)
        Locate(dpRollBot, dpFinStartPt, dUCollarLength + gdBNeckLength, dpCbPt)

        dpP0.X = 0.0#
        dpP0.Y = udtMeas.Cf

        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf
        Call FindArcInt(dpRollBot, dpFinStartPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lEHandle)

        Call Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)

        ' dpMidPt is dCollarOffset + dRollAmount back from dpCbPt and then swung off the line with
        ' LinePt. This sets how far the back collar stands out; for example, CollarWidth 3 and
        ' roll type 2 give 1.25 + 1 = 2.25.
        Call Locate(dpCbPt, dpFinStartPt, dCollarOffset + dRollAmount, dpMidPt)
        Call LinePt(dpCbPt, dpMidPt, dCollarOffset + dRollAmount, -gdRAngle, dpMidPt)

        ' The neck seam starts 0.5 along the shoulder from the neck point and runs gdBNeckLength
        ' toward dpMidPt, ending at CbStylePt.
        Call Locate(FNeckPt, gdpFShldPt, 0.5, dpStylePt)
        Call Locate(dpStylePt, dpMidPt, gdBNeckLength, CbStylePt)

        Call AddLineBP(dpStylePt, CbStylePt)

        ' CbNeckPt is CollarWidth from CbStylePt, turned by gdRAngle, which gives the centre-back
        ' edge.
        Call Locate(CbStylePt, dpStylePt, udtSetting.CollarWidth, CbNeckPt)

        Call LinePt(CbStylePt, CbNeckPt, udtSetting.CollarWidth, gdRAngle, CbNeckPt)

        ' The back closure decides the centre-back edge. Closures 3 and 4 add a box BExtension
        ' wide beyond it, closures 1 and 2 draw a plain line, and any other value draws a mirror
        ' line with seam stubs.
        Select Case udtStyle.BClosure
            Case 4, 3
                '4 topstitch with placket

                'Next added to center back seam then deleted.
                Call DrawCB(CbStylePt, CbNeckPt)

                ' dpP0 and dpP1 are each BExtension off the two ends, placed by LinePt with
                ' opposite turns, so the box extends to one side of the centre back.
                Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
                Call LinePt(CbNeckPt, dpP0, BExtension, -gdRAngle, dpP0)
                Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
                Call LinePt(CbStylePt, dpP1, BExtension, gdRAngle, dpP1)

                'Box from centre back.
                Call AddLineBP(dpP0, dpP1)
                ' Last is called straight after the box's outer line is added, and its handle gets
                ' SetNumCopiesXData 3. The two calls must stay adjacent for the tag to land on
                ' that line.
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetNumCopiesXData(glEHandle0, 3)

                Call AddLineBP(CbStylePt, dpP1)
                Call AddLineBP(CbNeckPt, dpP0)

            Case 1, 2

                'yes Regular cut could go with no centre back here for the self.
                Call AddLineBP(CbStylePt, CbNeckPt)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetNumCopiesXData(glEHandle0, 3)

            Case Else
                'add centre back here.
                Call DrawCB(CbStylePt, CbNeckPt)
                ' In this case the handle read back belongs to the centre-back line itself, which
                ' is tagged as the mirror line.
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetMirrorLineXData(glEHandle0)

                'Seams too.
                If udtSetting.SeamAll > 0 Then
                    ' When seams are on, short centre-back stubs SeamAll long are drawn past both
                    ' ends using negative distances.
                    Call Locate(CbNeckPt, CbStylePt, -udtSetting.SeamAll, dpP0)
                    Call Locate(CbStylePt, CbNeckPt, -udtSetting.SeamAll, dpP1)
                    Call DrawCB(CbNeckPt, dpP0)
                    Call DrawCB(CbStylePt, dpP1)
                End If
        End Select

        ' dpMidNeckDiff lies dCollarOffset up the centre back from CbStylePt and is the far end of
        ' the second marking run.
        Call Locate(CbStylePt, CbNeckPt, dCollarOffset, dpMidNeckDiff)

        ' The -0.25 distance puts the arc's middle point on the far side of dpStylePt from
        ' CbStylePt, so the short curve runs from the seam start to the roll top.
        Locate(dpStylePt, CbStylePt, -0.25, dpMidNeck)

        Call AddArcBP(dpStylePt, dpMidNeck, gdpRollLineTop)

        ' dpBackNeckPt is the outer back corner: gdBNeckLength from CbNeckPt, turned by gdRAngle.
        ' The outer edge is built from here toward the notch.
        Call Locate(CbNeckPt, CbStylePt, gdBNeckLength, dpBackNeckPt)
        Call LinePt(CbNeckPt, dpBackNeckPt, gdBNeckLength, gdRAngle, dpBackNeckPt)

        ' The roll top, lapel point and notch are rebuilt exactly as in LapelNeckline so the
        ' collar notch meets the lapel notch. dpNotchTop serves only as the pivot.
        dpP1.X = 0
        dpP1.Y = gdpRollLineTop.Y

        dUCollarLength = LINELENGTH(gdpRollLineTop, dpP1)
        Call Locate(gdpRollLineTop, dpP1, dUCollarLength + udtSetting.LapelWidth, LapelPt)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        dUCollarLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, dUCollarLength, -gdRAngle, P4)
        Call FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, dpNotchTop)

        dUCollarLength = LINELENGTH(dpNotchTop, LapelPt)
        LinePt(dpNotchTop, LapelPt, dUCollarLength, dAngle, LapelPt)

        ' NotchPt is NotchWidth along the lapel top from the roll top, and the collar's lower edge
        ' runs to it.
        Call Locate(gdpRollLineTop, LapelPt, udtSetting.NotchWidth, NotchPt)

        Call AddLineBP(gdpRollLineTop, NotchPt)

        ' Match marks: a filled rectangle at the shoulder-side seam start, markings along the roll
        ' line and up to dpMidNeckDiff, and a circle at the roll top.
        Call FilledRectangleMarking(dpStylePt)
        Call DrawMarkings(gdpRollLineTop, dpFinStartPt)
        Call DrawMarkings(dpFinStartPt, dpMidNeckDiff)
        Call CircleMarking(gdpRollLineTop)
        ' NotchShape 2 gives a triangular notch and any other value a square one. In both,
        ' TopNotch starts NotchPoint past NotchPt in X and is rotated by NotchAngle only when that
        ' angle is positive. For example, NotchPoint 1 with angle 0 gives (NotchPt.X + 1,
        ' NotchPt.Y).
        Select Case udtStyle.NotchShape
            Case 2
                'triangular notch
                'TopNotch Point
                TopNotch.X = NotchPt.X + udtSetting.NotchPoint
                TopNotch.Y = NotchPt.Y
                If dRadians > 0 Then
                    Call LinePt(NotchPt, TopNotch, udtSetting.NotchPoint, dRadians, TopNotch)
                End If

                ' Triangular notch: the notch edge stops halfway to TopNotch, reusing dpCbPt for
                ' that point, and the outer edge later curves into it.
                Call Locate(TopNotch, NotchPt, udtSetting.NotchPoint / 2, dpCbPt)

                Call AddLineBP(dpCbPt, NotchPt)

                Call DrawTriangleMarking(NotchPt)

                ' Outer back edge: a straight line from CbNeckPt to P0, then an arc to P2, a third
                ' of the way from dpBackNeckPt to TopNotch. For example, gdBNeckLength 3 puts P0 1
                ' and P1 0.75 from dpBackNeckPt.
                Call Locate(dpBackNeckPt, CbNeckPt, gdBNeckLength / 3, P0)
                Call Locate(dpBackNeckPt, CbNeckPt, gdBNeckLength / 3 - 0.25, P1)

                dUCollarLength = LINELENGTH(dpBackNeckPt, TopNotch) / 3

                Call Locate(dpBackNeckPt, TopNotch, dUCollarLength, P2)

                Call AddArcBP(P0, P1, P2)

                Call AddLineBP(CbNeckPt, P0)

                ' Next comes a straight line to the midpoint of P2-TopNotch and an arc to the
                ' halfway notch point, with its middle point 0.25 past that midpoint toward
                ' TopNotch.
                dUCollarLength = LINELENGTH(TopNotch, P2)
                Call Locate(TopNotch, P2, dUCollarLength / 2, dpMidPt)
                Call Locate(P2, TopNotch, (dUCollarLength / 2) + 0.25, dpStylePt)
                Call AddLineBP(P2, dpMidPt)
                Call AddArcBP(dpMidPt, dpStylePt, dpCbPt)

            Case Else
                'square notch

                'TopNotch Point
                TopNotch.X = NotchPt.X + udtSetting.NotchPoint
                TopNotch.Y = NotchPt.Y
                If dRadians > 0 Then
                    Call LinePt(NotchPt, TopNotch, udtSetting.NotchPoint, dRadians, TopNotch)
                End If

                ' Square notch: the full NotchPt-TopNotch edge, the same back curve, and a
                ' straight line from P2 to TopNotch.
                Call AddLineBP(TopNotch, NotchPt)

                Call DrawTriangleMarking(NotchPt)

                Call Locate(dpBackNeckPt, CbNeckPt, gdBNeckLength / 3, P0)
                Call Locate(dpBackNeckPt, CbNeckPt, gdBNeckLength / 3 - 0.25, P1)

                dUCollarLength = LINELENGTH(dpBackNeckPt, TopNotch) / 3

                Call Locate(dpBackNeckPt, TopNotch, dUCollarLength, P2)

                Call AddArcBP(P0, P1, P2)

                Call AddLineBP(CbNeckPt, P0)

                Call AddLineBP(P2, TopNotch)
        End Select

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(LAY_UCOLLAR, colUCollar, True)
        End If

        ' The target point has CbStylePt's X and sits CollarWidth away in Y, giving AlignPieces a
        ' reference along that axis for the centre-back edge.
        dpP0.X = CbStylePt.X
        dpP0.Y = CbStylePt.Y + udtSetting.CollarWidth

        Call AlignPieces(LAY_UCOLLAR, CbStylePt, CbNeckPt, CbStylePt, dpP0)

        ' The label goes 3 past CbNeckPt in X and halfway across the collar width; the
        ' place-on-fold text goes 0.25 in from CbStylePt.
        dpP0.X = CbNeckPt.X + 3.0#
        dpP0.Y = CbNeckPt.Y + (udtSetting.CollarWidth / 2)
        gsPieceName = "Notched Upper Collar"
        Call DrawText(dpP0, LAY_UCOLLAR)

        dpP0.X = CbStylePt.X + 0.25
        dpP0.Y = CbStylePt.Y + (udtSetting.CollarWidth / 2)
        Call DrawPlaceOnFoldText(dpP0, gdRAngle)

        ' Moves the collar by -3 collar widths in X and 1 in Y; for example, CollarWidth 3 gives
        ' (-9, 1).
        dpP0.X = -(udtSetting.CollarWidth * 3)
        dpP0.Y = 1
        Call SeparatePieces(LAY_UCOLLAR, dpP0)

        ' BClosure 4 gets no separate under collar.
        If udtStyle.BClosure <> 4 Then
            Call NotchedUnderCollar(BustAdj)
        End If

    End Sub
    ''' <summary>
    ''' Drafts the under collar on LAY_UNDERCOLLAR with the same geometry as NotchedUpperCollar. It
    ''' differs in that the neck seam line carries the three-copies tag, every closure draws the
    ''' centre-back edge as a plain line, a bias grainline is added, and the piece gets centre-back
    ''' text instead of place-on-fold text.
    ''' </summary>
    Friend Sub NotchedUnderCollar(ByVal BustAdj As Double)

        Dim dUCollarLength As Double = 0
        Dim dRadians As Double = 0
        Dim dRadians2 As Double = 0
        Dim lEHandle As Long = 0
        Dim dpFinStartPt As Point2d
        Dim dCollarOffset As Double = 0
        Dim dRightAngle As Double = 2
        Dim dpNotchTop As Point2d
        Dim dpCbPt As Point2d
        Dim dpMidPt As Point2d
        Dim dpBackNeckPt As Point2d
        Dim dpStylePt As Point2d
        Dim dpMidNeckDiff As Point2d

        'Upper Collar Match-up points
        gActiveCAD.SetLayer(-1, LAY_UNDERCOLLAR)
        gActiveCAD.SetColor(-1, colUCollar)

        Call GetExtensions(FExtension, BExtension)

        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 0.5
            Case 2
                dRollAmount = 1
            Case 3
                dRollAmount = 1.5
            Case 4
                dRollAmount = 2
        End Select

        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        End If

        dRadians = DEG2RAD(udtSetting.NotchAngle)
        dRadians2 = DEG2RAD(udtSetting.LapelAngle)

        'Upper Collar Match-up points
        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        dUCollarLength = LINELENGTH(FNeckPt, gdpFShldPt)
        dCollarOffset = (udtSetting.CollarWidth / 2) - 0.25
        Locate(gdpFShldPt, FNeckPt, dUCollarLength + dCollarOffset, dpFinStartPt)

        dUCollarLength = LINELENGTH(dpRollBot, dpFinStartPt)
        Call Locate(dpRollBot, dpFinStartPt, dUCollarLength + gdBNeckLength, dpCbPt)

        dpP0.X = 0.0#
        dpP0.Y = udtMeas.Cf

        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf
        Call FindArcInt(dpRollBot, dpFinStartPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lEHandle)

        Call Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)

        Call Locate(dpCbPt, dpFinStartPt, dCollarOffset + dRollAmount, dpMidPt)
        Call LinePt(dpCbPt, dpMidPt, dCollarOffset + dRollAmount, -gdRAngle, dpMidPt)

        Call Locate(FNeckPt, gdpFShldPt, 0.5, dpStylePt)
        Call Locate(dpStylePt, dpMidPt, gdBNeckLength, CbStylePt)

        Call AddLineBP(dpStylePt, CbStylePt)
        ' In this routine the entity tagged with three copies is the neck seam line, so Last has
        ' to follow that AddLineBP directly.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetNumCopiesXData(glEHandle0, 3)

        Call Locate(CbStylePt, dpStylePt, udtSetting.CollarWidth, CbNeckPt)

        Call LinePt(CbStylePt, CbNeckPt, udtSetting.CollarWidth, gdRAngle, CbNeckPt)

        ' Closures 3 and 4 still add the BExtension box, built as in the upper collar.
        Select Case udtStyle.BClosure
            Case 4, 3
                'Next added to center back seam then deleted.
                Call AddLineBP(CbStylePt, CbNeckPt)

                Call Locate(CbNeckPt, CbStylePt, BExtension, dpP0)
                Call LinePt(CbNeckPt, dpP0, BExtension, -gdRAngle, dpP0)
                Call Locate(CbStylePt, CbNeckPt, BExtension, dpP1)
                Call LinePt(CbStylePt, dpP1, BExtension, gdRAngle, dpP1)

                'Box from centre back.
                Call AddLineBP(dpP0, dpP1)

                Call AddLineBP(CbStylePt, dpP1)
                Call AddLineBP(CbNeckPt, dpP0)
            Case 1, 2
                'yes Regular cut could go with no centre back here for the self.
                Call AddLineBP(CbStylePt, CbNeckPt)
            Case Else
                'add centre back here.
                Call AddLineBP(CbStylePt, CbNeckPt)
        End Select

        Call Locate(CbStylePt, CbNeckPt, dCollarOffset, dpMidNeckDiff)

        Locate(dpStylePt, CbStylePt, -0.25, dpMidNeck)

        Call AddArcBP(dpStylePt, dpMidNeck, gdpRollLineTop)

        Call Locate(CbNeckPt, CbStylePt, gdBNeckLength, dpBackNeckPt)
        Call LinePt(CbNeckPt, dpBackNeckPt, gdBNeckLength, gdRAngle, dpBackNeckPt)

        dpP1.X = 0
        dpP1.Y = gdpRollLineTop.Y

        dUCollarLength = LINELENGTH(gdpRollLineTop, dpP1)
        Call Locate(gdpRollLineTop, dpP1, dUCollarLength + udtSetting.LapelWidth, LapelPt)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        dUCollarLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, dUCollarLength, -gdRAngle, P4)

        Call FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, dpNotchTop)

        dUCollarLength = LINELENGTH(dpNotchTop, LapelPt)
        LinePt(dpNotchTop, LapelPt, dUCollarLength, dAngle, LapelPt)
        Call Locate(gdpRollLineTop, LapelPt, udtSetting.NotchWidth, NotchPt)
        Call AddLineBP(gdpRollLineTop, NotchPt)

        Call FilledRectangleMarking(dpStylePt)
        Call DrawMarkings(gdpRollLineTop, dpFinStartPt)
        Call DrawMarkings(dpFinStartPt, dpMidNeckDiff)
        Call CircleMarking(gdpRollLineTop)

        ' Bias grainline: P0 and P1 start 0.25 in from the two ends of the fin-to-mid-neck run,
        ' are swung off it by LinePt with opposite turns, and are then each pulled 1 toward the
        ' other.
        Call Locate(dpFinStartPt, dpMidNeckDiff, 0.25, P0)
        Call Locate(dpMidNeckDiff, dpFinStartPt, 0.25, P1)
        Call LinePt(dpFinStartPt, P0, 0.25, gdRAngle, P0)
        Call LinePt(dpMidNeckDiff, P1, 0.25, -gdRAngle, P1)
        Call Locate(P0, P1, 1, P0)
        Locate(P1, P0, 1, P1)
        Call DrawBiasGrainline(P0, P1, -gd45Angle)

        ' The notch shapes and back curve match NotchedUpperCollar, so both collar pieces share
        ' one outline.
        Select Case udtStyle.NotchShape
            Case 2
                'triangular notch
                'TopNotch Point
                TopNotch.X = NotchPt.X + udtSetting.NotchPoint
                TopNotch.Y = NotchPt.Y
                If dRadians > 0 Then
                    Call LinePt(NotchPt, TopNotch, udtSetting.NotchPoint, dRadians, TopNotch)
                End If

                Call Locate(TopNotch, NotchPt, udtSetting.NotchPoint / 2, dpCbPt)

                Call AddLineBP(dpCbPt, NotchPt)

                Call DrawTriangleMarking(NotchPt)

                Call Locate(dpBackNeckPt, CbNeckPt, gdBNeckLength / 3, P0)
                Call Locate(dpBackNeckPt, CbNeckPt, gdBNeckLength / 3 - 0.25, P1)

                dUCollarLength = LINELENGTH(dpBackNeckPt, TopNotch) / 3

                Call Locate(dpBackNeckPt, TopNotch, dUCollarLength, P2)

                Call AddArcBP(P0, P1, P2)

                Call AddLineBP(CbNeckPt, P0)

                dUCollarLength = LINELENGTH(TopNotch, P2)
                Call Locate(TopNotch, P2, dUCollarLength / 2, dpMidPt)
                Call Locate(P2, TopNotch, (dUCollarLength / 2) + 0.25, dpStylePt)

                Call AddLineBP(P2, dpMidPt)
                Call AddArcBP(dpMidPt, dpStylePt, dpCbPt)

            Case Else
                'square notch

                'TopNotch Point
                TopNotch.X = NotchPt.X + udtSetting.NotchPoint
                TopNotch.Y = NotchPt.Y

                If dRadians > 0 Then
                    Call LinePt(NotchPt, TopNotch, udtSetting.NotchPoint, dRadians, TopNotch)
                End If

                Call AddLineBP(TopNotch, NotchPt)

                Call DrawTriangleMarking(NotchPt)

                Call Locate(dpBackNeckPt, CbNeckPt, gdBNeckLength / 3, P0)
                Call Locate(dpBackNeckPt, CbNeckPt, gdBNeckLength / 3 - 0.25, P1)

                dUCollarLength = LINELENGTH(dpBackNeckPt, TopNotch) / 3

                Call Locate(dpBackNeckPt, TopNotch, dUCollarLength, P2)

                Call AddArcBP(P0, P1, P2)

                Call AddLineBP(CbNeckPt, P0)

                Call AddLineBP(P2, TopNotch)
        End Select

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(LAY_UNDERCOLLAR, colUCollar, True)
        End If

        dpP0.X = CbStylePt.X
        dpP0.Y = CbStylePt.Y + udtSetting.CollarWidth

        Call AlignPieces(LAY_UNDERCOLLAR, CbStylePt, CbNeckPt, CbStylePt, dpP0)

        dpP0.X = CbNeckPt.X + 3.0#
        dpP0.Y = CbNeckPt.Y + (udtSetting.CollarWidth / 2)
        gsPieceName = "Notched Under Collar"
        Call DrawText(dpP0, LAY_UNDERCOLLAR)

        dpP0.X = CbStylePt.X + 0.25
        dpP0.Y = CbStylePt.Y + (udtSetting.CollarWidth / 2)
        Call DrawCBText(dpP0)

        ' The under collar moves by CollarWidth + 4 in X (7 for a collar 3 wide), the opposite
        ' direction from the upper collar's shift.
        dpP0.X = udtSetting.CollarWidth + 4
        dpP0.Y = 1
        Call SeparatePieces(LAY_UNDERCOLLAR, dpP0)

    End Sub
    ''' <summary>
    ''' Draws a square-lapel front neckline. The neck edge runs straight from the neck point to a
    ''' notch found on the level Y = Cf - NotchDepth, the lapel top turns by LapelAngle, and the
    ''' front edge runs down to the roll bottom. gdpRollLineTop is then set 1 along the lapel top
    ''' from NotchPt.
    ''' </summary>
    Friend Sub SquareLapelNeckline(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Call GetExtensions(FExtension, BExtension)

        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        ' Raglan fronts use gdpRaglanFMidNeck as the neck point for every later step in this
        ' routine.
        Select Case udtStyleText.UStyle
            Case "Raglan"
                FNeckPt.X = gdpRaglanFMidNeck.X
                FNeckPt.Y = gdpRaglanFMidNeck.Y
            Case Else
                'Leave Point as is
        End Select
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        Call Locate(gdpFShldPt, FNeckPt, LegLength + 1, P1)

        ' FindInt crosses the line from P1 to the origin with the level line through (0, Cf -
        ' NotchDepth) and (-2, Cf - NotchDepth). For example, Cf 16 and NotchDepth 1 give a level
        ' of 15, and the crossing is P2.
        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth

        dpP2.X = -2
        dpP2.Y = udtMeas.Cf - udtSetting.NotchDepth

        Call FindInt(P1, dpP0, dpP1, dpP2, P2)
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth
        LegLength = LINELENGTH(P2, dpP1)
        ' TopNotch lies LapelWidth beyond X = 0 on that level, measured from P2.
        Call Locate(P2, dpP1, LegLength + udtSetting.LapelWidth, TopNotch)
        dAngle = DEG2RAD(udtSetting.LapelAngle)
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4)
        ' NotchPt is where the lapel level meets the line off the neck point. The neck edge runs
        ' straight to it, and TopNotch is then rotated about it by LapelAngle.
        Call FindInt(TopNotch, P2, FNeckPt, P4, NotchPt)
        Call AddLineBP(FNeckPt, NotchPt)

        LegLength = LINELENGTH(NotchPt, TopNotch)
        LinePt(NotchPt, TopNotch, LegLength, dAngle, TopNotch)

        ' A LapelShape of 0 is written back into udtStyle as 1, so later routines that read the
        ' style also see 1.
        If udtStyle.LapelShape = 0 Then
            udtStyle.LapelShape = 1
        End If


        Select Case udtStyle.LapelShape
            Case 2
                ' Rounded tip: P0 is 0.5 and P1 0.25 back from TopNotch toward NotchPt, and P4 is
                ' 0.5 along the front-edge arc. The arc P0-P1-P4 replaces the tip, and straight
                ' lines close both sides.
                Locate(TopNotch, NotchPt, 0.5, P0)
                Locate(TopNotch, NotchPt, 0.25, P1)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                Else
                    dpP1.X = TopNotch.X + 0.03
                    dpP1.Y = TopNotch.Y - 0.5
                End If


                LocatePtArc(TopNotch, dpP1, dpRollBot, 0.5, P4)
                Call AddArcBP(P0, P1, P4)
                Call AddLineBP(NotchPt, P0)
                Call AddLineBP(P4, dpRollBot)
                LegLength = LINELENGTH(NotchPt, TopNotch)
                ' The triangle marking goes NotchWidth along the lapel top from NotchPt, at P10.
                Call Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                Call DrawTriangleMarking(P10)
            Case Else

                Call AddLineBP(TopNotch, NotchPt)
                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                    Call AddArcBP(TopNotch, dpP1, dpRollBot)
                Else
                    dpP1.X = TopNotch.X + 0.03
                    dpP1.Y = TopNotch.Y - 0.5
                    Call AddArcBP(TopNotch, dpP1, dpRollBot)
                End If

                LegLength = LINELENGTH(NotchPt, TopNotch)
                Call Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                Call DrawTriangleMarking(P10)
        End Select

        ' gdpRollLineTop is placed 1 along the lapel top from NotchPt, so the roll marking starts
        ' there; the circle goes on NotchPt itself.
        Call Locate(NotchPt, TopNotch, 1, gdpRollLineTop)
        Call DrawMarkings(gdpRollLineTop, dpRollBot)
        Call CircleMarking(NotchPt)

    End Sub
    ''' <summary>
    ''' Drafts the one-piece collar for the squared notched neckline on LAY_UCOLLAR. It repeats the
    ''' square-lapel notch construction, swings a neck line by the roll angle out to centre back,
    ''' builds the centre-back and outer edges, and finishes the notch according to NotchShape. The
    ''' roll amounts here run 1 to 4, twice those in NotchedUpperCollar.
    ''' </summary>
    Friend Sub SquaredNotchedCollar(ByVal BustAdj As Double)
        Dim dUCollarLength As Double
        Dim dRadians As Double
        Dim dRadians2 As Double
        Dim dpUCStylePt As Point2d
        Dim dCollarOffset As Double = 0
        Dim dRightAngle As Double = 2
        Dim dpCollarMidPt As Point2d

        'This routine will provide a squared Neckline with notched collar. 

        gActiveCAD.SetLayer(-1, LAY_UCOLLAR)
        gActiveCAD.SetColor(-1, colUCollar)

        ' As in the other collars, a roll type outside 1 to 4 keeps the previous dRollAmount.
        Select Case udtStyle.CollarRollType
            Case 1
                dRollAmount = 1
            Case 2
                dRollAmount = 2
            Case 3
                dRollAmount = 3
            Case 4
                dRollAmount = 4
        End Select

        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        End If
        dRadians = DEG2RAD(udtSetting.NotchAngle)
        dRadians2 = DEG2RAD(udtSetting.LapelAngle)

        ' This routine does not call GetExtensions, so FExtension holds the value stored by the
        ' last routine in this module that did.
        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        dUCollarLength = LINELENGTH(FNeckPt, gdpFShldPt)
        dCollarOffset = (udtSetting.CollarWidth / 2) - 0.25
        ' SquareLapelNeckline extends the shoulder by 1 before the FindInt; this routine extends
        ' it by dCollarOffset instead.
        Locate(gdpFShldPt, FNeckPt, dUCollarLength + dCollarOffset, dpUCStylePt)
        dpP0.X = 0.0#
        dpP0.Y = 0.0#

        dpP1.X = 0.0#
        dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth

        dpP2.X = -2.0#
        dpP2.Y = udtMeas.Cf - udtSetting.NotchDepth

        Call FindInt(dpUCStylePt, dpP0, dpP1, dpP2, P2)

        dpP1.X = 0.0#
        dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth

        dUCollarLength = LINELENGTH(P2, dpP1)
        ' TopNotch is placed NotchWidth, not LapelWidth, past X = 0 on the notch level, and is
        ' then rotated about NotchPt by LapelAngle (dRadians2).
        Call Locate(P2, dpP1, dUCollarLength + udtSetting.NotchWidth, TopNotch)


        dUCollarLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, dUCollarLength, -gdRAngle, P4)
        Call FindInt(TopNotch, P2, FNeckPt, P4, NotchPt)
        Call AddLineBP(FNeckPt, NotchPt)
        dUCollarLength = LINELENGTH(NotchPt, TopNotch)
        Call LinePt(NotchPt, TopNotch, dUCollarLength, dRadians2, TopNotch)
        Call CircleMarking(NotchPt)

        'Length to C back neck.
        dUCollarLength = LINELENGTH(FNeckPt, NotchPt)
        ' The collar neck length is the neck edge plus gdBNeckLength plus 0.125; for example, 4 +
        ' 3 + 0.125 = 7.125. P0 is that far from NotchPt, beyond the neck point.
        Call Locate(NotchPt, FNeckPt, dUCollarLength + gdBNeckLength + 0.125, P0)

        dUCollarLength = dUCollarLength + gdBNeckLength + 0.125

        ' INCHtoRAD turns dRollAmount into an angle at NotchPt, and LinePt swings P0 by that angle
        ' at the same length, which gives the collar its roll.
        dAngle = INCHtoRAD(NotchPt, P0, dRollAmount)

        Call LinePt(NotchPt, P0, dUCollarLength, dAngle, P0)

        ' CbNeckPt is gdBNeckLength from the neck point toward the swung P0, and that segment is
        ' the back neck seam.
        Call Locate(FNeckPt, P0, gdBNeckLength, CbNeckPt)
        Call AddLineBP(FNeckPt, CbNeckPt)
        Call FilledRectangleMarking(FNeckPt)

        dUCollarLength = udtSetting.CollarWidth
        ' CbStylePt is first built CollarWidth off CbNeckPt by LinePt, then re-placed at exactly
        ' CollarWidth along that direction.
        Call LinePt(CbNeckPt, FNeckPt, dUCollarLength, gdRAngle, CbStylePt)
        Call Locate(CbNeckPt, CbStylePt, udtSetting.CollarWidth, CbStylePt)

        ' The centre back is drawn as a mirror line, and its handle is read right after so the tag
        ' lands on it.
        Call DrawCB(CbStylePt, CbNeckPt)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        If udtSetting.SeamAll > 0 Then
            Call Locate(CbStylePt, CbNeckPt, -udtSetting.SeamAll, P0)
            Call Locate(CbNeckPt, CbStylePt, -udtSetting.SeamAll, P1)
            Call DrawCB(CbStylePt, P0)
            Call DrawCB(CbNeckPt, P1)
        End If

        Call Locate(CbNeckPt, CbStylePt, dCollarOffset, dpCollarMidPt)
        Call DrawMarkings(gdpRollLineTop, dpUCStylePt)
        Call DrawMarkings(dpUCStylePt, dpCollarMidPt)

        ' P9 is gdBNeckLength from CbStylePt, turned by gdRAngle off the centre back; the outer
        ' edge starts here.
        Call LinePt(CbStylePt, CbNeckPt, gdBNeckLength, gdRAngle, P9)
        Call Locate(CbStylePt, P9, gdBNeckLength, P9)
        Call AddLineBP(CbStylePt, P9)

        ' A NotchShape of 0 is written back as 1. Values other than 1 and 2 draw no notch and no
        ' outer edge to P9.
        If udtStyle.NotchShape = 0 Then
            udtStyle.NotchShape = 1
        End If


        Select Case udtStyle.NotchShape
            Case 1

                ' Shape 1: a line from NotchPt to P10 (NotchWidth along), then a NotchPoint-long
                ' edge to P0 that stays level or turns by NotchAngle when that angle is positive,
                ' and finally the outer edge from P9 to P0.
                dUCollarLength = LINELENGTH(NotchPt, TopNotch)
                Call Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)

                Call AddLineBP(NotchPt, P10)
                'TopNotch Point
                P0.X = P10.X + udtSetting.NotchPoint
                P0.Y = P10.Y
                If dRadians > 0 Then
                    Call LinePt(P10, P0, udtSetting.NotchPoint, dRadians, P0)
                End If

                Call AddLineBP(P10, P0)
                Call DrawTriangleMarking(P10)

                Call AddLineBP(P9, P0)

            Case 2
                dUCollarLength = LINELENGTH(NotchPt, TopNotch)
                Call Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)

                Call AddLineBP(NotchPt, P10)
                'TopNotch Point
                P0.X = P10.X + udtSetting.NotchPoint
                P0.Y = P10.Y
                If dRadians > 0 Then
                    Call LinePt(P10, P0, udtSetting.NotchPoint, dRadians, P0)
                End If
                ' Shape 2 curves the notch. P1 is taken NotchPoint - 0.25 toward P9 before P0
                ' itself moves NotchPoint toward P9, so the arc P10-P1-P0 bends through a point
                ' 0.25 short of its end.
                Call Locate(P0, P9, udtSetting.NotchPoint - 0.25, P1)
                Call Locate(P0, P9, udtSetting.NotchPoint, P0)

                Call AddArcBP(P10, P1, P0)
                Call DrawTriangleMarking(P10)

                Call AddLineBP(P9, P0)

        End Select

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(LAY_UCOLLAR, colUCollar, True)
        End If

        ' Aligns on CbNeckPt with a point CollarWidth away in Y, whereas NotchedUpperCollar aligns
        ' on CbStylePt.
        dpP0.X = CbNeckPt.X
        dpP0.Y = CbNeckPt.Y + udtSetting.CollarWidth
        Call AlignPieces(LAY_UCOLLAR, CbNeckPt, CbStylePt, CbNeckPt, dpP0)

        dpP0.X = CbStylePt.X + 1
        dpP0.Y = CbStylePt.Y - 0.25
        gsPieceName = "Notched Collar"
        Call DrawText(dpP0, LAY_UCOLLAR)

        dpP0.X = CbNeckPt.X + 0.25
        dpP0.Y = CbNeckPt.Y + (udtSetting.CollarWidth / 2)
        Call DrawPlaceOnFoldText(dpP0, gdRAngle)

        ' The finished collar is moved by the fixed offset (4, 3).
        dpP0.X = 4
        dpP0.Y = 3
        Call SeparatePieces(LAY_UCOLLAR, dpP0)

    End Sub
    ''' <summary>
    ''' Facing counterpart of SquareLapelNeckline. It uses the same facing-length choice as
    ''' LapelNecklineFacing and the same square notch and lapel, with CfNeckPt taking the
    ''' roll-bottom role, then adds facing edges, hem, label, seams, the upper collar and the back
    ''' facings.
    ''' </summary>
    Friend Sub SquareLapelNecklineFacing()

        gActiveCAD.SetLayer(-1, LAY_FRONTFACING)
        gActiveCAD.SetColor(-1, colFacingFront)

        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        Else
            Call BustCupAdjustment(BustAdj)
        End If

        ' The same hem-offset table as LapelNecklineFacing; FrontFinLength feeds
        ' DrawFrontFacingHemline below.
        Select Case giGarmentType
            Case 5
                Select Case udtStyle.UClosure
                    Case 1, 2, 15
                        FrontFinLength = -udtSetting.FinLength
                    Case Else
                        FrontFinLength = udtSetting.FacingWidth
                End Select
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Cropped", "Crop Top", "Box"
                        FrontFinLength = -udtSetting.Blousing
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 1, 2, 15
                                FrontFinLength = -udtSetting.FinLength
                                HemAllowance = udtSetting.HemWidth
                            Case Else
                                FrontFinLength = udtSetting.FacingWidth
                                HemAllowance = udtSetting.SeamAll
                        End Select
                End Select
        End Select

        Call GetExtensions(FExtension, BExtension)
        Call GetHip(FHip, BHip)

        ' CfNeckPt takes the roll-bottom role here and keeps this value in the module field after
        ' the routine returns.
        CfNeckPt.X = FExtension
        CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        ' Unlike SquareLapelNeckline, there is no raglan neck point here; the notch is always
        ' found from gdpFNeckPt.
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        Call Locate(gdpFShldPt, FNeckPt, LegLength + 1, P1)

        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth

        dpP2.X = -2
        dpP2.Y = udtMeas.Cf - udtSetting.NotchDepth

        Call FindInt(P1, dpP0, dpP1, dpP2, P2)
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - udtSetting.NotchDepth
        LegLength = LINELENGTH(P2, dpP1)
        Call Locate(P2, dpP1, LegLength + udtSetting.LapelWidth, TopNotch)
        dAngle = DEG2RAD(udtSetting.LapelAngle)
        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4)
        Call FindInt(TopNotch, P2, FNeckPt, P4, NotchPt)
        Call AddLineBP(FNeckPt, NotchPt)

        LegLength = LINELENGTH(NotchPt, TopNotch)
        LinePt(NotchPt, TopNotch, LegLength, dAngle, TopNotch)

        ' The lapel tip cases match SquareLapelNeckline, with CfNeckPt used where that routine
        ' uses dpRollBot.
        Select Case udtStyle.LapelShape
            Case 2
                Call Locate(TopNotch, NotchPt, 0.5, P0)
                Call Locate(TopNotch, NotchPt, 0.25, P1)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = CfNeckPt.X
                    dpP1.Y = CfNeckPt.Y + 0.5
                Else
                    dpP1.X = TopNotch.X + 0.03
                    dpP1.Y = TopNotch.Y - 0.5
                End If

                LocatePtArc(TopNotch, dpP1, CfNeckPt, 0.5, P4)
                Call AddArcBP(P0, P1, P4)
                Call AddLineBP(NotchPt, P0)
                Call AddLineBP(P4, CfNeckPt)

                LegLength = LINELENGTH(NotchPt, TopNotch)
                Call Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                Call DrawTriangleMarking(P10)

            Case Else
                Call AddLineBP(TopNotch, NotchPt)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = CfNeckPt.X
                    dpP1.Y = CfNeckPt.Y + 0.5
                    Call AddArcBP(TopNotch, dpP1, CfNeckPt)
                Else
                    dpP1.X = TopNotch.X + 0.03
                    dpP1.Y = TopNotch.Y - 0.5
                    Call AddArcBP(TopNotch, dpP1, CfNeckPt)
                End If

                LegLength = LINELENGTH(NotchPt, TopNotch)
                Call Locate(NotchPt, TopNotch, udtSetting.NotchWidth, P10)
                Call DrawTriangleMarking(P10)
        End Select

        ' The roll marking starts 1 along the lapel top from NotchPt and ends at CfNeckPt.
        Call Locate(NotchPt, TopNotch, 1, gdpRollLineTop)
        Call DrawMarkings(gdpRollLineTop, CfNeckPt)
        Call CircleMarking(NotchPt)

        'Facing

        If Not gbComboFacing Then
            Call Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, P0)
        Else
            Call Locate(gdpFNeckPt, gdpFShldPt, gdFShLth, P0)
        End If

        Call AddLineBP(gdpFNeckPt, P0)

        If gbComboFacing = True Then
            Select Case udtStyle.ArmholeType
                Case 11
                    Call ComboHalterArmholeFacingFront(LAY_FRONTFACING, colFacingFront)
                Case 10
                    Call ComboSheathSquareArmholeFacingFront(LAY_FRONTFACING, colFacingFront)
                Case Else
                    Call ComboSheathArmholeFacingFront(LAY_FRONTFACING, colFacingFront)
            End Select
        Else
            dpP1.X = -udtSetting.FacingWidth
            dpP1.Y = CfNeckPt.Y
            Call AddLineBP(dpP1, P0)
        End If

        Call DrawFrontFacingHemline(CfNeckPt, FrontFinLength)

        dpP0.X = -udtSetting.FacingWidth + 0.5
        dpP0.Y = CfNeckPt.Y + 1
        gsPieceName = "Notched Collar Facing"
        Call DrawText(dpP0, LAY_FRONTFACING)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(LAY_FRONTFACING, colFacingFront, True)
        End If

        ' Unless component flag 3 is set, NotchedUpperCollar drafts the collar and then the under
        ' collar.
        If Not giComponentFlag = 3 Then
            Call NotchedUpperCollar(BustAdj)
        End If

        Call BackNecklineFacings()

        If gbComboFacing = True Then

            dpP0.X = -3
            dpP0.Y = 0
            Call SeparatePieces(LAY_BACKFACING, dpP0)
        End If

    End Sub
    ''' <summary>
    ''' Draws a revere front neckline, which has no notch cut into the neck. The lapel starts at the
    ''' neck point itself, and the shape cases of LapelNeckline are reused with FNeckPt wherever
    ''' those use the roll top.
    ''' </summary>
    Friend Sub RevereNeckline(ByVal BustAdj As Double, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        Dim dRightAngle As Double = 2
        Dim dpSplitPt As Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Call GetExtensions(FExtension, BExtension)

        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        dAngle = DEG2RAD(udtSetting.LapelAngle)

        ' LapelPt starts LapelWidth past FExtension at neck height, then rotates about FNeckPt by
        ' LapelAngle; for example, FExtension 1 and LapelWidth 3 give (4, FNeckPt.Y) before
        ' rotation.
        LapelPt.X = FExtension + udtSetting.LapelWidth
        LapelPt.Y = FNeckPt.Y

        LegLength = LINELENGTH(FNeckPt, LapelPt)

        LinePt(FNeckPt, LapelPt, LegLength, dAngle, LapelPt)

        'locate the point to add the shape
        Call Locate(FNeckPt, LapelPt, udtSetting.NotchWidth, NotchPt)

        ' The roll marking runs from the neck point to the roll bottom; a revere gets no circle
        ' and no notch triangle.
        Call DrawMarkings(FNeckPt, dpRollBot)

        ' The shape cases match LapelNeckline, and the peaked style still raises LapelPt to
        ' NotchPt.Y + PeakDepth.
        Select Case udtStyle.LapelShape
            Case 2

                Select Case udtStyle.LapelStyle
                    Case 2

                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth

                        Call AddLineBP(FNeckPt, NotchPt)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        LegLength = LINELENGTH(NotchPt, LapelPt)
                        LocateMid(NotchPt, LapelPt, dpSplitPt)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2, P1)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2 + 0.25, P0)

                        Call AddLineBP(NotchPt, dpSplitPt)
                        Call AddArcBP(dpSplitPt, P1, P0)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = P0.X + 0.03
                            dpP1.Y = P0.Y - 0.5
                        End If

                        Call AddArcBP(P0, dpP1, dpRollBot)

                    Case Else
                        Locate(LapelPt, FNeckPt, dRightAngle, P0)

                        Locate(LapelPt, FNeckPt, dRightAngle - 0.25, P1)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        'locate Right angle up from end
                        Locate(LapelPt, dpRollBot, dRightAngle, P4)

                        'Add Arc connecting right angle to front edge
                        Call AddArcBP(P0, P1, P4)

                        Call AddLineBP(FNeckPt, P0)
                        Call AddLineBP(P4, dpRollBot)

                End Select
            Case Else
                Select Case udtStyle.LapelStyle
                    Case 2
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        Call AddLineBP(FNeckPt, NotchPt)
                        Call AddLineBP(LapelPt, NotchPt)
                    Case Else
                        Call AddLineBP(FNeckPt, LapelPt)
                End Select


                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                End If
        End Select

    End Sub
    ''' <summary>
    ''' Draws the facing for a revere neckline. It uses the same facing-length choice as the other
    ''' facings and the RevereNeckline outline, then adds facing edges, hem, label and the back
    ''' facings. Unlike the notched facings, it drafts no collar.
    ''' </summary>
    Friend Sub RevereNecklineFacing()

        Dim dRightAngle As Double = 2
        Dim dpSplitPt As Point2d

        gActiveCAD.SetLayer(-1, LAY_FRONTFACING)
        gActiveCAD.SetColor(-1, colFacingFront)

        ' Works on the module BustAdj field, zeroed when there are no front darts.
        If udtStyle.FDarts = 0 Then
            BustAdj = 0
        Else
            Call BustCupAdjustment(BustAdj)
        End If

        Select Case giGarmentType
            Case 5
                Select Case udtStyle.UClosure
                    Case 1, 2, 15
                        FrontFinLength = -udtSetting.FinLength
                    Case Else
                        FrontFinLength = udtSetting.FacingWidth
                End Select
            Case Else
                Select Case udtStyleText.UStyle
                    Case "Cropped", "Crop Top", "Box"
                        FrontFinLength = -udtSetting.Blousing
                    Case Else
                        Select Case udtStyle.UClosure
                            Case 1, 2, 15
                                FrontFinLength = -udtSetting.FinLength
                                HemAllowance = udtSetting.HemWidth
                            Case Else
                                FrontFinLength = udtSetting.FacingWidth
                                HemAllowance = udtSetting.SeamAll
                        End Select
                End Select
        End Select

        Call GetExtensions(FExtension, BExtension)

        Call GetHip(FHip, BHip)

        ' From here to the facing section the outline repeats RevereNeckline, so changes to one
        ' need copying to the other.
        dpRollBot.X = FExtension
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth + (BustAdj * 2)

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        dAngle = DEG2RAD(udtSetting.LapelAngle)

        LapelPt.X = FExtension + udtSetting.LapelWidth
        LapelPt.Y = FNeckPt.Y

        LegLength = LINELENGTH(FNeckPt, LapelPt)

        LinePt(FNeckPt, LapelPt, LegLength, dAngle, LapelPt)

        'locate the point to add the shape
        Call Locate(FNeckPt, LapelPt, udtSetting.NotchWidth, NotchPt)

        Call DrawMarkings(FNeckPt, dpRollBot)

        Select Case udtStyle.LapelShape
            Case 2

                Select Case udtStyle.LapelStyle
                    Case 2

                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth

                        Call AddLineBP(FNeckPt, NotchPt)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        LegLength = LINELENGTH(NotchPt, LapelPt)
                        LocateMid(NotchPt, LapelPt, dpSplitPt)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2, P1)
                        LocatePtArc(LapelPt, dpP1, dpRollBot, LegLength / 2 + 0.25, P0)

                        Call AddLineBP(NotchPt, dpSplitPt)
                        Call AddArcBP(dpSplitPt, P1, P0)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = P0.X + 0.03
                            dpP1.Y = P0.Y - 0.5
                        End If

                        Call AddArcBP(P0, dpP1, dpRollBot)

                    Case Else
                        Locate(LapelPt, FNeckPt, dRightAngle, P0)

                        Locate(LapelPt, FNeckPt, dRightAngle - 0.25, P1)

                        If udtStyle.UClosure = 2 Then
                            dpP1.X = dpRollBot.X
                            dpP1.Y = dpRollBot.Y + 0.5
                        Else
                            dpP1.X = LapelPt.X + 0.03
                            dpP1.Y = LapelPt.Y - 0.5
                        End If

                        'locate Right angle up from end
                        Locate(LapelPt, dpRollBot, dRightAngle, P4)

                        'Add Arc connecting right angle to front edge
                        Call AddArcBP(P0, P1, P4)

                        Call AddLineBP(FNeckPt, P0)
                        Call AddLineBP(P4, dpRollBot)

                End Select

            Case Else
                Select Case udtStyle.LapelStyle
                    Case 2
                        LapelPt.Y = NotchPt.Y + udtSetting.PeakDepth
                        Call AddLineBP(FNeckPt, NotchPt)
                        Call AddLineBP(LapelPt, NotchPt)
                    Case Else
                        Call AddLineBP(FNeckPt, LapelPt)
                End Select


                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                End If
        End Select

        'Facing

        If Not gbComboFacing Then
            ' The facing's shoulder end and inner edge follow the same combination-facing rules as
            ' LapelNecklineFacing.
            Call Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, P0)
        Else
            Call Locate(gdpFNeckPt, gdpFShldPt, gdFShLth, P0)
        End If

        Call AddLineBP(gdpFNeckPt, P0)

        If gbComboFacing = True Then
            Select Case udtStyle.ArmholeType
                Case 11
                    Call ComboHalterArmholeFacingFront(LAY_FRONTFACING, colFacingFront)
                Case 10
                    Call ComboSheathSquareArmholeFacingFront(LAY_FRONTFACING, colFacingFront)
                Case Else
                    Call ComboSheathArmholeFacingFront(LAY_FRONTFACING, colFacingFront)
            End Select
        Else
            dpP1.X = -udtSetting.FacingWidth
            dpP1.Y = CfNeckPt.Y
            Call AddLineBP(dpP1, P0)
        End If

        ' The hem is offset by the FrontFinLength chosen at the top of this routine.
        Call DrawFrontFacingHemline(CfNeckPt, FrontFinLength)

        dpP0.X = -udtSetting.FacingWidth + 0.5
        dpP0.Y = CfNeckPt.Y + 1
        gsPieceName = "Revere Collar Facing"
        Call DrawText(dpP0, LAY_FRONTFACING)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(LAY_FRONTFACING, colFacingFront, True)
        End If


        ' The back facings follow directly because no collar routine is called here.
        Call BackNecklineFacings()

        If gbComboFacing = True Then
            dpP0.X = -3
            dpP0.Y = 0
            Call SeparatePieces(LAY_BACKFACING, dpP0)
        End If

    End Sub
    ''' <summary>
    ''' Vest version of the notched lapel. The roll line and notch pivot are found as in
    ''' LapelNeckline, and the roll line and neck arc go on LAY_UFRONT. The roll line is then drawn
    ''' again on LAY_UCOLLAR with the lapel outline, label, seams and separation, so the collar
    ''' piece shares that edge with the front.
    ''' </summary>
    Friend Sub LapelVestNeckline()

        Dim lEHandle As Long = 0
        Dim dpFinStartPt As Point2d
        Dim dCollarOffset As Double = 0
        Dim dRightAngle As Double = 2

        'Lapel VEST Collar.
        gActiveCAD.SetLayer(-1, LAY_UFRONT)
        gActiveCAD.SetColor(-1, colUFront)

        Call GetExtensions(FExtension, BExtension)

        dpRollBot.X = FExtension
        ' There is no BustAdj term, so the roll bottom sits at Cf - FNeckDepth.
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        dCollarOffset = (udtSetting.CollarWidth / 2) - 0.25
        Locate(gdpFShldPt, FNeckPt, LegLength + dCollarOffset, dpFinStartPt)
        Locate(FNeckPt, gdpFShldPt, 0.25, dpMidNeck)
        LinePt(FNeckPt, dpMidNeck, 0.25, gdRAngle, dpMidNeck)

        dpP0.X = 0.0#
        dpP0.Y = udtMeas.Cf

        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf
        Call FindArcInt(dpRollBot, dpFinStartPt, dpP0, dpP1, FNeckPt, gdpRollLineTop, dpP0, lEHandle)

        Call Locate(gdpRollLineTop, dpRollBot, udtSetting.NotchDepth, gdpRollLineTop)

        dpP1.X = 0
        dpP1.Y = gdpRollLineTop.Y

        LegLength = LINELENGTH(gdpRollLineTop, dpP1)
        Call Locate(gdpRollLineTop, dpP1, LegLength + udtSetting.LapelWidth, LapelPt)
        dAngle = DEG2RAD(udtSetting.LapelAngle)

        LegLength = LINELENGTH(FNeckPt, gdpFShldPt)
        LinePt(FNeckPt, gdpFShldPt, LegLength, -gdRAngle, P4)
        Call FindInt(LapelPt, gdpRollLineTop, FNeckPt, P4, NotchPt)

        LegLength = LINELENGTH(NotchPt, LapelPt)
        LinePt(NotchPt, LapelPt, LegLength, dAngle, LapelPt)

        'FRONT PANEL

        Call AddLineBP(gdpRollLineTop, dpRollBot)
        ' The neck curve uses dpMidNeck computed above, with no raglan variant.
        Call AddArcBP(FNeckPt, dpMidNeck, gdpRollLineTop)

        'COLLAR PIECE Ufront Layer changed to colllar layer

        gActiveCAD.SetLayer(-1, LAY_UCOLLAR)
        ' From here on everything is drawn on the collar layer, starting with the roll line
        ' redrawn as that piece's inner edge.
        gActiveCAD.SetColor(-1, colUCollar)
        Call AddLineBP(gdpRollLineTop, dpRollBot)

        ' Only the rounded shape 2 and the straight shape exist here; LapelStyle is not read, so a
        ' vest lapel has no peak.
        Select Case udtStyle.LapelShape
            Case 2

                Locate(LapelPt, gdpRollLineTop, dRightAngle, P0)

                Locate(LapelPt, gdpRollLineTop, dRightAngle - 0.25, P1)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                End If

                'locate Right angle up from end
                Locate(LapelPt, dpRollBot, dRightAngle, P4)

                'Add Arc connecting right angle to front edge
                Call AddArcBP(P0, P1, P4)

                Call AddLineBP(gdpRollLineTop, P0)
                Call AddLineBP(P4, dpRollBot)

            Case Else

                Call AddLineBP(LapelPt, gdpRollLineTop)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                End If
        End Select

        ' The label sits at an offset of (1, -2) from the roll top.
        dpP0.X = gdpRollLineTop.X + 1
        dpP0.Y = gdpRollLineTop.Y - 2
        gsPieceName = "Collar"
        Call DrawText(dpP0, LAY_UCOLLAR)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(LAY_UCOLLAR, colUCollar, True)
        End If

        ' The collar piece is moved 5 in X, away from the front.
        dpP0.X = 5
        dpP0.Y = 0
        Call SeparatePieces(LAY_UCOLLAR, dpP0)

    End Sub
    ''' <summary>
    ''' Vest version of the revere lapel. LapelPt is built as in RevereNeckline without any bust
    ''' term, the front edge from the neck point to the roll bottom goes on LAY_UFRONT and again on
    ''' LAY_UCOLLAR, and then the rounded or straight lapel, label, seams and a shift of 5 in X
    ''' follow.
    ''' </summary>
    Friend Sub RevereVestNeckline()

        Dim dRightAngle As Double = 2

        gActiveCAD.SetLayer(-1, LAY_UFRONT)
        gActiveCAD.SetColor(-1, colUFront)

        Call GetExtensions(FExtension, BExtension)

        dpRollBot.X = FExtension
        ' As in the other vest routine, the roll bottom ignores bust adjustment.
        dpRollBot.Y = udtMeas.Cf - udtSetting.FNeckDepth

        FNeckPt.X = gdpFNeckPt.X
        FNeckPt.Y = gdpFNeckPt.Y

        dAngle = DEG2RAD(udtSetting.LapelAngle)

        LapelPt.X = FExtension + udtSetting.LapelWidth
        LapelPt.Y = FNeckPt.Y

        LegLength = LINELENGTH(FNeckPt, LapelPt)

        LinePt(FNeckPt, LapelPt, LegLength, dAngle, LapelPt)


        'Front Panel
        Call AddLineBP(FNeckPt, dpRollBot)

        'COLLAR PIECE as ufront changed to 116 Collar
        gActiveCAD.SetLayer(-1, LAY_UCOLLAR)
        gActiveCAD.SetColor(-1, colUCollar)

        ' This duplicate edge makes the collar piece a closed outline along the front edge it
        ' shares with the panel.
        Call AddLineBP(FNeckPt, dpRollBot)

        ' As with the notched vest, only the rounded shape 2 or a straight lapel is drawn, with no
        ' peak.
        Select Case udtStyle.LapelShape
            Case 2

                Locate(LapelPt, FNeckPt, dRightAngle, P0)

                Locate(LapelPt, FNeckPt, dRightAngle - 0.25, P1)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                End If

                'locate Right angle up from end
                Locate(LapelPt, dpRollBot, dRightAngle, P4)

                'Add Arc connecting right angle to front edge
                Call AddArcBP(P0, P1, P4)

                Call AddLineBP(FNeckPt, P0)
                Call AddLineBP(P4, dpRollBot)

            Case Else

                Call AddLineBP(FNeckPt, LapelPt)

                If udtStyle.UClosure = 2 Then
                    dpP1.X = dpRollBot.X
                    dpP1.Y = dpRollBot.Y + 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                Else
                    dpP1.X = LapelPt.X + 0.03
                    dpP1.Y = LapelPt.Y - 0.5
                    Call AddArcBP(LapelPt, dpP1, dpRollBot)
                End If
        End Select

        dpP0.X = gdpRollLineTop.X + 1
        dpP0.Y = gdpRollLineTop.Y - 2
        gsPieceName = "Collar"
        Call DrawText(dpP0, LAY_UCOLLAR)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(LAY_UCOLLAR, colUCollar, True)
        End If

        ' Shifts the collar layer 5 in X so it does not overlap the front panel.
        dpP0.X = 5
        dpP0.Y = 0
        Call SeparatePieces(LAY_UCOLLAR, dpP0)

    End Sub

End Module
