''' <summary>
''' Drafts princess-seamed dress bodice pieces on the CAD drawing in two variants, one where the
''' seam leaves the armhole and one where it leaves the shoulder, each with a front and a back
''' routine. Every routine gets the front and back chest, waist and hip splits, the side waist and
''' the dart points from the dart module. It then draws the neckline, shoulder, armhole, princess
''' curve and side seam across a main layer and a side layer, adds seams, moves the side piece clear
''' and hands any peplum style to its drawing routine. The back routines read the front shoulder
''' length stored in gdFShLth and the HemAllowance and WaistRightDart fields, which only the front
''' routines assign here, so the front should be drafted first.
''' </summary>
Module modDressSheathsPrincess
    ''' <summary>
    ''' Working values shared by all four routines; they are only ever overwritten, never cleared,
    ''' so whatever one call leaves behind is still present when the next routine runs.
    ''' </summary>
    Dim ShoulderRight As Point2d
    Dim BExtension, Cb, SideFrontFinLength, SideBackFinLength As Double
    Dim BLDartPoint, FUDartPoint As Point2d
    Dim BArmDepth As Point2d
    Dim BackFinLength As Double
    Dim BUDartPoint, UarmMid, ArmscyeTop, FSideHip As Point2d
    Dim BNeckPt, FArmDepth As Point2d
    Dim ArmscyeBottom As Point2d
    Dim NeckPt, ShoulderPt, WaistRightDart, WaistLeftDart As Point2d
    Dim LArmMid, BSideWaist As Point2d
    Dim FWDart, FHip, BHip As Double
    Dim dpP0, dpP1, dpP2 As Point2d
    Dim FChest As Double
    Dim HemAllowance As Double
    Dim Depth, Chest, BChest As Double
    Dim FWaist As Double, FSideWaist As Point2d
    Dim LegLength As Double
    Dim P0, P1, P2, P3, P4, P5 As Point2d
    Dim FrontFinLength As Double
    Dim BWDart, BWaist As Double
    ''' <summary>
    ''' Armhole princess front: the seam leaves the armhole at ArmscyeTop, curves to the bust dart
    ''' point and runs straight to a waist dart leg, splitting the Front from the Side Front. Any
    ''' exception is reported to GeneralError with this method's name instead of reaching the
    ''' caller.
    ''' </summary>
    Friend Sub DressArmscyePrincessFront()
        Try
            gActiveCAD.SetLayer(-1, Functions.Layers.UFront)
            gActiveCAD.SetColor(-1, colUFront)
            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, dpP0)
            ' Arm depth sits 0.44 of Cb below Cf, lowered further by Armdrop; e.g. Cb 16, Cf 17
            ' and Armdrop 1 give Depth 7.04 and an arm-depth Y of 8.96.
            Depth = udtMeas.Cb * 0.44
            ' The front extends toward negative X, so the side edge at arm depth lies at minus the
            ' front chest width.
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            ' HemAllowance is given the seam allowance here; the back routines pass this same
            ' field to their neckline call without setting it.
            HemAllowance = udtSetting.SeamAll
            modDartCalculations.CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' Blousing lowers the side waist only after the darts are calculated, so the dart
            ' calculation works from the unlowered point while the side seam and peplums use the
            ' lowered one.
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            ' Copies the empire dart legs left in globals by the dart calculation; WaistRightDart
            ' ends the Front's princess line and WaistLeftDart the Side Front's.
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y
            modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
            modNecklines.DrawNecklineFront(FrontFinLength, HemAllowance, Functions.Layers.UFront, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength first raises the shoulder end by 1/4, then Locate
            ' repositions it using the negated setting; zero or negative settings leave the
            ' neckline's shoulder height.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' The resulting front shoulder length is stored globally, and both back routines lay
            ' their shoulder to it.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            AddLineBP(NeckPt, ShoulderPt)
            ' Upper armhole guide point, 1/8 past the shoulder end in X and 3/4 below it.
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ' ArmscyeTop is placed halfway between the shoulder and arm-depth heights, then
            ' shifted by FChestLevel; e.g. shoulder Y 16 and arm depth 8.96 give 12.48 before the
            ' shift.
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            ' The lower guide point is 1/4 below ArmscyeTop on the same vertical.
            LArmMid.Y = ArmscyeTop.Y - 0.25
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
            ' Upper armhole length is kept so it can be added to the lower part once that is
            ' drawn.
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            modMarkings.FilledRectangleMarking(ArmscyeTop)
            ' The princess curve bends through a point 1/4 above the bust dart point and ends on
            ' the dart point itself.
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + 0.25
            AddArcBP(ArmscyeTop, dpP1, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)
            ' The same princess curve is drawn again on the Side Front layer so each piece carries
            ' its own copy of the shared seam before the pieces are separated.
            gActiveCAD.SetLayer(-1, Functions.Layers.USFront)
            gActiveCAD.SetColor(-1, colUSFront)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + 0.25
            AddArcBP(ArmscyeTop, dpP1, FUDartPoint)
            AddLineBP(FUDartPoint, WaistLeftDart)
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' The lower armhole, from ArmscyeTop down to the side seam at arm depth, is drawn only
            ' while the Side Front layer is active.
            AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, FArmDepth)
            ' Full front armhole length is the sum of the upper and lower arcs.
            gdFArmLength = gdFArmTop + gdFArmBot
            ' The marking is placed again now that the Side Front layer is active.
            modMarkings.FilledRectangleMarking(ArmscyeTop)
            ' Measured to the side waist after blousing has lowered it.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' The grainline is vertical, 1 to the right of ArmscyeTop, running from arm-depth
            ' height to 1/2 above the right waist dart.
            dpP0.X = ArmscyeTop.X + 1
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = WaistRightDart.Y + 1 / 2
            modMarkings.DrawGrainline(dpP0, dpP1)
            AddLineBP(FArmDepth, FSideWaist)
            modEmpireWaistlines.EmpirePrincessFrontWaistline()
            dpP0.X = -2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, Functions.Layers.UFront)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, Functions.Layers.USFront)
            ' Seam allowances are added to each layer only when SeamAll is positive; a zero
            ' setting leaves the lines as drafted.
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(Functions.Layers.UFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(Functions.Layers.USFront, colUSFront, True)
            ' Only the Side Front is moved, by the offset from GetSeparatePiecesFrontOffset; the
            ' Front stays where it was drafted.
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(Functions.Layers.USFront, dpP0)
            ' Tail Coat draws nothing on the front; each peplum name calls its routine, and a name
            ' with no matching case adds nothing.
            Select Case udtStyleText.UStyle
                Case "Tail Coat"
                Case "Peplum"
                    Select Case udtStyleText.PeplumStyle
                        Case "Straight"
                            modPeplumStyles.StraightPeplumFront(FSideWaist, FHip)
                        Case "Gathered"
                            modPeplumStyles.GatheredPeplum()
                        Case "Flounce"
                            modPeplumStyles.CircularPeplum()
                        Case "Graduated"
                            modPeplumStyles.GraduatedPeplumFront(FSideWaist, FHip)
                        Case "Split"
                            modPeplumStyles.StraightPeplumFront(FSideWaist, FHip)
                        Case "Pleated"
                            modPeplumStyles.PeplumKnifePleatedSkirt()
                        Case "Petal"
                            modPeplumStyles.PetalPeplumFront(FSideWaist, FHip)
                        Case "Handkerchief"
                            modSkirtStyles.HandkerchiefSkirt()
                        Case "Waistband"
                            modWaistlines.PeplumWaistband()
                        Case "Scarf Hem"
                            modPeplumStyles.ScarfPeplumFront(FSideWaist)
                    End Select
            End Select
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Armhole princess back, built like the front but with mirrored guide points. It has no
    ''' exception handler, so errors reach the caller, and it draws no straight line from the dart
    ''' point down to the waist; the waistline comes from EmpirePrincessBackWaistline.
    ''' </summary>
    Friend Sub DressArmscyePrincessBack()
        gActiveCAD.SetLayer(-1, Functions.Layers.UBack)
        gActiveCAD.SetColor(-1, colUBack)
        modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb * 0.44
        ' The back side edge at arm depth is placed at minus (gdBodyWidth - BChest).
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
        ' HemAllowance here holds whatever value the last front routine stored.
        modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, Functions.Layers.UBack, colUBack)
        ' Layer and colour are set again after the neckline call before drawing the shoulder.
        gActiveCAD.SetLayer(-1, Functions.Layers.UBack)
        gActiveCAD.SetColor(-1, colUBack)
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ' Unlike the front, a positive ShoulderLength sets the shoulder end 1/2 below the neck
        ' point instead of adjusting it from its own height.
        If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpBNeckPt.Y - 0.5
        ' The shoulder is laid to the front's stored length so that the front and back shoulder
        ' seams match.
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        AddLineBP(BNeckPt, ShoulderPt)
        ' The guide points mirror the front: UarmMid moves 1/8 the other way in X and BChestWidth
        ' is added rather than subtracted.
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
        gdBArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
        ' Back notches use a filled circle where the front uses a rectangle.
        FilledCircleMarking(ArmscyeTop)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        gActiveCAD.SetLayer(-1, Functions.Layers.USBack)
        gActiveCAD.SetColor(-1, colUSBack)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        LArmMid.X = ArmscyeTop.X
        LArmMid.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        FilledCircleMarking(ArmscyeTop)
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.X = BSideWaist.X
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = ArmscyeTop.X - 1
        dpP0.Y = BArmDepth.Y
        dpP1.X = dpP0.X
        ' The grainline end uses WaistRightDart, which only the front routines assign, and the
        ' line sits 1 to the left of ArmscyeTop.
        dpP1.Y = WaistRightDart.Y + 1 / 2
        modMarkings.DrawGrainline(dpP0, dpP1)
        modEmpireWaistlines.EmpirePrincessBackWaistline()
        ' The Back label sits 1 inside the body width, at the height of Depth.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, Functions.Layers.UBack)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, Functions.Layers.USBack)
        If udtSetting.SeamAll > 0 Then AddSeams(Functions.Layers.UBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(Functions.Layers.USBack, colUSBack, True)
        ' The Side Back is moved by the offset from GetSeparatePiecesBackOffset, then the Back 3
        ' further in negative X; both X offsets are saved in globals.
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(Functions.Layers.USBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(Functions.Layers.UBack, dpP0)
        gdBackXOffset = dpP0.X
        ' Tail Coat draws its peplum and leaves. Petal uses the straight back peplum, and
        ' Gathered, Flounce, Pleated, Handkerchief and Waistband have no back case, so they add
        ' nothing here.
        Select Case udtStyleText.UStyle
            Case "Tail Coat"
                modPeplumStyles.TailCoatPeplum()
                Exit Sub
            Case "Peplum"
                Select Case udtStyleText.PeplumStyle
                    Case "Straight"
                        modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
                    Case "Graduated"
                        modPeplumStyles.GraduatedPeplumBack(BSideWaist, BHip)
                    Case "Split"
                        modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
                    Case "Petal"
                        modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
                    Case "Scarf Hem"
                        modPeplumStyles.ScarfPeplumBack(BSideWaist, BHip)
                End Select
        End Select
    End Sub
    ''' <summary>
    ''' Shoulder princess front: the seam starts on the shoulder line instead of the armhole, so the
    ''' shoulder is split between Front and Side Front, and DrawFrontArmhole is called after the
    ''' layer has switched to Side Front. Exceptions go to GeneralError as in the armhole variant.
    ''' </summary>
    Friend Sub DressShoulderPrincessFront()
        Try
            gActiveCAD.SetLayer(-1, Functions.Layers.UFront)
            gActiveCAD.SetColor(-1, colUFront)
            modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
            modDartCalculations.GetChest(FChest, BChest)
            modDartCalculations.GetWaist(FWaist, BWaist)
            modDartCalculations.GetHip(FHip, BHip)
            modDartCalculations.GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            modDartCalculations.GetFrontDartPoint(FUDartPoint, dpP0)
            Depth = udtMeas.Cb * 0.44
            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            HemAllowance = udtSetting.SeamAll
            modDartCalculations.CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            FSideWaist.Y = FSideWaist.Y - udtSetting.Blousing
            WaistRightDart.X = gdpEmpireFRDart.X
            WaistRightDart.Y = gdpEmpireFRDart.Y
            WaistLeftDart.X = gdpEmpireFLDart.X
            WaistLeftDart.Y = gdpEmpireFLDart.Y
            modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
            modNecklines.DrawNecklineFront(FrontFinLength, HemAllowance, Functions.Layers.UFront, colUFront)
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            ' Split length is half the shoulder plus ShoulderDartPos, measured from the neck
            ' point; e.g. a shoulder of 5 with ShoulderDartPos 0.5 gives 3.
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            AddLineBP(NeckPt, ShoulderRight)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + 0.25
            ' The princess curve runs from the shoulder split point through 1/4 above the bust
            ' dart point.
            AddArcBP(ShoulderRight, dpP1, FUDartPoint)
            gActiveCAD.SetLayer(-1, Functions.Layers.USFront)
            gActiveCAD.SetColor(-1, colUSFront)
            ' The Side Front takes the outer shoulder segment and its own copy of the same curve.
            AddLineBP(ShoulderRight, ShoulderPt)
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y + 0.25
            AddArcBP(ShoulderRight, dpP1, FUDartPoint)
            UarmMid.X = ShoulderPt.X + 0.125
            UarmMid.Y = ShoulderPt.Y - 0.75
            ArmscyeTop.X = UarmMid.X + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            ' The whole armhole is drawn in one call from the guide points worked out above.
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)
            dpP0.X = ArmscyeTop.X + 1
            dpP0.Y = FArmDepth.Y
            dpP1.X = dpP0.X
            dpP1.Y = WaistRightDart.Y + 1 / 2
            modMarkings.DrawGrainline(dpP0, dpP1)
            modEmpireWaistlines.EmpirePrincessFrontWaistline()
            ' The Front label is placed 2 to the right of the shoulder split point.
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, Functions.Layers.UFront)
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, Functions.Layers.USFront)
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(Functions.Layers.UFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then modMarkings.AddSeams(Functions.Layers.USFront, colUSFront, True)
            modMarkings.GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(Functions.Layers.USFront, dpP0)
            Select Case udtStyleText.UStyle
                Case "Tail Coat"
                Case "Peplum"
                    Select Case udtStyleText.PeplumStyle
                        Case "Straight"
                            modPeplumStyles.StraightPeplumFront(FSideWaist, FHip)
                        Case "Gathered"
                            modPeplumStyles.GatheredPeplum()
                        Case "Flounce"
                            modPeplumStyles.CircularPeplum()
                        Case "Graduated"
                            modPeplumStyles.GraduatedPeplumFront(FSideWaist, FHip)
                        Case "Split"
                            modPeplumStyles.StraightPeplumFront(FSideWaist, FHip)
                        Case "Pleated"
                            modPeplumStyles.PeplumKnifePleatedSkirt()
                        Case "Petal"
                            modPeplumStyles.PetalPeplumFront(FSideWaist, FHip)
                        Case "Handkerchief"
                            modSkirtStyles.HandkerchiefSkirt()
                        Case "Waistband"
                            modWaistlines.PeplumWaistband()
                        Case "Scarf Hem"
                            modPeplumStyles.ScarfPeplumFront(FSideWaist)
                    End Select
            End Select
        Catch ex As Exception
            modErrorCodes.GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Shoulder princess back, built like the shoulder front from the back measurements with
    ''' mirrored armhole guide points and, like the other back routine, no exception handler.
    ''' </summary>
    Friend Sub DressShoulderPrincessBack()
        gActiveCAD.SetLayer(-1, Functions.Layers.UBack)
        gActiveCAD.SetColor(-1, colUBack)
        modSheathHemlineShapes.GetDressWaistLength(FrontFinLength, BackFinLength)
        modDartCalculations.GetChest(FChest, BChest)
        modDartCalculations.GetWaist(FWaist, BWaist)
        modDartCalculations.GetHip(FHip, BHip)
        modDartCalculations.GetBackDartPoint(BUDartPoint, BLDartPoint)
        modDartCalculations.GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb * 0.44
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        modDartCalculations.CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        BSideWaist.Y = BSideWaist.Y - udtSetting.Blousing
        modEmpireWaistlines.GetEmpireFinLength(FrontFinLength, BackFinLength)
        modNecklines.DrawNecklineBack(BackFinLength, HemAllowance, Functions.Layers.UBack, colUBack)
        gActiveCAD.SetLayer(-1, Functions.Layers.UBack)
        gActiveCAD.SetColor(-1, colUBack)
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' Here any nonzero ShoulderLength raises the shoulder end 1/4 from its own height, unlike
        ' the armhole back, which measures from the neck point.
        If udtSetting.ShoulderLength <> 0 Then ShoulderPt.Y = ShoulderPt.Y + 1 / 4
        Locate(BNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        LegLength = LINELENGTH(BNeckPt, ShoulderPt)
        ' The split length is half the back shoulder, as laid by Locate, plus ShoulderDartPos,
        ' measured from the back neck point.
        LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
        Locate(BNeckPt, ShoulderPt, LegLength, ShoulderRight)
        AddLineBP(BNeckPt, ShoulderRight)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ShoulderRight, dpP1, BUDartPoint)
        gActiveCAD.SetLayer(-1, Functions.Layers.USBack)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(ShoulderRight, ShoulderPt)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ShoulderRight, dpP1, BUDartPoint)
        UarmMid.X = ShoulderPt.X - 0.125
        UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
        ' The back armhole is drawn in one call while the Side Back layer is active.
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop)
        gdpBSideWaist.X = BSideWaist.X
        gdpBSideWaist.X = BSideWaist.X
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = ArmscyeTop.X - 1
        dpP0.Y = BArmDepth.Y
        dpP1.X = dpP0.X
        dpP1.Y = WaistRightDart.Y + 1 / 2
        modMarkings.DrawGrainline(dpP0, dpP1)
        modEmpireWaistlines.EmpirePrincessBackWaistline()
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, Functions.Layers.UBack)
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, Functions.Layers.USBack)
        If udtSetting.SeamAll > 0 Then AddSeams(Functions.Layers.UBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(Functions.Layers.USBack, colUSBack, True)
        modMarkings.GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(Functions.Layers.USBack, dpP0)
        gdSideBackXOffset = dpP0.X
        dpP0.X = dpP0.X - 3
        SeparatePieces(Functions.Layers.UBack, dpP0)
        gdBackXOffset = dpP0.X
        ' Same back style dispatch as the armhole variant: Tail Coat exits after its peplum, and
        ' only five peplum names draw anything.
        Select Case udtStyleText.UStyle
            Case "Tail Coat"
                modPeplumStyles.TailCoatPeplum()
                Exit Sub
            Case "Peplum"
                Select Case udtStyleText.PeplumStyle
                    Case "Straight"
                        modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
                    Case "Graduated"
                        modPeplumStyles.GraduatedPeplumBack(BSideWaist, BHip)
                    Case "Split"
                        modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
                    Case "Petal"
                        modPeplumStyles.StraightPeplumBack(BSideWaist, BHip)
                    Case "Scarf Hem"
                        modPeplumStyles.ScarfPeplumBack(BSideWaist, BHip)
                End Select
        End Select
    End Sub
End Module
