''' <summary>
''' Drafts flat pattern pieces for ancient and early-medieval garment styles onto a CAD drawing.
''' There is one Friend Sub per front or back piece, plus two gusset pieces. Each bodice method
''' selects a layer and colour on gActiveCAD, gets hem lengths and chest widths, draws the neckline
''' and copies the neck and shoulder globals into module fields. It then derives the underarm, wrist
''' and hem points and emits lines, arcs, markings, a label and optional seams on that layer. Front
''' pieces use layer 100 with centre front at X = 0 and the side toward negative X. Back pieces use
''' layer 104, mirrored about X = -gdBodyWidth, and are shifted left with SeparatePieces. All points
''' and lengths are shared module fields, and back pieces read gdFShLth, which in this module only
''' front pieces assign.
''' </summary>
Module modAncientStyles
    ''' <summary>
    ''' Module-level working points shared by every draft below. No method resets them, so any field
    ''' a method does not assign still holds what the previous draft wrote.
    ''' </summary>
    Dim FUDartPoint As modStructures.Point2d
    Dim BLDartPoint As New modStructures.Point2d
    Dim FLDartPoint As New modStructures.Point2d
    Dim BUDartPoint As New modStructures.Point2d

    Dim BArmDepth As New modStructures.Point2d
    Dim CfNeckPt As New modStructures.Point2d
    Dim CfHem As New modStructures.Point2d
    Dim CbHem As New modStructures.Point2d
    Dim FSideHem As New modStructures.Point2d
    Dim BSideHem As New modStructures.Point2d
    Dim SleeveTopPt As New modStructures.Point2d
    Dim FShldArmPt As New modStructures.Point2d

    Dim FMidNeck As New modStructures.Point2d
    Dim FMidChest As New modStructures.Point2d
    Dim FMidArm As New modStructures.Point2d
    Dim FLowerArm As New modStructures.Point2d
    Dim FArmDepth As New modStructures.Point2d

    Dim BMidNeck As New modStructures.Point2d
    Dim BMidChest As New modStructures.Point2d
    Dim BMidArm As New modStructures.Point2d
    Dim BLowerArm As New modStructures.Point2d

    Dim DartPt As New modStructures.Point2d

    Dim ArmscyeTop As New modStructures.Point2d
    Dim ArmscyeBottom As New modStructures.Point2d
    Dim ShoulderLeft As New modStructures.Point2d
    Dim ShoulderRight As New modStructures.Point2d
    Dim NeckPt As New modStructures.Point2d
    Dim ShoulderPt As New modStructures.Point2d

    Dim LArmMid As New modStructures.Point2d
    Dim UarmMid As New modStructures.Point2d
    Dim BSideWaist As New modStructures.Point2d
    Dim SideDartCenter As New modStructures.Point2d
    Dim SideDartPt As New modStructures.Point2d
    Dim WaistDartPt As New modStructures.Point2d
    Dim WaistDartCenter As New modStructures.Point2d
    Dim SideTop As New modStructures.Point2d
    Dim SideBottom As New modStructures.Point2d
    Dim WaistLeftDart As New modStructures.Point2d
    Dim WaistRightDart As New modStructures.Point2d
    Dim TopWristPt As New modStructures.Point2d
    Dim BottomWristPt As New modStructures.Point2d
    Dim BTopWristPt As New modStructures.Point2d
    Dim BBottomWristPt As New modStructures.Point2d
    Dim MidSideseam As New modStructures.Point2d

    Dim BHip As Double = 0.0#
    Dim BChest As Double = 0.0#
    Dim MidChest As New modStructures.Point2d
    Dim ShldNeck As New modStructures.Point2d
    Dim BShldArm As New modStructures.Point2d

    Dim FNeckSeam As New modStructures.Point2d
    Dim BNeckSeam As New modStructures.Point2d
    Dim FNeckSeam2 As New modStructures.Point2d
    Dim BNeckSeam2 As New modStructures.Point2d

    ''' <summary>
    ''' Scalars for the current draft. The four fin lengths are passed to GetSkirtFinLength at the
    ''' start of most pieces and then read as the Y of the hem line.
    ''' </summary>
    Dim HemAllowance As Double = 0
    Dim FrontFinLength As Double = 0
    Dim BackFinLength As Double = 0
    Dim SideFrontFinLength As Double = 0
    Dim SideBackFinLength As Double = 0

    ''' <summary>
    ''' Scratch points for label positions, arc second points and separation offsets. Each use
    ''' assigns X and Y before the call that reads them.
    ''' </summary>
    Dim dpP0 As New modStructures.Point2d
    Dim dpP1 As New modStructures.Point2d
    Dim dpP2 As New modStructures.Point2d
    ''' <summary>
    ''' Angle returned by INCHtoRAD for a flared side seam, used only when HemlineSweep is 2. The
    ''' front pieces pass it negated and the back pieces pass it as is, because the two pieces are
    ''' mirrored in X.
    ''' </summary>
    Dim dAngle As Double = 0

    Dim dpFirst As New modStructures.Point2d
    Dim dpSecond As New modStructures.Point2d

    Dim MidUnderarm As New modStructures.Point2d
    Dim MidShlth As New modStructures.Point2d
    Dim FChest As Double = 0.0#
    Dim Depth As Double = 0
    Dim FHip As Double = 0.0#
    Dim FSideWaist As New modStructures.Point2d
    ''' <summary>
    ''' General scratch points. P0 in particular serves as the armpit curve start, the godet marking
    ''' spot and a marking line end, so its value is only good until its next assignment.
    ''' </summary>
    Dim P0 As New modStructures.Point2d
    Dim P1 As New modStructures.Point2d
    Dim P2 As New modStructures.Point2d
    Dim P3 As New modStructures.Point2d
    Dim P4 As New modStructures.Point2d
    Dim P5 As New modStructures.Point2d
    Dim P6 As New modStructures.Point2d
    Dim P7 As New modStructures.Point2d
    Dim P8 As New modStructures.Point2d
    Dim Int1 As New modStructures.Point2d

    ''' <summary>
    ''' Length of the side seam segment that is rotated for flare. It is passed back to LinePt as
    ''' the length of the rotated seam.
    ''' </summary>
    Dim LegLength As Double = 0.0#
    ''' <summary>
    ''' Drafts a sheath front with the sleeve in one with the body. The outline runs neck to wrist
    ''' along the shoulder slope, down a vertical wrist edge, along a level underarm line to the
    ''' side, and down a side seam that flares by HemFlare at the hem.
    ''' </summary>
    Friend Sub EgyptianSheathFront()
        Try
            '* Egyptian Sheath Front

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' After this call FrontFinLength is used as the hem Y at both centre front and the
            ' side.
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            ' FChest supplies the side X, measured from centre front at X = 0.
            GetFrontChestHipStraight(FChest, FHip)

            ' Neckline 
            DrawNecklineFront(0, FrontFinLength, 0, 100, colUFront)

            ' NeckPt and ShoulderPt are copied only after DrawNecklineFront has run, so they match
            ' the neckline just drawn.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The underarm level sits half of (Bicep + 2) below the shoulder. For example,
            ' ShoulderPt.Y 16 and Bicep 12 give 16 - 7 = 9, and an Armdrop of 1 then puts
            ' FArmDepth at Y 8.
            Depth = ShoulderPt.Y - ((udtMeas.Bicep + 2) / 2)

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            ' The side lies at negative X, so subtracting HemFlare widens the hem. For example, a
            ' side at -10 with HemFlare 2 gives a side hem at -12.
            FSideHem.X = FArmDepth.X - udtSetting.HemFlare
            FSideHem.Y = FrontFinLength

            CfHem.X = 0.0#
            CfHem.Y = FrontFinLength

            ' gdFShLth captures the neck-to-shoulder length before ShoulderPt is moved. The back
            ' pieces reuse this global rather than measuring their own shoulder.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            ' TopWristPt lies in the neck-to-shoulder direction at shoulder length plus
            ' SleeveLength plus 6. For example, 5 + 20 + 6 puts it 31 from the neck.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)

            ' The wrist edge drops vertically from the top wrist point to underarm height, so the
            ' underarm line that follows is level.
            BottomWristPt.X = TopWristPt.X
            BottomWristPt.Y = FArmDepth.Y

            AddLineBP(NeckPt, TopWristPt)
            ' ShoulderPt is re-placed on the drawn neck-to-wrist line at the original shoulder
            ' length, so the filled rectangle marks the shoulder on that line.
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)
            ' The wrist edge is half the sleeve opening, so its length is doubled. For example, a
            ' top wrist at Y 14 over an underarm at Y 8 gives 6, stored as 12.
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            AddLineBP(BottomWristPt, FArmDepth)

            AddLineBP(FArmDepth, FSideHem)

            AddLineBP(CfHem, FSideHem)

            ' The label sits 4 inward from the underarm corner, toward centre front.
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            ' Seam allowance is added only when SeamAll is positive; zero or a negative value
            ' leaves just the cut lines.
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts the sheath back on layer 104 as a mirror of the front, then shifts the whole layer
    ''' left so it does not overlap the front.
    ''' </summary>
    Friend Sub EgyptianSheathBack()
        Try
            '* Egyptian Skirt back

            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            ' BChest is measured from the back centre at X = -gdBodyWidth, so the back side lands
            ' at -(gdBodyWidth - BChest). For example, gdBodyWidth 40 and BChest 10 put the side
            ' at -30 and centre back at -40.
            GetBackChestHipStraight(BChest, BHip)

            ' Neckline 
            DrawNecklineBack(BackFinLength, 104, colUBack)

            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2

            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - udtSetting.Armdrop

            ' The flare is added here because the back side seam opens toward positive X, away
            ' from centre back.
            BSideHem.X = BArmDepth.X + udtSetting.HemFlare
            BSideHem.Y = BackFinLength

            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength

            ' Uses gdFShLth as the last front draft left it, not this piece's own shoulder.
            ' Drafting the front first therefore gives both pieces the same neck-to-wrist length.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)

            BottomWristPt.X = TopWristPt.X
            BottomWristPt.Y = BArmDepth.Y

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            AddLineBP(BottomWristPt, BArmDepth)

            AddLineBP(BArmDepth, BSideHem)

            AddLineBP(CbHem, BSideHem)

            ' The label sits 2 in from centre back at underarm height.
            dpP0.X = CbHem.X + 2#
            dpP0.Y = BArmDepth.Y
            gsPieceName = "Back"
            Call DrawText(dpP0, 104)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(104, colUBack, True)
            End If

            ' Shifts layer 104 left by twice (SleeveLength + 8); for example, SleeveLength 20
            ' moves it by -56. gdBackXOffset records that shift.
            dpP0.X = -((udtSetting.SleeveLength + 8) * 2)
            dpP0.Y = 0
            Call SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts a single front-and-back piece: a level shoulder line from the neck, a vertical side
    ''' down to 6 above the hem, a rounded corner about 6 across, and a hem line back to centre
    ''' front.
    ''' </summary>
    Friend Sub KalasirisFront()
        ' TfrontArm is the horizontal span from the neck point to the shoulder edge. FrontDrop is
        ' the point 12 below the neck where the vertical side is split.
        Dim TfrontArm As Double = 0
        Dim FrontDrop As Double = 0
        Try
            '* Kalasiras Front
            '* Skirt length will be drawn in the process of drafting the dress.

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontChestHipStraight(FChest, FHip)

            ' The widths grow by gdShWrist before being published in gdFrontChest, gdFrontWaist
            ' and gdFrontHip. The waist is given the chest value, so code reading it sees no waist
            ' shaping.
            FChest = FChest + gdShWrist
            FHip = FHip + gdShWrist
            gdFrontChest = FChest
            gdFrontWaist = FChest
            gdFrontHip = FHip

            FrontDrop = 12.0#
            ' For example, FChest 10 plus gdShWrist 2 gives 12, and NeckWidth 3 leaves TfrontArm =
            ' 12 - 2.5 - 3 = 6.5.
            TfrontArm = FChest - 2.5 - udtSetting.NeckWidth
            ' trimm front 2 1/2" from chest and 2 1/2" from each side of the neckline.
            HemAllowance = udtSetting.SeamAll

            '  Neckline 
            DrawNecklineFront(0, FrontFinLength, 0, 100, colUFront)

            ' The shoulder global is overwritten rather than read. It is placed level with the
            ' neck point, TfrontArm toward the side, replacing whatever gdpFShldPt held.
            gdpFShldPt.X = gdpFNeckPt.X - TfrontArm
            gdpFShldPt.Y = gdpFNeckPt.Y
            AddLineBP(gdpFNeckPt, gdpFShldPt)

            ' The side is drawn in two vertical pieces meeting 12 below the neck point. Both share
            ' one X, so together they form a single straight edge.
            dpP1.X = gdpFNeckPt.X - TfrontArm
            dpP1.Y = gdpFNeckPt.Y - FrontDrop
            AddLineBP(gdpFShldPt, dpP1)  ' Shoulder to shortest length

            dpP0.X = gdpFNeckPt.X - TfrontArm
            dpP0.Y = gdpFNeckPt.Y - FrontDrop
            dpP1.X = gdpFNeckPt.X - TfrontArm
            ' The straight side stops 6 above the hem so the corner arc can take over from that
            ' point.
            dpP1.Y = FrontFinLength + 6
            AddLineBP(dpP0, dpP1)

            ' The corner arc starts at the bottom of the side and is given a second point 0.25
            ' lower on the same vertical. It ends on the hem 6 toward centre front.
            dpP0.X = gdpFNeckPt.X - TfrontArm
            dpP0.Y = FrontFinLength + 6#
            dpP1.X = gdpFNeckPt.X - TfrontArm
            dpP1.Y = FrontFinLength + 5.75
            dpP2.X = gdpFNeckPt.X - TfrontArm + 6#
            dpP2.Y = FrontFinLength
            AddArcBP(dpP0, dpP1, dpP2)

            ' The hem runs from the end of the corner arc to centre front at X = 0.
            dpP0.X = gdpFNeckPt.X - TfrontArm + 6#
            dpP0.Y = FrontFinLength
            dpP1.X = 0.0#
            dpP1.Y = FrontFinLength
            AddLineBP(dpP0, dpP1)

            ' The label goes at X -4, Y 12, a fixed position that does not follow the neck point.
            dpP0.X = -4#
            dpP0.Y = FrontDrop
            gsPieceName = "Front and Back"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the dalmatic front-and-back piece. It has a shoulder-sloped sleeve, an angled wrist
    ''' sized from SleeveHemCir, a straight or flared side, and vertical marking lines near the neck
    ''' and across the sleeve.
    ''' </summary>
    Friend Sub RomanDalmaticFront()
        Try
            '* Roman dalmatic front

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontChestHipStraight(FChest, FHip)

            ' Neckline 
            DrawNecklineFront(0, FrontFinLength, 0, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideWaist.X = -(FHip - 0.75)
            FSideWaist.Y = 0

            ' The side hem starts straight below the underarm corner; HemlineSweep 2 rotates it
            ' further down.
            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0.0#
            CfHem.Y = FrontFinLength

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)

            ' BottomWristPt is first set SleeveHemCir / 2 from the wrist back toward the neck.
            ' LinePt then turns that direction by -gdRAngle with the same length argument. For
            ' example, SleeveHemCir 14 gives an edge of 7 and gdFinWrist of 14 when LinePt keeps
            ' that distance.
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            AddLineBP(BottomWristPt, FArmDepth)

            ' Flare rotates the side seam about the underarm corner by the angle for HemFlare,
            ' keeping LegLength. The end is then snapped back to the hem Y so the hem stays level
            ' with centre front.
            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FArmDepth, FSideHem)
                dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
                LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
                FSideHem.Y = CfHem.Y
            End If
            AddLineBP(FArmDepth, FSideHem)

            ' For godets, a filled circle marks the point GodetHeight up the side seam from the
            ' hem.
            If udtStyle.HemlineSweep = 4 Then
                Locate(FSideHem, FArmDepth, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If

            AddLineBP(CfHem, FSideHem)

            ' Two marking lines run from shoulder height down to the hem, at 1 and 2 toward the
            ' side from the neck point.
            P0.X = NeckPt.X - 1.0#
            P0.Y = ShoulderPt.Y
            P1.X = P0.X
            P1.Y = CfHem.Y
            Call DrawMarkings(P0, P1)

            P0.X = NeckPt.X - 2.0#
            P0.Y = ShoulderPt.Y
            P1.X = P0.X
            P1.Y = CfHem.Y
            Call DrawMarkings(P0, P1)

            ' Two more marking lines cross the sleeve at 4 and 5 along the underarm from the
            ' wrist. Each one reaches up to the level of the top wrist point.
            Locate(BottomWristPt, FArmDepth, 4, P0)
            dpP0.X = P0.X
            dpP0.Y = TopWristPt.Y
            Call DrawMarkings(dpP0, P0)

            Locate(BottomWristPt, FArmDepth, 5, P0)
            dpP0.X = P0.X
            dpP0.Y = TopWristPt.Y
            Call DrawMarkings(dpP0, P0)

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front and Back"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Back of the dalmatic on layer 104, mirroring the front. The wrist and flare rotations use
    ''' +gdRAngle and +dAngle, and the markings sit at +X, because the back opens the other way.
    ''' </summary>
    Friend Sub RomanDalmaticBack()
        Try
            '* Roman dalmatic back

            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetBackChestHipStraight(BChest, BHip)

            ' Neckline 
            DrawNecklineBack(BackFinLength, 104, colUBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2

            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - udtSetting.Armdrop

            BSideHem.X = BArmDepth.X
            BSideHem.Y = BackFinLength

            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength

            ' As in the other back pieces, the sleeve length rests on gdFShLth from the front
            ' draft.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)

            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            AddLineBP(BottomWristPt, BArmDepth)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(BArmDepth, BSideHem)
                dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
                LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
                BSideHem.Y = CbHem.Y
            End If
            AddLineBP(BArmDepth, BSideHem)

            If udtStyle.HemlineSweep = 4 Then
                Locate(BSideHem, BArmDepth, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If

            AddLineBP(CbHem, BSideHem)

            ' Markings at +1 and +2 from the back neck point mirror the front's -1 and -2.
            P0.X = NeckPt.X + 1.0#
            P0.Y = ShoulderPt.Y
            P1.X = P0.X
            P1.Y = CbHem.Y
            Call DrawMarkings(P0, P1)

            P0.X = NeckPt.X + 2.0#
            P0.Y = ShoulderPt.Y
            P1.X = P0.X
            P1.Y = CbHem.Y
            Call DrawMarkings(P0, P1)

            Locate(BottomWristPt, BArmDepth, 4, P0)
            dpP0.X = P0.X
            dpP0.Y = TopWristPt.Y
            Call DrawMarkings(dpP0, P0)

            Locate(BottomWristPt, BArmDepth, 5, P0)
            dpP0.X = P0.X
            dpP0.Y = TopWristPt.Y
            Call DrawMarkings(dpP0, P0)

            dpP0.X = CbHem.X + 3.0#
            dpP0.Y = BArmDepth.Y
            gsPieceName = "Back"
            Call DrawText(dpP0, 104)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(104, colUBack, True)
            End If

            ' The same left shift as the sheath back, recorded in gdBackXOffset.
            dpP0.X = -((udtSetting.SleeveLength + 8) * 2)
            dpP0.Y = 0
            Call SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Romanesque gown front. It is built like the sheath front but has a vertical side unless
    ''' HemlineSweep is 2, in which case the side flares and the hem becomes an arc.
    ''' </summary>
    Friend Sub RomanesqueGownFront()
        Try
            '* Romansque Gown Front

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontChestHipStraight(FChest, FHip)

            ' Neckline 
            DrawNecklineFront(0, FrontFinLength, 0, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0.0#
            CfHem.Y = FrontFinLength

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)

            BottomWristPt.X = TopWristPt.X
            BottomWristPt.Y = FArmDepth.Y

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            AddLineBP(BottomWristPt, FArmDepth)

            ' Unlike the dalmatic, the rotated side hem keeps the Y that LinePt produced, and the
            ' hem arc below joins centre front to it.
            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FArmDepth, FSideHem)
                dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
                LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            End If
            AddLineBP(FArmDepth, FSideHem)

            If udtStyle.HemlineSweep = 4 Then
                Locate(FSideHem, FArmDepth, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If

            ' The arc's second point sits 0.25 toward the side from centre front at hem level. Any
            ' HemlineSweep other than 2 gets a straight hem.
            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CfHem, dpP1, FSideHem)
            Else
                AddLineBP(CfHem, FSideHem)
            End If

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front and Back"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Romanesque gown back, mirroring the front: flare uses +dAngle and the hem arc point sits
    ''' 0.25 from centre back toward the side.
    ''' </summary>
    Friend Sub RomanesqueGownBack()
        Try
            '* Romansque Gown Back

            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetBackChestHipStraight(BChest, BHip)
            ' Neckline 
            DrawNecklineBack(BackFinLength, 104, colUBack)

            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2

            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - udtSetting.Armdrop

            BSideHem.X = BArmDepth.X
            BSideHem.Y = BackFinLength

            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength

            ' The wrist is placed using the front's gdFShLth, as in every back piece here.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)

            BottomWristPt.X = TopWristPt.X
            BottomWristPt.Y = BArmDepth.Y

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            AddLineBP(BottomWristPt, BArmDepth)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(BArmDepth, BSideHem)
                dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
                LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
            End If
            AddLineBP(BArmDepth, BSideHem)

            If udtStyle.HemlineSweep = 4 Then
                Locate(BSideHem, BArmDepth, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If

            ' This is +0.25 because the back side lies at greater X than centre back.
            dpP1.X = CbHem.X + 0.25
            dpP1.Y = CbHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CbHem, dpP1, BSideHem)
            Else
                AddLineBP(CbHem, BSideHem)
            End If

            dpP0.X = CbHem.X + 2.0#
            dpP0.Y = BArmDepth.Y
            gsPieceName = "Back"
            DrawText(dpP0, 104)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(104, colUBack, True)
            End If

            ' The back layer is shifted clear of the front, and gdBackXOffset keeps the offset.
            dpP0.X = -((udtSetting.SleeveLength + 8) * 2)
            dpP0.Y = 0
            Call SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stola front with the underarm lowered a further 2 and a curved armpit. Two arcs join the
    ''' wrist bottom to the side seam in place of a straight underarm line.
    ''' </summary>
    Friend Sub ByzantineStolaFront()
        Try
            '* Byzantinian Stola Front

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontChestHipStraight(FChest, FHip)

            ' Neckline 
            DrawNecklineFront(0, FrontFinLength, 0, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2

            FArmDepth.X = -FChest
            ' The extra -2 lowers the underarm. For example, Depth 9 and Armdrop 1 give Y 6
            ' instead of 8.
            FArmDepth.Y = Depth - udtSetting.Armdrop - 2

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0.0#
            CfHem.Y = FrontFinLength

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            ' P0 sits 2 toward the sleeve and 1 above the underarm corner. The first arc runs from
            ' P0 to FArmDepth, with P2 0.25 above the corner as its second point.
            P0.X = FArmDepth.X - 2
            P0.Y = FArmDepth.Y + 1
            P2.X = FArmDepth.X
            P2.Y = FArmDepth.Y + 0.25
            AddArcBP(P0, P2, FArmDepth)

            ' The second arc runs from the wrist bottom to P0, with a second point 0.25 toward
            ' centre front of the wrist. P0 must already be set, so these two arcs stay in this
            ' order after P0 is assigned.
            dpP0.X = BottomWristPt.X + 0.25
            dpP0.Y = BottomWristPt.Y
            AddArcBP(BottomWristPt, dpP0, P0)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FArmDepth, FSideHem)
                dAngle = INCHtoRAD(FArmDepth, FSideHem, udtSetting.HemFlare)
                LinePt(FArmDepth, FSideHem, LegLength, -dAngle, FSideHem)
            End If
            AddLineBP(FArmDepth, FSideHem)

            If udtStyle.HemlineSweep = 4 Then
                ' P0 is reused here only after both armpit arcs have read it.
                Locate(FSideHem, FArmDepth, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If

            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CfHem, dpP1, FSideHem)
            Else
                AddLineBP(CfHem, FSideHem)
            End If

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front and Back"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Stola back on layer 104, mirroring the front's lowered underarm, armpit arcs and rotations.
    ''' </summary>
    Friend Sub ByzantineStolaBack()
        Try
            '* Byzantinian Stola Back

            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetBackChestHipStraight(BChest, BHip)

            ' Neckline 
            DrawNecklineBack(BackFinLength, 104, colUBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2

            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - udtSetting.Armdrop - 2

            BSideHem.X = BArmDepth.X
            BSideHem.Y = BackFinLength

            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            ' P0 is +2 in X here because the back sleeve extends toward positive X.
            P0.X = BArmDepth.X + 2
            P0.Y = BArmDepth.Y + 1
            P2.X = BArmDepth.X
            P2.Y = BArmDepth.Y + 0.25
            AddArcBP(P0, P2, BArmDepth)

            ' Mirrors the front's +0.25 offset for the arc's second point.
            dpP0.X = BottomWristPt.X - 0.25
            dpP0.Y = BottomWristPt.Y
            AddArcBP(BottomWristPt, dpP0, P0)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(BArmDepth, BSideHem)
                dAngle = INCHtoRAD(BArmDepth, BSideHem, udtSetting.HemFlare)
                LinePt(BArmDepth, BSideHem, LegLength, dAngle, BSideHem)
            End If
            AddLineBP(BArmDepth, BSideHem)

            If udtStyle.HemlineSweep = 4 Then
                Locate(BSideHem, BArmDepth, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If

            dpP1.X = CbHem.X + 0.25
            dpP1.Y = CbHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CbHem, dpP1, BSideHem)
            Else
                AddLineBP(CbHem, BSideHem)
            End If

            dpP0.X = CbHem.X + 3.0#
            dpP0.Y = BArmDepth.Y
            gsPieceName = "Back"
            Call DrawText(dpP0, 104)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(104, colUBack, True)
            End If

            ' Shifts the back layer left, and gdBackXOffset keeps the offset.
            dpP0.X = -((udtSetting.SleeveLength + 8) * 2)
            dpP0.Y = 0
            Call SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Tunic front that takes its hem directly from udtSetting.FinLength. The side seam is split at
    ''' the waist, so any flare starts at the waist rather than at the underarm.
    ''' </summary>
    Friend Sub ElevenTunicFront()
        Try
            '* Eleventh Century Tunic Front
            '* NOT USED 1/31/15
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            GetFrontChestHipStraight(FChest, FHip)

            ' The hem Y is the negated FinLength, so FinLength 30 puts the hem at Y -30, below the
            ' waist line at Y 0.
            FrontFinLength = -udtSetting.FinLength
            BackFinLength = -udtSetting.FinLength

            DrawNecklineFront(0, FrontFinLength, 0, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The extra -1 here, plus the -2 below, lowers the underarm. For example, ShoulderPt.Y
            ' 16, Bicep 12 and Armdrop 1 give Depth 8 and FArmDepth.Y 5.
            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2 - 1

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop - 2

            ' The waist point is at Y 0 straight below the underarm. The upper side stays vertical
            ' and only the lower segment can flare.
            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0.0#
            CfHem.Y = FrontFinLength

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, -gdRAngle, BottomWristPt)

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            P0.X = FArmDepth.X - 2
            P0.Y = FArmDepth.Y + 1
            P2.X = FArmDepth.X
            P2.Y = FArmDepth.Y + 0.25
            AddArcBP(P0, P2, FArmDepth)

            dpP0.X = BottomWristPt.X + 0.25
            dpP0.Y = BottomWristPt.Y
            AddArcBP(BottomWristPt, dpP0, P0)

            AddLineBP(FArmDepth, FSideWaist)
            ' Flare pivots at the waist point, so LegLength is the waist-to-hem span.
            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FSideWaist, FSideHem)
                dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
                LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
            End If
            AddLineBP(FSideWaist, FSideHem)

            If udtStyle.HemlineSweep = 4 Then
                Locate(FSideHem, FSideWaist, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If

            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CfHem, dpP1, FSideHem)
            Else
                AddLineBP(CfHem, FSideHem)
            End If

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

            ' gdBackXOffset is given -15 here; a back draft that calls SeparatePieces replaces it
            ' with its own shift.
            gdBackXOffset = -15.0#
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Tunic back on layer 104, mirroring the front's waist split, armpit arcs and flare direction.
    ''' </summary>
    Friend Sub ElevenTunicBack()
        Try
            '* Eleventh Century Tunic Back
            '* NOT USED 1/31/15
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            GetBackChestHipStraight(BChest, BHip)

            ' Both fin lengths come from FinLength here rather than from GetSkirtFinLength.
            FrontFinLength = -udtSetting.FinLength
            BackFinLength = -udtSetting.FinLength

            DrawNecklineBack(BackFinLength, 104, colUBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            Depth = ShoulderPt.Y - (udtMeas.Bicep + 2) / 2 - 1

            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - udtSetting.Armdrop - 2

            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = 0

            BSideHem.X = BArmDepth.X
            BSideHem.Y = BackFinLength

            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength

            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)
            Locate(TopWristPt, NeckPt, udtSetting.SleeveHemCir / 2, BottomWristPt)
            LinePt(TopWristPt, BottomWristPt, udtSetting.SleeveHemCir / 2, gdRAngle, BottomWristPt)

            AddLineBP(NeckPt, TopWristPt)
            Locate(NeckPt, TopWristPt, gdFShLth, ShoulderPt)
            FilledRectangleMarking(ShoulderPt)

            AddLineBP(TopWristPt, BottomWristPt)
            gdFinWrist = LINELENGTH(TopWristPt, BottomWristPt) * 2

            P0.X = BArmDepth.X + 2
            P0.Y = BArmDepth.Y + 1
            P2.X = BArmDepth.X
            P2.Y = BArmDepth.Y + 0.25
            AddArcBP(P0, P2, BArmDepth)

            dpP0.X = BottomWristPt.X - 0.25
            dpP0.Y = BottomWristPt.Y
            AddArcBP(BottomWristPt, dpP0, P0)

            AddLineBP(BArmDepth, BSideWaist)
            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(BSideWaist, BSideHem)
                dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
                LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
            End If
            AddLineBP(BSideWaist, BSideHem)

            If udtStyle.HemlineSweep = 4 Then
                Locate(BSideHem, BSideWaist, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If

            dpP1.X = CbHem.X + 0.25
            dpP1.Y = CbHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CbHem, dpP1, BSideHem)
            Else
                AddLineBP(CbHem, BSideHem)
            End If

            dpP0.X = CbHem.X + 3
            dpP0.Y = BArmDepth.Y
            gsPieceName = "Back"
            Call DrawText(dpP0, 104)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(104, colUBack, True)
            End If

            ' The -15 is replaced by the SeparatePieces offset below, unless an exception stops
            ' the draft first.
            gdBackXOffset = -15.0#
            dpP0.X = -((udtSetting.SleeveLength + 8) * 2)
            dpP0.Y = 0
            Call SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gown front whose underarm height comes from udtMeas.Cf rather than from the shoulder. Its
    ''' sleeve is drawn by a routine chosen through SleeveSeam and DolmanSleeveStyle.
    ''' </summary>
    Friend Sub ElevenGownFront()
        Try
            '* Eleventh Century Gown Front

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetFrontChestHipStraight(FChest, FHip)

            ''Armhole depth above waist 
            Depth = udtMeas.Cf / 3 * 2

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth - udtSetting.Armdrop - 2

            FSideWaist.X = FArmDepth.X
            FSideWaist.Y = 0

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            CfHem.X = 0.0#
            CfHem.Y = FrontFinLength

            ' Neckline 
            DrawNecklineFront(0, FrontFinLength, 0, 100, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)
            ' BottomWristPt hangs half the sleeve hem circumference straight below the top wrist
            ' point.
            BottomWristPt.X = TopWristPt.X
            BottomWristPt.Y = TopWristPt.Y - udtSetting.SleeveHemCir / 2

            ' FShldArmPt takes the side's X at the top wrist height. The line from the neck to it
            ' forms the body's shoulder edge.
            FShldArmPt.X = FArmDepth.X
            FShldArmPt.Y = TopWristPt.Y

            AddLineBP(NeckPt, FShldArmPt)

            ' Only SleeveSeam 8 or 9 draws the vertical edge from the shoulder corner to the
            ' underarm, with a rectangle marking and gdFArmLength set to that span. Other values
            ' draw no such edge here.
            Select Case udtStyle.SleeveSeam
                Case 8, 9    ' Sleeve And bodice
                    '' Draw shoulder line if sleeve and bodice together
                    AddLineBP(FShldArmPt, FArmDepth)
                    RectangleMarking(FArmDepth)
                    gdFArmLength = LINELENGTH(FShldArmPt, FArmDepth)
            End Select

            AddLineBP(FArmDepth, FSideWaist)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(FSideWaist, FSideHem)
                dAngle = INCHtoRAD(FSideWaist, FSideHem, udtSetting.HemFlare)
                LinePt(FSideWaist, FSideHem, LegLength, -dAngle, FSideHem)
            End If
            AddLineBP(FSideWaist, FSideHem)

            If udtStyle.HemlineSweep = 4 Then
                Locate(FSideHem, FSideWaist, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If

            dpP1.X = CfHem.X - 0.25
            dpP1.Y = CfHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CfHem, dpP1, FSideHem)
            Else
                AddLineBP(CfHem, FSideHem)
            End If

            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)
            ' SleeveSeam 7 draws the sleeve on the front layer in the front colour; any other
            ' value puts it on layer 119 in colSleeve. A DolmanSleeveStyle outside 1 to 5 draws no
            ' sleeve.
            Select Case udtStyle.SleeveSeam
                Case 7
                    Select Case udtStyle.DolmanSleeveStyle
                        Case 1
                            ElevenGownSleeve1(FShldArmPt, TopWristPt, FArmDepth, 100, colUFront)
                        Case 2
                            DolmanSleeve2(FShldArmPt, TopWristPt, FArmDepth, 100, colUFront)
                        Case 3
                            DolmanSleeve3(FShldArmPt, TopWristPt, FArmDepth, 100, colUFront)
                        Case 4
                            DolmanSleeve4(FShldArmPt, TopWristPt, FArmDepth, 100, colUFront)
                        Case 5
                            DolmanSleeve5(FShldArmPt, TopWristPt, FArmDepth, 100, colUFront)
                    End Select
                Case Else
                    Select Case udtStyle.DolmanSleeveStyle
                        Case 1
                            ElevenGownSleeve1(FShldArmPt, TopWristPt, FArmDepth, 119, colSleeve)
                        Case 2
                            DolmanSleeve2(FShldArmPt, TopWristPt, FArmDepth, 119, colSleeve)
                        Case 3
                            DolmanSleeve3(FShldArmPt, TopWristPt, FArmDepth, 119, colSleeve)
                        Case 4
                            DolmanSleeve4(FShldArmPt, TopWristPt, FArmDepth, 119, colSleeve)
                        Case 5
                            DolmanSleeve5(FShldArmPt, TopWristPt, FArmDepth, 119, colSleeve)
                    End Select
            End Select

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

            ' gdBackXOffset gets -15 until a back draft sets its own shift.
            gdBackXOffset = -15.0#
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Gown back on layer 104, mirroring the front. FShldArmPt is reused for the back shoulder
    ''' corner, and gdFShLth is read as the front draft left it.
    ''' </summary>
    Friend Sub ElevenGownBack()
        Try
            '* Eleventh Century Gown Back
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            Call GetSkirtFinLength(FrontFinLength, BackFinLength, SideFrontFinLength, SideBackFinLength)
            GetBackChestHipStraight(BChest, BHip)

            ''Armhole depth above waist 
            Depth = udtMeas.Cf / 3 * 2
            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = Depth - udtSetting.Armdrop - 2

            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = 0

            BSideHem.X = BArmDepth.X
            BSideHem.Y = BackFinLength

            CbHem.X = -gdBodyWidth
            CbHem.Y = BackFinLength

            ' Neckline 
            DrawNecklineBack(BackFinLength, 104, colUBack)
            NeckPt.X = gdpBNeckPt.X
            NeckPt.Y = gdpBNeckPt.Y
            ShoulderPt.X = gdpBShldPt.X
            ShoulderPt.Y = gdpBShldPt.Y

            ' The sleeve top length again comes from the front's gdFShLth.
            Locate(NeckPt, ShoulderPt, udtSetting.SleeveLength + 6.0# + gdFShLth, TopWristPt)
            BottomWristPt.X = TopWristPt.X
            BottomWristPt.Y = TopWristPt.Y - udtSetting.SleeveHemCir / 2

            FShldArmPt.X = BArmDepth.X
            FShldArmPt.Y = TopWristPt.Y

            AddLineBP(NeckPt, FShldArmPt)

            ' gdFArmLength is not set in this branch, so it keeps the value from the front draft.
            Select Case udtStyle.SleeveSeam
                Case 8, 9 ' Sleeve And bodice
                    AddLineBP(FShldArmPt, BArmDepth)
                    RectangleMarking(BArmDepth)                    '' Draw shoulder line if sleeve and bodice together
            End Select

            AddLineBP(BArmDepth, BSideWaist)

            If udtStyle.HemlineSweep = 2 Then
                LegLength = LINELENGTH(BSideWaist, BSideHem)
                dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
                LinePt(BSideWaist, BSideHem, LegLength, dAngle, BSideHem)
            End If
            AddLineBP(BSideWaist, BSideHem)

            If udtStyle.HemlineSweep = 4 Then
                Locate(BSideHem, BSideWaist, udtSetting.GodetHeight, P0)
                FilledCircleMarking(P0)
            End If

            dpP1.X = CbHem.X + 0.25
            dpP1.Y = CbHem.Y
            If udtStyle.HemlineSweep = 2 Then
                AddArcBP(CbHem, dpP1, BSideHem)
            Else
                AddLineBP(CbHem, BSideHem)
            End If

            dpP0.X = CbHem.X + 3.0#
            dpP0.Y = BArmDepth.Y
            gsPieceName = "Back"
            Call DrawText(dpP0, 104)
            ' Only SleeveSeam 7 with styles 1 to 5 draws a sleeve on the back layer.
            Select Case udtStyle.SleeveSeam
                Case 7
                    Select Case udtStyle.DolmanSleeveStyle
                        Case 1
                            ElevenGownSleeve1(FShldArmPt, TopWristPt, BArmDepth, 104, colUBack)
                        Case 2
                            DolmanSleeve2(FShldArmPt, TopWristPt, BArmDepth, 104, colUBack)
                        Case 3
                            DolmanSleeve3(FShldArmPt, TopWristPt, BArmDepth, 104, colUBack)
                        Case 4
                            DolmanSleeve4(FShldArmPt, TopWristPt, BArmDepth, 104, colUBack)
                        Case 5
                            DolmanSleeve5(FShldArmPt, TopWristPt, BArmDepth, 104, colUBack)
                    End Select
            End Select

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(104, colUBack, True)
            End If

            ' Shifts the back layer left by twice (SleeveLength + 8), recorded in gdBackXOffset.
            dpP0.X = -((udtSetting.SleeveLength + 8) * 2)
            dpP0.Y = 0
            Call SeparatePieces(104, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim currentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(currentMethod, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws a diamond gusset centred on the origin on layer 128 and then shifts it. Unlike the
    ''' bodices it has no Try block, so any exception passes to the caller.
    ''' </summary>
    Friend Sub DiamondGusset()
        '* used for both European and Egyptian cultures
        '* In the doc editor, bounding box is 5"w x 7.5"h; this is not a standard size.

        gActiveCAD.SetLayer(-1, 128)
        gActiveCAD.SetColor(-1, colSleeveGusset)

        Dim P As New modStructures.Point2d

        P.X = 0.0#
        P.Y = 0.0#
        ' Length is the half-height and Width the half-width, so the diamond spans 3 across and 5
        ' tall, with tips at (0, ±2.5) and (±1.5, 0).
        Dim Length As Double = 2.5
        Dim Width As Double = 1.5

        ' Lower left
        dpP0.X = P.X
        dpP0.Y = P.Y + Length
        dpP1.X = P.X - Width
        dpP1.Y = P.Y
        AddLineBP(dpP0, dpP1)
        DrawDiamondMarking(dpP0)
        CircleMarking(dpP1)

        ' Lower Right
        dpP0.X = P.X
        dpP0.Y = P.Y + Length
        dpP1.X = P.X + Width
        dpP1.Y = P.Y
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP1)

        ' top left
        dpP0.X = P.X
        dpP0.Y = P.Y - Length
        dpP1.X = P.X - Width
        dpP1.Y = P.Y
        AddLineBP(dpP0, dpP1)

        ' top right
        dpP0.X = P.X
        dpP0.Y = P.Y - Length
        dpP1.X = P.X + Width
        dpP1.Y = P.Y
        AddLineBP(dpP0, dpP1)
        ' A rectangle marking goes at the -2.5 tip, so each vertical tip carries a different mark.
        RectangleMarking(dpP0)

        ' The label sits at (0.5, 1), inside the diamond's outline.
        dpP0.X = 0.5
        dpP0.Y = 1.0#
        gsPieceName = "Gusset"
        Call DrawText(dpP0, 128)

        ' AddSeams is passed False here, while the bodice pieces pass True.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(128, colSleeveGusset, False)
        End If

        ' Shifts the gusset layer by (5, 1).
        dpP0.X = 5
        dpP0.Y = 1.0#
        Call SeparatePieces(128, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a 5 by 5 square gusset with one corner at the origin on layer 128, then shifts it.
    ''' Like the diamond, it has no Try block.
    ''' </summary>
    Friend Sub SquareGusset()
        '* used for both European and Egyptian cultures

        gActiveCAD.SetLayer(-1, 128)
        gActiveCAD.SetColor(-1, colSleeveGusset)

        Dim P As New modStructures.Point2d

        P.X = 0.0#
        P.Y = 0.0#
        Dim Length As Double = 5.0#
        Dim Width As Double = 5.0#

        ' The corners go round as P0, P1, P2, P3. The fourth line joins P0 to P3 to close the
        ' square, and each corner gets a circle marking.
        P0.X = 0.0#
        P0.Y = 0.0#
        P1.X = 0.0#
        P1.Y = Length
        P2.X = Width
        P2.Y = Length
        P3.X = Width
        P3.Y = 0.0#
        AddLineBP(P0, P1)
        AddLineBP(P1, P2)
        AddLineBP(P2, P3)
        AddLineBP(P0, P3)
        CircleMarking(P0)
        CircleMarking(P1)
        CircleMarking(P2)
        CircleMarking(P3)

        ' The label goes at (0.5, 1) inside the square.
        dpP0.X = 0.5
        dpP0.Y = 1.0#
        gsPieceName = "Gusset"
        Call DrawText(dpP0, 128)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(128, colSleeveGusset, False)
        End If

        ' The shift is (15, -15) only when UClosure is 1 and NeckFinish is 1; every other
        ' combination uses (5, -15).
        Select Case udtStyle.UClosure
            Case 1
                If udtStyle.NeckFinish = 1 Then
                    dpP0.X = 15.0#
                    dpP0.Y = -15.0#
                Else
                    dpP0.X = 5.0#
                    dpP0.Y = -15.0#
                End If
            Case Else
                dpP0.X = 5.0#
                dpP0.Y = -15.0#
        End Select
        Call SeparatePieces(128, dpP0)
    End Sub
End Module
