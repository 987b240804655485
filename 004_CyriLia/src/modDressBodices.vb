' Drafts dress bodice pieces into the active CAD drawing. Front subs draw on layer 100 with center
' front at x = 0 and the side toward negative x; back subs draw on layer 104 with center back at x
' = -gdBodyWidth. Each sub refills the module-level points from the measurement getters and places
' the arm-depth point from half of udtMeas.Cb. It then draws the neckline, shoulder and armhole
' for its style, the side seam, the waistline, a label and optional seam allowances; back subs
' also pass an offset to SeparatePieces and record it. Fronts store gdFSideseamLength, which
' several back subs use to size their side seams, so a front must be drafted before its back (the
' ballerina front calls its back itself). Front subs send exceptions to GeneralError, while back
' subs let them reach the caller.
Option Strict Off
Option Explicit On
Module modDressBodices

    ''' <summary>
    ''' Module-level drafting state shared by all subs. Values persist between calls, and each sub
    ''' overwrites the fields it fills from the Get* routines before it uses them.
    ''' </summary>
    Private CfNeckPt As Point2d
    Private CbNeckPt As Point2d
    Private NewShoulder As Point2d
    Private CfWaistPt As Point2d
    Private BWaistDartPt As Point2d
    Private BLDartPoint As Point2d
    Private BArmDepth As Point2d
    Private BNeckPt As Point2d
    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private BUDartPoint As Point2d
    Private DartPt As Point2d
    Private FArmDepth As Point2d
    Private ArmscyeTop As Point2d
    Private ArmscyeBottom As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private LArmMid As Point2d
    Private UarmMid As Point2d
    Private SideDartCenter As Point2d
    Private SideDartPt As Point2d
    Private WaistDartPt As Point2d
    Private WaistDartCenter As Point2d
    Private SideTop As Point2d
    Private SideBottom As Point2d
    Private WaistLeftDart As Point2d
    Private WaistRightDart As Point2d
    Private SideAtArm As Point2d
    Private BChest As Double
    Private BSideWaist As Point2d
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    Private FChest As Double
    ''' <summary>
    ''' Half of udtMeas.Cb. Every sub resets it and builds the arm-depth height from it; for
    ''' example, Cb = 16 gives Depth = 8.
    ''' </summary>
    Private Depth As Double
    Private FWaist As Double
    Private FSideWaist As Point2d
    Private FUDartPoint As Point2d
    Private Int1 As Point2d
    Private Int2 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P5 As Point2d
    Private P6 As Point2d
    Private P7 As Point2d
    ''' <summary>
    ''' Filled by GetDressWaistLength together with HemAllowance. DressHalterBack then replaces both
    ''' fin lengths with GetEmpireFinLength before it draws its center back.
    ''' </summary>
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private FHip As Double
    Private BHip As Double
    Private MidChest As Point2d
    ''' <summary>
    ''' Front subs move the front arm-depth height by twice this value; for example, BustAdj 0.5
    ''' adds 1.
    ''' </summary>
    Private BustAdj As Double
    Private BWaist As Double
    Private HemAllowance As Double
    Private ShldNeck As Point2d
    Private BShldArm As Point2d
    Private MidShlth As Point2d
    Private FExtension As Double
    Private BExtension As Double
    Private BWDart As Double
    Private FLDartPoint As Point2d
    Private RNeckPt As Point2d
    Private RShoulderPt As Point2d
    Private LNeckPt As Point2d
    Private LShoulderPt As Point2d
    Private RFArmDepth As Point2d
    Private RFSideWaist As Point2d
    Private RBArmDepth As Point2d
    Private RBSideWaist As Point2d
    Private LBArmDepth As Point2d
    Private LBSideWaist As Point2d
    Private RArmscyeTop As Point2d
    Private LArmscyeTop As Point2d
    Private RArmscyeBottom As Point2d
    Private LArmscyeBottom As Point2d
    Private RUArmMid As Point2d
    Private LUArmMid As Point2d
    Private RLArmMid As Point2d
    Private LLArmMid As Point2d
    Private RFUDartPoint As Point2d
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last when a sub captures the handle of the arc it has just
    ''' drawn into glEHandle0.
    ''' </summary>
    Private bReturnVal As Boolean = False

    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressFront ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressFront()

        ' Any exception is passed to GeneralError with this sub's name. Drafting stops at that
        ' point, and the entities already added remain in the drawing.
        Try

            ' Everything below goes to layer 100 in colUFront, the same layer and colour later
            ' handed to AddSeams.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' The getters run before any point is built, and GetFrontSideWaist receives the chest,
            ' waist and hip values obtained just before it.
            Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
            Call GetFrontDartPoint(FUDartPoint, dpP0)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cb / 2

            ' The front arm depth sits FChest left of center front. Its height is half Cb plus
            ' twice BustAdj minus Armdrop; for example, Cb 16, BustAdj 0.5 and Armdrop 1 give 8 +
            ' 1 - 1 = 8.
            FArmDepth.x = -FChest
            FArmDepth.y = udtMeas.Cb / 2 + BustAdj * 2 - udtSetting.Armdrop
            ' CalcEmpireFrontDarts receives the arm-depth point, the dart point, the finished
            ' length and the waist and hip widths before any outline is drawn.
            Call CalcEmpireFrontDarts(FArmDepth, FUDartPoint, FrontFinLength, FWaist, FHip, FSideWaist)
            ' The neck and shoulder points are read from gdpFNeckPt and gdpFShldPt after
            ' DrawNecklineFront. They are copied field by field, so the shoulder can be moved
            ' without changing the shared points.
            Call DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            NeckPt.x = gdpFNeckPt.x
            NeckPt.y = gdpFNeckPt.y
            ShoulderPt.x = gdpFShldPt.x
            ShoulderPt.y = gdpFShldPt.y
            ' A positive ShoulderLength raises the shoulder end by 0.25. Locate then gets the
            ' negated setting as its distance and writes the moved point back into ShoulderPt.
            ' With a setting of zero, the height stays at gdpFShldPt.
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.y = gdpFShldPt.y + 0.25
            End If
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            ' WaistFit 3 puts the side waist directly below the arm-depth point, which gives a
            ' vertical side seam. The result is then published in gdpFSideWaist.
            If udtStyle.WaistFit = 3 Then
                FSideWaist.x = FArmDepth.x
            End If
            gdpFSideWaist.x = FSideWaist.x
            gdpFSideWaist.y = FSideWaist.y

            ' ULength 2 ends the side seam at gdpEmpireFSideWaist instead of FSideWaist. Both
            ' branches still measure gdFSideseamLength to FSideWaist, and back subs read that
            ' value later.
            Select Case udtStyle.ULength
                Case 2
                    Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                Case Else
                    Call AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select
            Call EmpireFrontWaistline()

            ' The label goes 2 units right of the shoulder point, at arm-depth height.
            dpP0.x = ShoulderPt.x + 2
            dpP0.y = FArmDepth.y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            ' Seam allowances are added only when SeamAll is positive, on the same layer and
            ' colour as the outline.
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressBack ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressBack()
        ' Local copy of the back neck point, so that gdpBNeckPt itself is not altered by the
        ' shoulder work below.
        Dim BackNeckPt As Point2d

        ' There is no Try block here, so exceptions propagate to the caller. Back pieces use layer
        ' 104 and colUBack.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2

        ' The back side sits BChest in from center back; for example, gdBodyWidth 10 and BChest 4
        ' put BArmDepth at x = -6. Its height is Depth less Armdrop, with no bust term.
        BArmDepth.x = -(gdBodyWidth - BChest)
        BArmDepth.y = Depth - udtSetting.Armdrop
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)
        BackNeckPt.x = gdpBNeckPt.x
        BackNeckPt.y = gdpBNeckPt.y
        ShoulderPt.x = gdpBShldPt.x
        ShoulderPt.y = gdpBShldPt.y
        ' The shoulder end is placed by Locate from the back neck point using gdFShLth, so the
        ' back shoulder follows that stored length.
        Locate(BackNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        ' BNeckline 7 replaces the standard shoulder and armhole with a cut-away shape built from
        ' two constructed points: P0 off the shoulder and P1 out from the arm-depth point.
        Select Case udtStyle.BNeckline
            Case 7

                ' P0 starts 0.25 along ShoulderPt to gdpBNeckPt. LinePt then moves it 0.25 at an
                ' angle of 70 degrees, converted to radians by DEG2RAD.
                Call Locate(ShoulderPt, gdpBNeckPt, 0.25, P0)
                Call LinePt(ShoulderPt, P0, 0.25, DEG2RAD(70), P0)
                ' P1 uses a distance of two thirds of |BArmDepth.x|; x = -6 gives 4.02. It is
                ' taken first along BArmDepth to BSideWaist, then at -87 degrees, and finally
                ' shifted by BChestWidth and BChestLevel.
                Call Locate(BArmDepth, BSideWaist, Math.Abs(BArmDepth.x * 0.67), P1)
                Call LinePt(BArmDepth, P1, Math.Abs(BArmDepth.x * 0.67), DEG2RAD(-87), P1)
                P1.x = P1.x + udtSetting.BChestWidth
                P1.y = P1.y + udtSetting.BChestLevel
                ' The first arc runs from BArmDepth to P1 through a point 0.25 left of and 0.01
                ' below the arm-depth point.
                dpP1.x = BArmDepth.x - 0.25
                dpP1.y = BArmDepth.y - 0.01
                Call AddArcBP(BArmDepth, dpP1, P1)
                ' P0 is relocated from the shoulder by one seventh of the shoulder height
                ' (ShoulderPt.y 14 gives 2) and then offset by BNeckWidth and BNeckHeight.
                Call Locate(ShoulderPt, P0, ShoulderPt.y / 7, P0)
                P0.x = P0.x + udtSetting.BNeckWidth
                P0.y = P0.y + udtSetting.BNeckHeight
                Call AddLineBP(ShoulderPt, P0)
                ' A second arc joins P0 to P1 through a point 0.1 left of and above P1, closing
                ' the cut-away. The shoulder seam from the back neck is drawn last.
                dpP1.x = P1.x - 0.1
                dpP1.y = P1.y + 0.1
                Call AddArcBP(P0, dpP1, P1)
                Call AddLineBP(BackNeckPt, ShoulderPt)
            Case Else
                ' Other back necklines use the standard shoulder line and armhole routines.
                Call DrawBackShoulderLine(BackNeckPt, ShoulderPt)
                Call DrawBackArmhole(BackNeckPt, ShoulderPt, BArmDepth)
        End Select

        ' As on the front, ULength 2 ends the side seam at the empire back side-waist point.
        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select
        Call EmpireBackWaistline()

        ' The label sits 3 units in from center back at arm-depth height and is drawn with
        ' DrawText, not the front's DrawStyleText.
        dpP0.x = -(gdBodyWidth - 3)
        dpP0.y = BArmDepth.y
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If

        ' GetSeparatePiecesBackOffset fills dpP0, which is passed to SeparatePieces for layer 104.
        ' Its x is kept in both gdSloperXOffset and gdBackXOffset.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)
        gdSloperXOffset = dpP0.x
        gdBackXOffset = dpP0.x

    End Sub

    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressOneShoulderFront ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressOneShoulderFront()

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            ' giFBodySide 0 marks the first side. It is set to 1 before the mirrored side is
            ' drafted and back to 0 after the seams.
            giFBodySide = 0
            Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cb / 2

            FArmDepth.x = -FChest
            FArmDepth.y = udtMeas.Cb / 2 + BustAdj * 2 - udtSetting.Armdrop
            ' This sub does not call DrawNecklineFront. CalcNeckline and CalcNeckShoulderPoints
            ' run before gdpFNeckPt and gdpFShldPt are read.
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            NeckPt.x = gdpFNeckPt.x
            NeckPt.y = gdpFNeckPt.y
            ShoulderPt.x = gdpFShldPt.x
            ShoulderPt.y = gdpFShldPt.y
            ' The armhole guides come from the shoulder: UarmMid is 0.125 right of and 0.75 below
            ' it, and ArmscyeTop is halfway down to arm depth plus the chest offsets. For example,
            ' shoulder y 14 and arm depth y 8 give 11 before FChestLevel.
            UarmMid.x = ShoulderPt.x + 0.125
            UarmMid.y = ShoulderPt.y - 0.75
            ArmscyeTop.x = UarmMid.x + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - FArmDepth.y) / 2) + udtSetting.FChestLevel
            ' DrawBustPt is called once for each side, with giFBodySide set accordingly.
            Call DrawBustPt(BustAdj)
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            If udtStyle.WaistFit = 3 Then
                FSideWaist.x = FArmDepth.x
            End If
            gdpFSideWaist.x = FSideWaist.x
            gdpFSideWaist.y = FSideWaist.y

            Select Case udtStyle.ULength
                Case 2
                    Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                Case Else
                    Call AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select
            ' This draws the waistline of the first side; it is drawn again after mirroring.
            Call EmpireFrontWaistline()

            ' For the mirrored side, the arm-depth and side-waist x values are negated about
            ' center front, so -5 becomes 5. With ULength 2, the side waist is taken from the
            ' negated empire point instead.
            giFBodySide = 1
            Call DrawBustPt(BustAdj)
            FArmDepth.x = -FArmDepth.x
            Select Case udtStyle.ULength
                Case 2
                    FSideWaist.x = -gdpEmpireFSideWaist.x
                    FSideWaist.y = gdpEmpireFSideWaist.y
                Case Else
                    FSideWaist.x = -FSideWaist.x
            End Select
            ' No shoulder is drawn on this side. One arc runs from the neck point to the mirrored
            ' arm depth, through a point 0.25 toward center and 0.05 above it.
            dpP0.x = FArmDepth.x - 0.25
            dpP0.y = FArmDepth.y + 0.05
            Call AddArcBP(NeckPt, dpP0, FArmDepth)
            ' The arc's handle goes into glEHandle0 and is marked with SetDoNotCopyXData. The
            ' arc's length is stored as gdFNeckLength.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)
            gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, FArmDepth)
            ' This mirrored side seam overwrites gdFSideseamLength with its own length.
            Call AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            Call EmpireFrontWaistline()

            ' The label sits at x = -3 near center front, at arm-depth height.
            dpP0.x = -3
            dpP0.y = FArmDepth.y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

            ' After both sides are drawn, the x of both empire front dart points is negated and
            ' the side flag returns to 0.
            gdpEmpireFRDart.x = -gdpEmpireFRDart.x
            gdpEmpireFLDart.x = -gdpEmpireFLDart.x
            giFBodySide = 0

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub


    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressOneShoulderBack ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressOneShoulderBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ' giBBodySide marks the back side being drawn in the same way giFBodySide does for the
        ' front.
        giBBodySide = 0
        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        ' BArmDepth is first placed by Locate from BSideWaist with gdFSideseamLength, so a front
        ' must have set that length. CalcEmpireBackDarts uses this first placement.
        Depth = udtMeas.Cb / 2
        BArmDepth.x = -(gdBodyWidth - BChest)
        BArmDepth.y = Depth
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        ' Blousing lowers the side waist by the setting amount. BArmDepth is then reset to its
        ' base position, so the second Locate starts from the same base rather than from the first
        ' result.
        BSideWaist.y = BSideWaist.y - udtSetting.Blousing
        NeckPt.x = gdpBNeckPt.x
        NeckPt.y = gdpBNeckPt.y
        ShoulderPt.x = gdpBShldPt.x
        ShoulderPt.y = gdpBShldPt.y
        BArmDepth.x = -(gdBodyWidth - BChest)
        BArmDepth.y = Depth

        ' With ULength 2, the side seam is measured from the empire side-waist point, and that
        ' point also replaces BSideWaist for the waistline.
        If udtStyle.ULength = 2 Then
            Call Locate(gdpEmpireBSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            BSideWaist.x = gdpEmpireBSideWaist.x
            BSideWaist.y = gdpEmpireBSideWaist.y
        Else
            Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        End If
        ' The neck end is moved from the shoulder by gdFShLth and dropped 0.25 before the shoulder
        ' line is drawn.
        Call Locate(ShoulderPt, NeckPt, gdFShLth, NeckPt)
        NeckPt.y = NeckPt.y - 0.25
        Call AddLineBP(NeckPt, ShoulderPt)
        ' These mirror the front guide formulas: UarmMid is 0.125 left of the shoulder, and
        ' ArmscyeTop is 0.25 further left plus BChestWidth.
        UarmMid.x = ShoulderPt.x - 0.125
        UarmMid.y = ShoulderPt.y - 0.75
        ArmscyeTop.x = UarmMid.x - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - BArmDepth.y) / 2) + udtSetting.BChestLevel
        Call DrawBackArmhole(NeckPt, ShoulderPt, BArmDepth)

        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select
        Call EmpireBackWaistline()

        ' Draw the Left side

        giBBodySide = 1
        ' The other side mirrors across center back at -gdBodyWidth. gdBodyWidth 10 and BChest 4
        ' give -6 and -14, and the empire side waist at -7 reflects to -13.
        LBArmDepth.x = -(gdBodyWidth + BChest)
        LBArmDepth.y = BArmDepth.y
        LBSideWaist.x = -(gdBodyWidth - Math.Abs(gdpEmpireBSideWaist.x) + gdBodyWidth)
        LBSideWaist.y = BSideWaist.y
        ' An arc from the neck point to the mirrored arm depth replaces the shoulder on this side.
        ' Its handle is captured as on the front, and its length becomes gdBNeckLength.
        dpP0.x = LBArmDepth.x + 0.25
        dpP0.y = LBArmDepth.y + 0.05
        Call AddArcBP(NeckPt, dpP0, LBArmDepth)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetDoNotCopyXData(glEHandle0)
        gdBNeckLength = LENGTHOFARC(NeckPt, dpP0, LBArmDepth)
        Call AddLineBP(LBArmDepth, LBSideWaist)
        ' The back waistline is drawn a second time, now with giBBodySide set to 1.
        Call EmpireBackWaistline()

        dpP0.x = -(gdBodyWidth - 3)
        dpP0.y = BArmDepth.y
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If

        ' The offset is passed to SeparatePieces for layer 104 and kept in gdBackXOffset;
        ' gdSloperXOffset is not updated here.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)
        ' The back darts are recalculated after separation, using the final BArmDepth and the
        ' lowered or empire BSideWaist.
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        gdBackXOffset = dpP0.x
        giBBodySide = 0

    End Sub

    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressTankBack ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressTankBack()
        Dim dpTop As Point2d

        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2

        ' Here the arm depth is Depth itself, with no Armdrop subtracted.
        BArmDepth.x = -(gdBodyWidth - BChest)
        BArmDepth.y = Depth
        Call CalcEmpireBackDarts(BArmDepth, BUDartPoint, BackFinLength, BWaist, BHip, BSideWaist)
        ' DrawNecklineBack receives layer 104 and colUBack as arguments. The layer is then set
        ' explicitly for the rest of the outline.
        Call DrawNecklineBack(BackFinLength, HemAllowance, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        ShoulderPt.x = gdpBShldPt.x
        ShoulderPt.y = gdpBShldPt.y
        ' WaistFit 3 straightens the back side seam and publishes the new x in gdpBSideWaist.x.
        If udtStyle.WaistFit = 3 Then
            BSideWaist.x = BArmDepth.x
            gdpBSideWaist.x = BSideWaist.x
        End If
        Call DrawBackShoulderLine(dpTop, ShoulderPt)

        UarmMid.x = ShoulderPt.x - 0.125
        UarmMid.y = ShoulderPt.y - 0.75
        ArmscyeTop.x = UarmMid.x - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - BArmDepth.y) / 2) + udtSetting.BChestLevel

        ' The armhole is split at P0. Its y is halfway between the shoulder and arm depth, and its
        ' x is the midpoint between center back and BArmDepth. gdBodyWidth 10, BChest 4, Depth 8
        ' and shoulder y 14 give P0 = (-8, 11).
        dpP0.x = ShoulderPt.x
        dpP0.y = BArmDepth.y
        Call LocateMid(ShoulderPt, dpP0, P0)

        dpP0.x = -gdBodyWidth
        dpP0.y = BArmDepth.y
        Call LocateMid(dpP0, BArmDepth, P1)

        P0.x = P1.x

        ' The upper arc runs from the shoulder through a point 0.5 left of and 0.5 below it to P0.
        ' The lower arc runs from P0 through a point 0.25 left of BArmDepth. The two lengths are
        ' summed into gdBArmLength.
        dpP0.x = ShoulderPt.x - 0.5
        dpP0.y = ShoulderPt.y - 0.5
        Call AddArcBP(ShoulderPt, dpP0, P0)
        gdBArmTop = LENGTHOFARC(ShoulderPt, dpP0, P0)
        dpP0.x = BArmDepth.x - 0.25
        dpP0.y = BArmDepth.y
        Call AddArcBP(P0, dpP0, BArmDepth)
        gdBArmBot = LENGTHOFARC(P0, dpP0, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select
        Call EmpireBackWaistline()

        dpP0.x = -(gdBodyWidth - 3)
        dpP0.y = BArmDepth.y
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)
        gdSloperXOffset = dpP0.x
        gdBackXOffset = dpP0.x

    End Sub

    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressBandeauFront ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressBandeauFront()

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            giFBodySide = 0
            ' The front extension filled here is passed to DrawAlternateCenterFront.
            Call GetExtensions(FExtension, BExtension)
            Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cb / 2

            ' No shoulder is drawn. The side is 0.25 inside FChest, and the height is raised 0.5
            ' with no Armdrop: FChest 5, Depth 8 and BustAdj 0.5 give (-4.75, 9.5).
            FArmDepth.x = -(FChest - 0.25)
            FArmDepth.y = Depth + BustAdj * 2 + 0.5
            ' The top edge sits 1 above arm depth: a horizontal line from center front to the
            ' side, then a vertical drop to the arm-depth point.
            CfNeckPt.x = 0
            CfNeckPt.y = FArmDepth.y + 1
            Call DrawAlternateCenterFront(CfNeckPt, FrontFinLength, FExtension, HemAllowance, 100, colUFront)
            Call DrawBustPt(BustAdj)
            dpP0.x = 0
            dpP0.y = FArmDepth.y + 1
            dpP1.x = FArmDepth.x
            dpP1.y = FArmDepth.y + 1
            Call AddLineBP(dpP0, dpP1)
            dpP0.x = FArmDepth.x
            dpP0.y = FArmDepth.y + 1
            Call AddLineBP(dpP0, FArmDepth)
            ' Markings and gdFNeckLength use the arm-depth level, so the neck length is the
            ' horizontal distance to center front, 4.75 in the example.
            dpP0.x = 0
            dpP0.y = FArmDepth.y
            Call DrawMarkings(dpP0, FArmDepth)
            gdFNeckLength = LINELENGTH(dpP0, FArmDepth)

            If udtStyle.WaistFit = 3 Then
                FSideWaist.x = FArmDepth.x
            End If
            gdpFSideWaist.x = FSideWaist.x
            gdpFSideWaist.y = FSideWaist.y

            Select Case udtStyle.ULength
                Case 2
                    Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                Case Else
                    Call AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select
            Call EmpireFrontWaistline()

            ' The label sits 2 right of and 2 below the arm-depth point.
            dpP0.x = FArmDepth.x + 2
            dpP0.y = FArmDepth.y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

            dpP0.x = FArmDepth.x + 4

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressBandeauBack ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressBandeauBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        giBBodySide = 0
        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)

        Depth = udtMeas.Cb / 2
        ' The back side is 0.25 inside BChest. Its height then comes from Locate with the front's
        ' side-seam length, so the front must be drafted first.
        BArmDepth.x = -(gdBodyWidth - (BChest - 0.25))
        BArmDepth.y = Depth

        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)

        ' The center-back top is 1 above arm depth, and DrawAlternateCenterBack receives 0 in the
        ' extension position.
        CbNeckPt.x = -gdBodyWidth
        CbNeckPt.y = BArmDepth.y + 1
        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, 0, 104, colUBack)

        ' The top edge mirrors the front: a horizontal line from center back, then a vertical line
        ' down to BArmDepth.
        dpP0.x = -gdBodyWidth
        dpP0.y = BArmDepth.y + 1
        dpP1.x = BArmDepth.x
        dpP1.y = BArmDepth.y + 1
        Call AddLineBP(dpP0, dpP1)
        dpP1.x = BArmDepth.x
        dpP1.y = BArmDepth.y + 1
        Call AddLineBP(BArmDepth, dpP1)

        dpP0.x = -gdBodyWidth
        dpP0.y = BArmDepth.y
        Call DrawMarkings(dpP0, BArmDepth)
        gdBNeckLength = LINELENGTH(dpP0, BArmDepth)
        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select
        Call EmpireBackWaistline()

        ' Seams are added before the label here, the reverse of the order used in the other back
        ' subs.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If

        dpP0.x = -(gdBodyWidth - 3)
        dpP0.y = BArmDepth.y - 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.x

    End Sub

    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressBallerinaFront ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressBallerinaFront()

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            giFBodySide = 0
            Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cb / 2

            FArmDepth.x = -FChest
            FArmDepth.y = udtMeas.Cb / 2 + BustAdj * 2 - udtSetting.Armdrop
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)
            NeckPt.x = gdpFNeckPt.x
            NeckPt.y = gdpFNeckPt.y
            ShoulderPt.x = gdpFShldPt.x
            ShoulderPt.y = gdpFShldPt.y
            If udtSetting.ShoulderLength > 0 Then
                ShoulderPt.y = gdpFShldPt.y + 0.25
            End If
            Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            ' gdFShLth is set from the adjusted shoulder. DressBallerinaBack, called at the end,
            ' uses it to place the back shoulder.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            UarmMid.x = ShoulderPt.x + 0.125
            UarmMid.y = ShoulderPt.y - 0.75
            ArmscyeTop.x = UarmMid.x + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - FArmDepth.y) / 2) + udtSetting.FChestLevel
            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)
            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UarmMid, ArmscyeTop, ArmscyeBottom)

            If udtStyle.WaistFit = 3 Then
                FSideWaist.x = FArmDepth.x
            End If
            gdpFSideWaist.x = FSideWaist.x
            gdpFSideWaist.y = FSideWaist.y

            Select Case udtStyle.ULength
                Case 2
                    Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                Case Else
                    Call AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select

            ' The second side is mirrored about center front and gets no shoulder or armhole of
            ' its own.
            giFBodySide = 1
            RArmscyeTop.x = -ArmscyeTop.x
            RFArmDepth.x = -FArmDepth.x
            RFArmDepth.y = FArmDepth.y
            RFSideWaist.x = -FSideWaist.x
            RFSideWaist.y = FSideWaist.y
            RUArmMid.x = -UarmMid.x
            RLArmMid.x = -LArmMid.x
            ' The mirrored arm depth is placed by Locate from its side waist with one third of the
            ' side seam plus Blousing. A seam of 9 with blousing 0 gives 3, so this side is much
            ' shorter.
            Call Locate(RFSideWaist, RFArmDepth, (gdFSideseamLength + udtSetting.Blousing) / 3, RFArmDepth)
            dpP0.x = RFArmDepth.x - 0.25
            dpP0.y = RFArmDepth.y + 0.05
            ' An arc from the neck point to that arm depth forms this side's upper edge, and its
            ' length is stored as gdFNeckLength.
            Call AddArcBP(NeckPt, dpP0, RFArmDepth)
            gdFNeckLength = LENGTHOFARC(NeckPt, dpP0, RFArmDepth)
            Call AddLineBP(RFArmDepth, RFSideWaist)
            ' A straight line between the two side waists forms the waistline in place of
            ' EmpireFrontWaistline.
            Call AddLineBP(FSideWaist, RFSideWaist)
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

            dpP0.x = -3
            dpP0.y = FArmDepth.y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            ' gdFWaistLength is copied into gdFStWaistLen. The back is then drafted, reading
            ' gdFSideseamLength and gdFShLth set in this sub.
            giFBodySide = 0
            gdFStWaistLen = gdFWaistLength

            Call DressBallerinaBack()

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressBallerinaBack ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressBallerinaBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        giBBodySide = 0
        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        BWDart = GetBackDartWidth(BWaist, BHip)

        Depth = udtMeas.Cb / 2
        BArmDepth.x = -(gdBodyWidth - BChest)
        BArmDepth.y = Depth
        ' The back arm depth follows the front side-seam length from DressBallerinaFront.
        Call Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        ShoulderPt.x = gdpBShldPt.x
        ShoulderPt.y = gdpBShldPt.y
        ' The shoulder is placed from gdpBNeckPt with the front shoulder length. Then gdpBNeckPt
        ' itself is lowered 0.25, which changes the shared point and not a copy.
        Locate(gdpBNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        gdpBNeckPt.y = gdpBNeckPt.y - 0.25
        Call AddLineBP(gdpBNeckPt, ShoulderPt)
        UarmMid.x = ShoulderPt.x - 0.125
        UarmMid.y = ShoulderPt.y - 0.75
        ArmscyeTop.x = UarmMid.x - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - BArmDepth.y) / 2) + udtSetting.BChestLevel
        Call DrawBackArmhole(BNeckPt, ShoulderPt, BArmDepth)

        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select

        ' Draw the Left side

        giBBodySide = 1
        ' The other back side mirrors BArmDepth across center back, and its side waist sits BWaist
        ' beyond center back; gdBodyWidth 10 and BWaist 3 give -13.
        LBArmDepth.x = -(gdBodyWidth + BChest)
        LBArmDepth.y = BArmDepth.y
        LBSideWaist.x = -(gdBodyWidth + BWaist)
        LBSideWaist.y = BSideWaist.y
        ' As on the front, this side's arm depth uses one third of the side seam plus Blousing.
        Call Locate(LBSideWaist, LBArmDepth, (gdFSideseamLength + udtSetting.Blousing) / 3, LBArmDepth)
        dpP0.x = LBArmDepth.x + 0.25
        dpP0.y = LBArmDepth.y + 0.05
        ' An arc from the lowered back neck point to the mirrored arm depth forms the upper edge,
        ' and its length becomes gdBNeckLength.
        Call AddArcBP(gdpBNeckPt, dpP0, LBArmDepth)
        gdBNeckLength = LENGTHOFARC(gdpBNeckPt, dpP0, LBArmDepth)
        Call AddLineBP(LBArmDepth, LBSideWaist)
        ' A straight line between the two back side waists closes the bottom edge.
        Call AddLineBP(BSideWaist, LBSideWaist)

        dpP0.x = -(gdBodyWidth - 3)
        dpP0.y = BArmDepth.y
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.x
        ' gdBWaistLength is copied into gdBStWaistLen, and the side flag returns to 0.
        gdBStWaistLen = gdBWaistLength
        giBBodySide = 0

    End Sub

    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressOffShoulderFront ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressOffShoulderFront()

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            giFBodySide = 0
            Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cb / 2

            FArmDepth.x = -FChest
            FArmDepth.y = udtMeas.Cb / 2 + BustAdj * 2 - udtSetting.Armdrop
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            ' ArmscyeTop is taken from the front shoulder point: 0.375 right of it less
            ' FChestWidth in x, and halfway down to arm depth plus FChestLevel and twice BustAdj
            ' in y.
            ArmscyeTop.x = gdpFShldPt.x + 0.375 - udtSetting.FChestWidth
            ArmscyeTop.y = gdpFShldPt.y - ((gdpFShldPt.y - FArmDepth.y) / 2) + udtSetting.FChestLevel + BustAdj * 2

            ' dpP0 is the inner end of the strap, StrapWidth right of ArmscyeTop. It is set again
            ' after OffShoulderFrontNeckline, before the line across the strap is drawn.
            dpP0.x = ArmscyeTop.x + udtSetting.StrapWidth
            dpP0.y = ArmscyeTop.y
            Call OffShoulderFrontNeckline(BustAdj, dpP0, FrontFinLength, 100, colUFront)
            dpP0.x = ArmscyeTop.x + udtSetting.StrapWidth
            dpP0.y = ArmscyeTop.y
            Call AddLineBP(dpP0, ArmscyeTop)

            ' The lower armhole runs from ArmscyeTop to the arm-depth point, in place of a
            ' shoulder line and a full armhole.
            Call DrawLowerFrontArmhole(ArmscyeTop, FArmDepth)

            If udtStyle.WaistFit = 3 Then
                FSideWaist.x = FArmDepth.x
            End If
            gdpFSideWaist.x = FSideWaist.x
            gdpFSideWaist.y = FSideWaist.y

            Select Case udtStyle.ULength
                Case 2
                    Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                Case Else
                    Call AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select
            Call EmpireFrontWaistline()

            ' The label is placed at x = -4, 3 below arm depth.
            dpP0.x = -4
            dpP0.y = FArmDepth.y - 3
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressHalterFront ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressHalterFront()

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
            Call BustCupAdjustment(BustAdj)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)

            Depth = udtMeas.Cb / 2

            ' The halter arm depth adds twice BustAdj but has no Armdrop.
            FArmDepth.x = -FChest
            FArmDepth.y = Depth + BustAdj * 2
            Call DrawNecklineFront(0, FrontFinLength, BustAdj, HemAllowance, 100, colUFront)
            NeckPt.x = gdpFNeckPt.x
            NeckPt.y = gdpFNeckPt.y
            ShoulderPt.x = gdpFShldPt.x
            ShoulderPt.y = gdpFShldPt.y

            ' The armhole guides are computed from the original shoulder point, before it is
            ' replaced below.
            UarmMid.x = ShoulderPt.x + 0.125
            UarmMid.y = ShoulderPt.y - 0.75
            ArmscyeTop.x = UarmMid.x + 0.25 - udtSetting.FChestWidth
            ArmscyeTop.y = ShoulderPt.y - ((ShoulderPt.y - FArmDepth.y) / 2) + udtSetting.FChestLevel

            ' ShoulderPt is replaced by the point Locate finds 1.5 from gdpFNeckPt along the
            ' neck-to-shoulder line, and the line from the neck to that point is drawn.
            Call Locate(gdpFNeckPt, gdpFShldPt, 1.5, ShoulderPt)
            Call AddLineBP(gdpFNeckPt, ShoulderPt)
            ' The arm depth is moved by Locate with distance 0.5 on the FArmDepth to FSideWaist
            ' line, then 0.5 toward center front. The armhole arc from it to ShoulderPt gives
            ' gdFArmLength, and the side seam starts from the moved point.
            Call Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
            FArmDepth.x = FArmDepth.x + 0.5
            dpP1.x = FArmDepth.x + 0.25
            dpP1.y = FArmDepth.y + 0.1
            Call AddArcBP(FArmDepth, dpP1, ShoulderPt)
            gdFArmLength = LENGTHOFARC(FArmDepth, dpP1, ShoulderPt)

            If udtStyle.WaistFit = 3 Then
                FSideWaist.x = FArmDepth.x
            End If
            gdpFSideWaist.x = FSideWaist.x
            gdpFSideWaist.y = FSideWaist.y

            Select Case udtStyle.ULength
                Case 2
                    Call AddLineBP(FArmDepth, gdpEmpireFSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
                Case Else
                    Call AddLineBP(FArmDepth, FSideWaist)
                    gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End Select
            Call EmpireFrontWaistline()
            dpP0.x = ShoulderPt.x + 2
            dpP0.y = FArmDepth.y - 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    '////////////////////////////////////////////////////////////
    '//
    '// Sub DressHalterBack ()
    '//
    '////////////////////////////////////////////////////////////

    Friend Sub DressHalterBack()

        Call GetDressWaistLength(FrontFinLength, BackFinLength, HemAllowance)
        Call GetBackDartPoint(BUDartPoint, BLDartPoint)
        Call GetChest(FChest, BChest)
        Call GetHip(FHip, BHip)
        Call GetWaist(FWaist, BWaist)
        Call GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb / 2
        ' The back side is 0.5 inside BChest with no armhole drop, and the center-back top sits 2
        ' below arm depth.
        BArmDepth.x = -(gdBodyWidth - (BChest - 0.5))
        BArmDepth.y = Depth
        CbNeckPt.x = -gdBodyWidth
        CbNeckPt.y = BArmDepth.y - 2
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' GetEmpireFinLength overwrites the fin lengths from GetDressWaistLength. GetExtensions
        ' gets 0 for the front value, and only BExtension is passed on.
        Call GetEmpireFinLength(FrontFinLength, BackFinLength)
        Call GetExtensions(0, BExtension)
        Call DrawAlternateCenterBack(CbNeckPt, BackFinLength, HemAllowance, BExtension, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' The top edge is one arc from center back, through a point 0.25 out at the same height,
        ' to BArmDepth; its length is gdBNeckLength.
        dpP0.x = -gdBodyWidth
        dpP0.y = CbNeckPt.y
        dpP1.x = -(gdBodyWidth - 0.25)
        dpP1.y = CbNeckPt.y
        Call AddArcBP(dpP0, dpP1, BArmDepth)
        gdBNeckLength = LENGTHOFARC(dpP0, dpP1, BArmDepth)
        Select Case udtStyle.ULength
            Case 2
                Call AddLineBP(BArmDepth, gdpEmpireBSideWaist)
            Case Else
                Call AddLineBP(BArmDepth, BSideWaist)
        End Select
        Call EmpireBackWaistline()
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If

        ' The label sits 1 in from center back and 1 below the top edge.
        dpP0.x = -(gdBodyWidth - 1)
        dpP0.y = CbNeckPt.y - 1
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.x

    End Sub

End Module
