Option Strict Off
Option Explicit On

Imports System.Math

''' <summary>
''' Shared working state for every procedure in this module. All points and sizes are module fields,
''' so each procedure re-reads the measurements it needs. Values such as WaistLeftDart or ShoulderPt
''' left by one call stay visible to the next. The front procedures store gdFSideseamLength and the
''' back procedures read it to place BArmDepth, so a front is expected to be drawn before its back.
''' </summary>
Module modPeplumPrincessStyles
    Dim dDartWidth As Double
    Dim SideFUDartPoint As Point2d
    Dim SideBUDartPoint As Point2d
    Dim SideWaistLeftDart As Point2d
    Dim SideWaistRightDart As Point2d
    Dim FLDartPoint As Point2d
    Dim BUDartPoint As Point2d
    Dim BLDartPoint As Point2d
    Dim ArmscyeTop As Point2d
    Dim FSideHip As Point2d
    Dim BNeckPt As Point2d
    Dim SideDartAngle As Double
    Dim FArmDepth As Point2d
    Dim BArmDepth As Point2d
    Dim ArmscyeBottom As Point2d
    Dim ShoulderLeft As Point2d
    Dim ShoulderRight As Point2d
    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim WaistRightDart As Point2d
    Dim WaistLeftDart As Point2d
    Dim LArmMid As Point2d
    Dim UarmMid As Point2d
    Dim SideTop As Point2d
    Dim SideBottom As Point2d
    Dim BSideWaist As Point2d
    Dim SideDartCenter As Point2d
    Dim SideDartPt As Point2d
    Dim FWDart As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Dim FChest As Double
    Dim HemAllowance As Double
    Dim Depth As Double
    Dim BChest As Double
    Dim FWaist As Double
    Dim FSideWaist As Point2d
    Dim FUDartPoint As Point2d
    Dim LegLength As Double
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim FrontFinLength As Double
    Dim BackFinLength As Double
    Dim BWDart As Double
    Dim BustAdj As Double
    Dim BWaist As Double
    ''' <summary>
    ''' Draws the front and side front of the armhole princess; the princess line runs from the
    ''' armhole through FUDartPoint to the waist. It leaves gdFShLth, gdFArmTop, gdFArmBot,
    ''' gdFArmLength, gdFSideseamLength and gdFWaistLength in globals, plus gdEmpireFWaistLength
    ''' when belted.
    ''' </summary>
    Friend Sub PeplumArmscyePrincessFront()

        ' This procedure draws the pattern for the front of a glass style.
        ' The front glass pattern uses a dart at the shoulder
        ' to shape the bodice front at the Empire (Natural) Waistline then
        ' creates the Full or Flared front of the pattern by drawing dart
        ' from the Hiplineline at the Side Seam area to the Bustline at the
        ' Front Dart Point. Pattern drawn for the Left side of Centerfront.

        Try
            ' Set the layer and color for front sheath
            gActiveCAD.SetLayer(-1, cnUFL)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            ' Calculate a bust point dart based on pattern input dialog.
            BustCupAdjustment(BustAdj)

            ' Get X, Y coordinates for the front natural waist dart and lower dart points.
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Get chest, waist, and hip for front and back and set waist location 
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' Get the hem allowance, if one is needed. 
            HemAllowance = udtSetting.SeamAll

            ' Get length of front depth. 5/14/18
            Depth = (udtMeas.Cf / 3) * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
                                    SideDartCenter, SideDartPt)

            ' Get the dart angle from natural front waist to diamond side dart.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Arm depth moves along Y toward the waist line by twice the bust cup adjustment; for
            ' example, BustAdj 0.5 moves it 1. This comes after CalcAngle, so SideDartAngle is not
            ' affected. It comes before FSideWaist is located, so the side waist starts from the
            ' adjusted depth.
            FArmDepth.Y = FArmDepth.Y + BustAdj * 2


            ' Get waist side adjustments
            FSideWaist.X = -((FHip) - 0.75)
            FSideWaist.Y = 0
            ' Locate the natural waist dart
            FWDart = GetFrontDartWidth(FWaist, FHip)

            ' Calculate horizontal positions of Bodice natural waist dart
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0

            If udtStyle.BeltedFront Or udtStyle.ULength = Length.Tunic Or
               udtStyle.ULength = Length.Micro Then
                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If
            ' This is measured after the optional Locate calls and before Y is forced to
            ' FrontFinLength. For belted, tunic and micro lengths it is the width between the
            ' moved points. Otherwise both points still sit at Y 0, and the width equals FWDart,
            ' for example 1.5.
            dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)
            ' FSideWaist is located from FArmDepth before the side-dart rotation below swings
            ' FArmDepth, so it stays tied to the unrotated arm depth.
            Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
            ' Whatever Locate returned, the side waist and both dart legs end on the same
            ' horizontal waist line at FrontFinLength.
            FSideWaist.Y = FrontFinLength
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength
            ' Traces the front neckline curve. Param sends the Future U-Neckline value 
            ' argument as 0 because no direct input on the GarmentMeasure Form.

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            '
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' ShoulderRight is the dart position on the shoulder: half the neck-to-shoulder length
            ' plus ShoulderDartPos. For example, a 5 shoulder with ShoulderDartPos 0.25 gives 2.75
            ' from NeckPt.
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)


            ' Obtain distance of front side dart from UDP and locate points Right of Dart.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' Each LinePt call gets the point's own distance from FUDartPoint, so the result stays
            ' on the same radius turned by SideDartAngle. LegLength must be recomputed before
            ' every call. LArmMid and FArmDepth are passed as both input and output and are
            ' overwritten in place.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, cnUFront, colUFront)

            ' Traces the lines and curves of the shoulder length, shoulder width and
            ' armhole curve. The arguments pass the neckline, shoulder points as Variant 
            ' representing, respectively, point nearest the neckline and point farthest from
            ' neckline. Allows for front garments with a negative back length distance.

            AddLineBP(NeckPt, ShoulderPt)
            ' gdFShLth keeps this front shoulder length. PeplumPrincessPanelBack reads it to size
            ' the back shoulder when ShoulderLength is not zero.
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

            ' Find the length of arc of front top armhole and place marking at arc end
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)
            FilledRectangleMarking(ArmscyeTop)

            AddLineBP(ArmscyeTop, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, WaistRightDart)

            ' Set the layer and color for underarm section of bodice. Draws U-Side
            gActiveCAD.SetLayer(-1, cnUSFR)
            gActiveCAD.SetColor(-1, colUSFront)

            ' Add the lower armhole curve and set the underarm area (U-Side points) 
            ' starting at side dart and ending at Hipline.
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)

            ' Find the length of arc of lower armhole and place marking at arc end
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            ' The total front armhole length is the upper arc plus the lower arc, measured across
            ' the side dart.
            gdFArmLength = gdFArmTop + gdFArmBot

            Select Case udtStyleText.UStyle
                Case "Crop Top", "Cropped"
                    ' Crop styles put the side waist straight below the arm depth, which gives a
                    ' vertical side seam. This runs before the side seam length is stored, so the
                    ' stored length is for the vertical seam.
                    FSideWaist.X = FArmDepth.X
            End Select

            AddLineBP(FArmDepth, FSideWaist)

            ' Locate points to construct the right dart of the sheath waist
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            ' P2 sits 0.25 short of P1 on the same dart leg and gives the dart-tip arc its third
            ' point.
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ArmscyeBottom, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            ' The belted front stores its side seam plus BeltWidth, and the back procedures
            ' subtract BeltWidth again when placing BArmDepth, so both bodice side seams match.
            ' For example, a seam of 7 with a belt of 1.5 stores 8.5, and the back uses 7.
            If udtStyle.BeltedFront Then
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist) + udtSetting.BeltWidth
            Else
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End If

            AddLineBP(WaistLeftDart, FSideWaist)
            If udtStyle.BeltedFront Then
                dpP0.X = 0
                dpP0.Y = FSideWaist.Y
                ' The belted waist length runs from centre front (X 0) to the side waist, less the
                ' dart taken out. For example, a side waist 9 from centre front and a dart of 1.5
                ' give 7.5.
                gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - dDartWidth
            End If

            ' The stored waist length is the measurement from GetWaist, not the length of the
            ' drawn waist line.
            gdFWaistLength = FWaist

            ' The grainline runs 3 to the right of the arm depth, from arm depth level to 3 beyond
            ' the waist line.
            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' Draw Waist front darts
            If udtStyle.NumFTorsoDarts > 0 Then
                PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
            End If
            ' Add Belted front
            If udtStyle.BeltedFront Then
                BeltFront()
            End If

            ' Style names must match exactly, including case; any other value draws no peplum.
            ' Only Straight, Graduated, Split and Petal have a back piece in the back procedures,
            ' and Straight and Split share the same drawing.
            Select Case udtStyleText.PeplumStyle
                Case "Straight" : StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered" : GatheredPeplum()
                Case "Flounce" : CircularPeplum()
                Case "Graduated" : GraduatedPeplumFront(FSideWaist, FHip)
                Case "Split" : StraightPeplumFront(FSideWaist, FHip)
                Case "Pleated" : PeplumKnifePleatedSkirt()
                Case "Petal" : PetalPeplumFront()
                Case "Handkerchief" : HandkerchiefSkirt()
                Case "Waistband" : PeplumWaistband()
            End Select

            ' Add text and style name
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, cnUFront)

            ' Add text to Side point
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, cnUSFR)

            ' Seam allowances are added only when SeamAll is above zero; zero or a negative value
            ' leaves the pieces without allowance.
            If udtSetting.SeamAll > 0 Then AddSeams(cnUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(cnUSFR, colUSFront, True)

            ' Only the side front layer is moved. The front stays where it was drawn, on the
            ' centre front line at X 0.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(cnUSFR, dpP0)

        Catch ex As Exception
            ' Any failure is reported with this procedure's name. Entities already added stay in
            ' the drawing, and the remaining steps, including piece separation, are skipped.
            Dim ErrorString As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(ErrorString, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Draws the back and side back of the armhole princess. It depends on gdFSideseamLength from
    ''' the front, and it stores gdBWaistLength, gdEmpireBWaistLength when belted, and the two piece
    ''' offsets.
    ''' </summary>
    Friend Sub PeplumArmscyePrincessBack()
        ' ------------------------------------------------------------------------------------
        '   Purpose: Creates basic back pattern which must be
        '            modified for specific styles.  It basically
        '            draw the neckline seam allowance, and
        '            finds the shoulder points, armhole,and side seam.
        '            Use only for basic armhole princess
        ' ------------------------------------------------------------------------------------
        Dim blnSleevelessFront As Boolean = True

        ' Set the layer and color for back sheath
        gActiveCAD.SetLayer(-1, cnUBL)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        ' Get chest, waist, and hip for front and back and set waist location 
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' Get the hem allowance, if one is needed. 
        HemAllowance = udtSetting.SeamAll

        ' Calculate the width of back natural waist dart from Vandermiere method
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' Get length to start bust point. Using formula 
        ' depth = (center front wlnk distance /3) * 2
        Depth = udtMeas.Cf / 3 * 2

        ' Get X, Y coordinates for the back natural waist dart and lower dart points.
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        ' Calculate horizontal and vertical positions of Bodice diamond side dart
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' Calculate the horizontal and vertical positions of Front of Sheath Waist 
        ' with vertical
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength

        ' Calculate horizontal positions of Bodice natural waist dart
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0


        If udtStyle.BeltedBack Or udtStyle.ULength = Length.Tunic Or
           udtStyle.ULength = Length.Micro Then
            Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If
        dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)
        DrawNecklineBack(BackFinLength, cnUBack, colUBack) ' 4/20/19

        ' Layer and colour are set again after DrawNecklineBack, so the following lines go onto
        ' cnUBL whatever layer the neckline call left active.
        gActiveCAD.SetLayer(-1, cnUBL)
        gActiveCAD.SetColor(-1, colUBack)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y

        ' Make adjustment of back depth, if necessary
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' Calculate horizontal placement of armdepth
        BArmDepth.X = -(gdBodyWidth - (BChest + 0.25))

        ' Draw back armhole
        ' Returns ShoulderPoint, UarmMid, ArmsyceTop, LArmMid, ArmscyeBottom
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        CalcBackArmscyePrincessDarts(ArmscyeTop, ArmscyeBottom)

        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        ' Add ease to underarm shoulder
        If (udtStyle.FDartShape = Shape.Bodice And udtStyle.FDarts = Darts.Princess) Or
            giGarmentType = Garment.Empire Then
            Locate(BNeckPt, ShoulderPt, 0.5, P1)
            FilledEaseCircleMarking(P1)
            Locate(ShoulderPt, BNeckPt, 0.5, P1)
            FilledEaseCircleMarking(P1)
        End If

        ' Draw the Upper Armhole
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        ' The arc middle point is just off the dart point (0.1 across, 0.25 down), so the line
        ' from the armhole to the dart point is drawn as a shallow curve ending at BUDartPoint.
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeTop, dpP1, BUDartPoint)
        LegLength = LENGTHOFARC(ArmscyeTop, dpP1, BUDartPoint)
        AddLineBP(BUDartPoint, WaistLeftDart)
        FilledCircleMarking(BUDartPoint)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, WaistLeftDart)

        ' Set the layer and color for underarm section of bodice. Draws U-Side
        gActiveCAD.SetLayer(-1, cnUSBL)
        gActiveCAD.SetColor(-1, colUSBack)

        ' Moves BArmDepth so the back side seam matches the stored front length. A belted back
        ' takes off the BeltWidth that the front added.
        Select Case udtStyle.BeltedBack
            Case False : Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            Case True : Locate(BSideWaist, BArmDepth, gdFSideseamLength - udtSetting.BeltWidth, BArmDepth)
        End Select

        DrawLowerBackArmhole(ArmscyeBottom, BArmDepth, LArmMid)
        ' Add arc to look similar to CAD
        dpP1.X = BUDartPoint.X + 0.1
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(ArmscyeBottom, dpP1, BUDartPoint)
        AddLineBP(BUDartPoint, WaistRightDart)
        FilledCircleMarking(BUDartPoint)

        ' Resets BSideWaist, which was handed to CalcBackArmDepth, to the hip position before the
        ' side seam is drawn.
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength

        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(WaistRightDart, BSideWaist)
        AddLineBP(WaistRightDart, BSideWaist)

        If udtStyle.BeltedBack Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = BSideWaist.Y
            gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist) - dDartWidth
        End If

        gdBWaistLength = BWaist

        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = FrontFinLength + 3
        DrawGrainline(dpP0, dpP1)

        ' Draw Back Waist Darts
        If udtStyle.NumBTorsoDarts > 0 Then
            PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
        End If

        ' Add Belted Back. 
        If udtStyle.BeltedBack Then
            BeltBack()
        End If

        Select Case udtStyleText.PeplumStyle
            Case "Straight" : StraightPeplumBack(BSideWaist, BHip)
            Case "Graduated" : GraduatedPeplumBack(BSideWaist, BHip)
            Case "Split" : StraightPeplumBack(BSideWaist, BHip)
            Case "Petal" : StraightPeplumBack(BSideWaist, BHip)
        End Select
        ' Add text and style name
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, cnUBack)

        ' Add text to Side point
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, cnUSBack)

        If udtSetting.SeamAll > 0 Then AddSeams(cnUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(cnUSBack, colUSBack, True)

        ' The side back moves by the returned offset, and the centre back then moves 3 further
        ' left. Both offsets are kept in gdSideBackXOffset and gdBackXOffset. The back procedures
        ' have no error handler, so an exception reaches the caller.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(cnUSBack, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        SeparatePieces(cnUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Shoulder princess front. It follows the armscye front, but the shoulder and upper armhole
    ''' are also swung by SideDartAngle, so the princess line reaches the shoulder.
    ''' </summary>
    Friend Sub PeplumShoulderPrincessFront()

        ' This procedure draws the pattern for the front of a glass style.
        ' The front glass pattern uses a dart at the shoulder
        ' to shape the bodice front at the Empire (Natural) Waistline then
        ' creates the Full or Flared front of the pattern by drawing dart
        ' from the Hiplineline at the Side Seam area to the Bustline at the
        ' Front Dart Point. Pattern drawn for the Left side of Centerfront.

        Try
            ' Set the layer and color for front sheath
            gActiveCAD.SetLayer(-1, cnUFL)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            ' Calculate a bust point dart based on pattern input dialog.
            BustCupAdjustment(BustAdj)

            ' Get X, Y coordinates for the front natural waist dart and lower dart points.
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Get chest, waist, and hip for front and back and set waist location 
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' Get the hem allowance, if one is needed. 
            HemAllowance = udtSetting.SeamAll

            ' Get length of front depth. 5/14/18
            Depth = (udtMeas.Cf / 3) * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
                                    SideDartCenter, SideDartPt)

            ' Get the dart angle from natural front waist to diamond side dart.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            ' Get waist side adjustments
            FSideWaist.X = -((FHip) - 0.75)
            FSideWaist.Y = 0
            ' Locate the natural waist dart
            FWDart = GetFrontDartWidth(FWaist, FHip)

            ' Calculate horizontal positions of Bodice natural waist dart
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0

            If udtStyle.BeltedFront Or udtStyle.ULength = Length.Tunic Or
               udtStyle.ULength = Length.Micro Then
                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If
            dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)
            Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
            FSideWaist.Y = FrontFinLength
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength
            ' Traces the front neckline curve. Param sends the Future U-Neckline value 
            ' argument as 0 because no direct input on the GarmentMeasure Form.

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            '
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)


            ' Obtain distance of front side dart from UDP and locate points Right of Dart.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' Now we will make the adjustments for ArmTop line over the dart. note. 
            ' if this is not made then the Arctoarc calc starts at armscyetop 
            ' instead of shoulder point. 8/28/19
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)

            ' Use this portion to calculate the Shoulder Line
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            ' The shoulder point and the shoulder dart point are swung by SideDartAngle as well,
            ' so on this style the dart opens at the shoulder. ShoulderRight was taken from the
            ' unrotated ShoulderPt and must stay before this step. ShoulderLeft is ShoulderRight
            ' after rotation.
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)
            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, cnUFront, colUFront)

            ' Traces the lines and curves of the shoulder length, shoulder width and
            ' armhole curve. The arguments pass the neckline, shoulder points as Variant 
            ' representing, respectively, point nearest the neckline and point farthest from
            ' neckline. Allows for front garments with a negative back length distance.

            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)
            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            dpP0.X = 0
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, WaistRightDart)

            ' Set the layer and color for underarm section of bodice. Draws U-Side
            gActiveCAD.SetLayer(-1, cnUSFR)
            gActiveCAD.SetColor(-1, colUSFront)

            ' ------ Calculate the left part from Center ---------------------

            AddLineBP(ShoulderLeft, ShoulderPt)

            ' Draw upper armhole arc. ArmscyeTop is weird point. 7/26/19
            AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

            ' Find the length of arc of front top armhole and place marking at arc end
            gdFArmTop = LENGTHOFARC(ShoulderPt, UarmMid, ArmscyeTop)


            ' Add the lower armhole curve and set the underarm area (U-Side points) 
            ' starting at side dart and ending at Hipline.
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)

            ' Find the length of arc of lower armhole and place marking at arc end
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            ' ArmscyeTop now equals ArmscyeBottom, so this single marking serves both armhole
            ' arcs.
            FilledRectangleMarking(ArmscyeTop)

            ' Locate points to construct the right dart of the sheath waist
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            ' Here the side seam length is stored before the crop adjustment. For crop styles it
            ' is therefore measured to the hip-based side waist.
            If udtStyle.BeltedFront Then
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist) + udtSetting.BeltWidth
            Else
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End If
            Select Case udtStyleText.UStyle
                Case "Crop Top", "Cropped"
                    FSideWaist.X = FArmDepth.X
            End Select
            AddLineBP(FArmDepth, FSideWaist)
            AddLineBP(FSideWaist, WaistLeftDart)
            If udtStyle.BeltedFront Then
                dpP0.X = 0
                dpP0.Y = FSideWaist.Y
                gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - dDartWidth
            End If

            gdFWaistLength = FWaist

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' Draw Waist front darts
            If udtStyle.NumFTorsoDarts > 0 Then
                PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
            End If

            ' Add Belted front
            If udtStyle.BeltedFront Then
                BeltFront()
            End If

            Select Case udtStyleText.PeplumStyle
                Case "Straight" : StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered" : GatheredPeplum()
                Case "Flounce" : CircularPeplum()
                Case "Graduated" : GraduatedPeplumFront(FSideWaist, FHip)
                Case "Split" : StraightPeplumFront(FSideWaist, FHip)
                Case "Pleated" : PeplumKnifePleatedSkirt()
                Case "Petal" : PetalPeplumFront()
                Case "Handkerchief" : HandkerchiefSkirt()
                Case "Waistband" : PeplumWaistband()
            End Select

            ' Add text and style name
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, cnUFront)

            ' Add text to Side point
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, cnUSFR)

            If udtSetting.SeamAll > 0 Then AddSeams(cnUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(cnUSFR, colUSFront, True)

            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(cnUSFR, dpP0)

        Catch ex As Exception
            Dim ErrorString As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(ErrorString, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Shoulder princess back. The princess seam runs from gdpBShoulderDtPt to BUDartPoint, and the
    ''' armhole is calculated twice.
    ''' </summary>
    Friend Sub PeplumShoulderPrincessBack()
        ' ------------------------------------------------------------------------------------
        '   Purpose: Creates basic back pattern which must be
        '            modified for specific styles.  It basically
        '            draw the neckline seam allowance, and
        '            finds the shoulder points, armhole,and side seam.
        ' ------------------------------------------------------------------------------------
        Dim blnSleevelessFront As Boolean = True

        ' Set the layer and color for back sheath
        gActiveCAD.SetLayer(-1, cnUBL)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        ' Calculate a bust point dart based on pattern input dialog.
        BustCupAdjustment(BustAdj)

        ' Get chest, waist, and hip for front and back and set waist location 
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' Get the hem allowance, if one is needed. 
        HemAllowance = udtSetting.SeamAll

        ' Calculate the width of back natural waist dart from Vandermiere method
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' Get length to start bust point. Using formula 
        ' depth = (center front wlnk distance /3) * 2
        Depth = udtMeas.Cf / 3 * 2

        ' Get X, Y coordinates for the back natural waist dart and lower dart points.
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        ' Calculate horizontal and vertical positions of Bodice diamond side dart
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        DrawNecklineBack(BackFinLength, cnUBack, colUBack) ' 9/21/19

        gActiveCAD.SetLayer(-1, cnUBL)
        gActiveCAD.SetColor(-1, colUBack) ' 4/20/19

        CalcBackShoulderDarts()

        ' Redefine Where shoulder line is located for modern gapping methodo9logy. 8/29/19
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        Locate(ShoulderPt, NeckPt, -0.5, ShoulderPt)

        ' Draw back armhole
        ' Returns ShoulderPoint, UarmMid, ArmsyceTop, LArmMid, ArmscyeBottom
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)


        ' Calculate horizontal and vertical positions of back waist dart
        ' Calculate the horizontal and vertical positions of Front of Sheath Waist 

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength


        ' With no torso darts, the side waist uses the waist width. This value only feeds the
        ' Locate of BArmDepth, because BSideWaist is reset to the hip position before the side
        ' seam is drawn.
        If udtStyle.NumBTorsoDarts = 0 Then
            BSideWaist.X = -(gdBodyWidth - (BWaist))
        End If

        ' Calculate the width of back natural waist dart from Vandermiere method
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' Calculate horizontal positions of Bodice natural waist dart
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        ' Make edits to get better alignment with center front for anterior/posterior
        If udtStyle.BeltedBack Or udtStyle.ULength = Length.Tunic Or
           udtStyle.ULength = Length.Micro Then
            Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If
        dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)

        ' Draw the Upper Armhole
        AddLineBP(NeckPt, gdpLeftBackDt)
        If (udtStyle.FDartShape = Shape.Bodice And udtStyle.FDarts = Darts.Princess) Or
           giGarmentType = Garment.Empire Then
            Locate(NeckPt, gdpLeftBackDt, 0.5, P1)
            FilledEaseCircleMarking(P1)
        End If
        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)
        ' Add the left leg of dart
        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)


        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(dpP0, WaistLeftDart)

        ' Set the layer and color for underarm section of bodice. Draws U-Side
        gActiveCAD.SetLayer(-1, cnUSBL)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)
        If (udtStyle.FDartShape = Shape.Bodice And udtStyle.FDarts = Darts.Princess) Or
            giGarmentType = Garment.Empire Then
            Locate(ShoulderPt, gdpRightBackDt, 0.5, P0)
            FilledEaseCircleMarking(P0)
        End If
        Select Case udtStyle.BeltedBack
            Case False : Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            Case True : Locate(BSideWaist, BArmDepth, gdFSideseamLength - udtSetting.BeltWidth, BArmDepth)
        End Select

        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        ' Draw lower back armhole
        DrawLowerBackArmhole(ArmscyeBottom, BArmDepth, LArmMid)

        AddLineBP(BUDartPoint, WaistRightDart)
        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength
        Select Case udtStyleText.UStyle
            Case "Crop Top", "Cropped"
                BSideWaist.X = BArmDepth.X
        End Select

        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(WaistRightDart, BSideWaist)

        ' Add grainline
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 3
        dpP1.Y = FrontFinLength + 3
        DrawGrainline(dpP0, dpP1)

        If udtStyle.BeltedBack Then

            dpP0.X = -gdBodyWidth
            dpP0.Y = BSideWaist.Y
            gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist) - dDartWidth
        End If
        gdBWaistLength = BWaist
        ' Draw Back Waist Darts
        If udtStyle.NumBTorsoDarts > 0 Then
            PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
        End If


        ' Add Belted Back. 
        If udtStyle.BeltedBack Then
            BeltBack()
        End If

        Select Case udtStyleText.PeplumStyle
            Case "Straight" : StraightPeplumBack(BSideWaist, BHip)
            Case "Graduated" : GraduatedPeplumBack(BSideWaist, BHip)
            Case "Split" : StraightPeplumBack(BSideWaist, BHip)
            Case "Petal" : StraightPeplumBack(BSideWaist, BHip)
        End Select


        ' Add text and style name
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, cnUBack)

        ' Add text to Side point
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, cnUSBack)

        If udtSetting.SeamAll > 0 Then AddSeams(cnUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(cnUSBack, colUSBack, True)

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(cnUSBack, dpP0)
        gdSideBackXOffset = dpP0.X

        ' dpP0.Y keeps the Y returned by GetSeparatePiecesBackOffset, so the centre back moves by
        ' the same Y as the side back.
        dpP0.X = dpP0.X - 3
        SeparatePieces(cnUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

    ''' <summary>
    ''' Neckline princess front. The dart legs run from FUDartPoint to the neckline points
    ''' gdpNeckTop and gdpNeckBottom.
    ''' </summary>
    Friend Sub PeplumNecklinePrincessFront()

        ' This procedure draws the pattern for the front of a Frank style.
        ' The front frank pattern uses a dart at the shoulder
        ' to shape the bodice front at the Empire (Natural) Waistline then
        ' creates the Full or Flared front of the pattern by drawing dart
        ' from the Hiplineline at the Side Seam area to the Bustline at the
        ' Front Dart Point. Pattern drawn for the Left side of Centerfront.

        Try
            ' Set the layer and color for front sheath
            gActiveCAD.SetLayer(-1, cnUFL)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            ' Calculate a bust point dart based on pattern input dialog.
            BustCupAdjustment(BustAdj)

            ' Get X, Y coordinates for the front natural waist dart and lower dart points.
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Get chest, waist, and hip for front and back and set waist location 
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)

            ' Get length of front depth. 5/14/18
            Depth = (udtMeas.Cf / 3) * 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
                                    SideDartCenter, SideDartPt)

            ' Get the dart angle from natural front waist to diamond side dart.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            ' Get waist side adjustments
            FSideWaist.X = -((FHip) - 0.75)
            FSideWaist.Y = 0
            ' Locate the natural waist dart
            FWDart = GetFrontDartWidth(FWaist, FHip)

            ' Calculate horizontal positions of Bodice natural waist dart
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0

            If udtStyle.BeltedFront Or udtStyle.ULength = Length.Tunic Or
               udtStyle.ULength = Length.Micro Then
                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If
            dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)

            Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
            FSideWaist.Y = FrontFinLength
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength

            ' Traces the front neckline curve. Param sends the Future U-Neckline value 
            ' argument as 0 because no direct input on the GarmentMeasure Form.

            If udtStyle.WaistFit = Fit.Semi Then
                FSideWaist.X = FArmDepth.X
            End If

            ' In this variant the neckline is drawn before NeckPt and ShoulderPt are read from
            ' gdpFNeckPt and gdpFShldPt.
            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, cnUFront, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            '
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            ' Traces the lines and curves of the shoulder length, shoulder width and
            ' armhole curve. The arguments pass the neckline, shoulder points as Variant 
            CalcUpperFrontDarts(NeckPt, ShoulderPt, FUDartPoint, UarmMid, LArmMid, FArmDepth, SideDartAngle, ShoulderRight, ShoulderLeft, ArmscyeTop, ArmscyeBottom)
            ' representing, respectively, point nearest the neckline and point farthest from
            ' neckline. Allows for front garments with a negative back length distance.

            AddLineBP(FUDartPoint, gdpNeckBottom)
            AddLineBP(FUDartPoint, WaistRightDart)
            Locate(FUDartPoint, gdpNeckBottom, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            AddLineBP(dpP0, WaistRightDart)

            ' Set the layer and color for underarm section of bodice. Draws U-Side
            gActiveCAD.SetLayer(-1, cnUSFR)
            gActiveCAD.SetColor(-1, colUSFront)

            ' Draw the Shoulderline of U-Side
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            ' Call to draw upper and lower armholes. 
            Select Case udtStyle.ArmholeType
                Case Armhole.Princess
                    ' Draw Front Armhole
                    DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth,
                                     UarmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
                Case Else
                    ' Add the upper armhole curve
                    DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

                    ' Add the lower armhole curve
                    DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            End Select

            ' Locate points to construct the right dart of the sheath waist
            Locate(FUDartPoint, gdpNeckTop, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(gdpNeckTop, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            If udtStyle.BeltedFront Then
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist) + udtSetting.BeltWidth
            Else
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End If

            Select Case udtStyleText.UStyle
                Case "Crop Top", "Cropped"
                    FSideWaist.X = FArmDepth.X
            End Select

            AddLineBP(FArmDepth, FSideWaist)
            AddLineBP(WaistLeftDart, FSideWaist)
            If udtStyle.BeltedFront Then
                dpP0.X = 0
                dpP0.Y = FSideWaist.Y
                gdEmpireFWaistLength = LINELENGTH(dpP0, FSideWaist) - dDartWidth
            End If

            gdFWaistLength = FWaist

            dpP0.X = FArmDepth.X + 3
            dpP0.Y = FArmDepth.Y
            dpP1.X = FArmDepth.X + 3
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' Draw Waist front darts
            If udtStyle.NumFTorsoDarts > 0 Then
                PeplumFrontWaistDarts(FUDartPoint, FWaist, FHip, WaistRightDart, WaistLeftDart)
            End If


            ' Add Belted front
            If udtStyle.BeltedFront Then
                BeltFront()
            End If

            Select Case udtStyleText.PeplumStyle
                Case "Straight" : StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered" : GatheredPeplum()
                Case "Flounce" : CircularPeplum()
                Case "Graduated" : GraduatedPeplumFront(FSideWaist, FHip)
                Case "Split" : StraightPeplumFront(FSideWaist, FHip)
                Case "Pleated" : PeplumKnifePleatedSkirt()
                Case "Petal" : PetalPeplumFront()
                Case "Handkerchief" : HandkerchiefSkirt()
                Case "Waistband" : PeplumWaistband()
            End Select


            ' Add text and style name
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, cnUFront)

            ' Add text to Side point
            dpP0.X = FArmDepth.X + 4
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, cnUSFR)

            If udtSetting.SeamAll > 0 Then AddSeams(cnUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(cnUSFR, colUSFront, True)
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(cnUSFR, dpP0)

        Catch ex As Exception
            Dim ErrorString As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(ErrorString, ex)

        End Try
    End Sub
    ''' <summary>
    ''' Neckline princess back. The side seam follows WaistFit and crop style, and the armhole
    ''' drawing follows ArmholeType.
    ''' </summary>
    Friend Sub PeplumNecklinePrincessBack()
        ' ------------------------------------------------------------------------------------
        '   Purpose: Creates basic back pattern which must be
        '            modified for specific styles.  It basically
        '            draw the neckline seam allowance, and
        '            finds the shoulder points, armhole,and side seam.
        ' ------------------------------------------------------------------------------------
        Dim blnSleevelessFront As Boolean = True

        ' Set the layer and color for back sheath
        gActiveCAD.SetLayer(-1, cnUBL)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        ' Get X, Y coordinates for the back natural waist dart and lower dart points.
        GetBackDartPoint(BUDartPoint, BLDartPoint)


        ' Get chest, waist, and hip for front and back and set waist location 
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' Get the hem allowance, if one is needed. 
        HemAllowance = udtSetting.SeamAll

        ' Calculate the length to start bust point
        ' depth = (center front wlnk distance /3) * 2
        Depth = udtMeas.Cf / 3 * 2

        ' Calculate the width of back waist darts
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' Calculate horizontal and vertical positions of Bodice diamond side dart
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' Calculate the horizontal and vertical positions of Front of Sheath Waist 
        ' with vertical
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength

        ' With no torso darts, the waist width is used here only for placing BArmDepth. The side
        ' waist is set again from fit and crop style before the side seam is drawn.
        If udtStyle.NumBTorsoDarts = 0 Then
            BSideWaist.X = -(gdBodyWidth - (BWaist))
        End If

        BWDart = GetBackDartWidth(BWaist, BHip)

        ' Calculate horizontal positions of Bodice natural waist dart
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        ' Make edits to get better alignment with center front for anterior/posterior
        If udtStyle.BeltedBack Or udtStyle.ULength = Length.Tunic Or
           udtStyle.ULength = Length.Micro Then
            Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If
        dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)

        ' Traces the lines and curves of the side back armhole seam. This armhole
        ' excludes the shoulder dart. 8/24/19
        DrawNecklineBack(BackFinLength, cnUBack, colUBack)

        gActiveCAD.SetLayer(-1, cnUBL)
        gActiveCAD.SetColor(-1, colUBack) ' 4/20/19

        ' DRAW BACK ARMHOLE
        ' Draw the Upper Armhole
        AddLineBP(BUDartPoint, gdpLeftBackDt)
        ' Add the left leg of dart
        AddLineBP(BUDartPoint, WaistLeftDart)
        FilledCircleMarking(BUDartPoint)
        dpP0.X = WaistLeftDart.X - 0.25
        dpP0.Y = WaistLeftDart.Y

        ' Notch mark 0.25 toward centre back from the left waist dart leg.
        DrawNotch(WaistLeftDart, dpP0)
        dpP0.X = -gdBodyWidth
        dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, WaistLeftDart)

        ' Set the layer and color for underarm section of bodice. Draws U-Side
        gActiveCAD.SetLayer(-1, cnUSBL)
        gActiveCAD.SetColor(-1, colUSBack)

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        '- Draw U-side Shoulderline; Trace the back shoulderline and back neckline (when
        '             the measurement is not 0)
        AddLineBP(BUDartPoint, gdpRightBackDt)

        DrawBackShoulderLine(BNeckPt, ShoulderPt)

        If (udtStyle.FDartShape = Shape.Bodice And udtStyle.FDarts = Darts.Princess) Or
            giGarmentType = Garment.Empire Then
            Locate(BNeckPt, ShoulderPt, 0.5, P1)
            FilledEaseCircleMarking(P1)
            Locate(ShoulderPt, BNeckPt, 0.5, P1)
            FilledEaseCircleMarking(P1)
        End If

        Select Case udtStyle.BeltedBack
            Case False : Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
            Case True : Locate(BSideWaist, BArmDepth, gdFSideseamLength - udtSetting.BeltWidth, BArmDepth)
        End Select

        '
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)


        Select Case udtStyle.ArmholeType
            Case Armhole.Princess
                DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth,
                    UarmMid, ArmscyeTop, LArmMid)
            Case Else
                DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)
                DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)
        End Select

        AddLineBP(BUDartPoint, WaistRightDart)
        FilledCircleMarking(BUDartPoint)

        ' Semi-fitted: the side seam is vertical below the arm depth. Otherwise it ends at the hip
        ' width less 0.75.
        If udtStyle.WaistFit = Fit.Semi Then
            BSideWaist.X = BArmDepth.X
            BSideWaist.Y = BackFinLength
        Else
            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = BackFinLength
        End If

        Select Case udtStyleText.UStyle
            Case "Crop Top", "Cropped"
                BSideWaist.X = BArmDepth.X
        End Select

        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(WaistRightDart, BSideWaist)

        ' Add grainline
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        If udtStyle.BeltedBack Then
            dpP0.X = -gdBodyWidth
            dpP0.Y = BSideWaist.Y
            gdEmpireBWaistLength = LINELENGTH(dpP0, BSideWaist) - dDartWidth
        End If

        gdBWaistLength = BWaist
        ' Draw Back Waist Darts
        If udtStyle.NumBTorsoDarts > 0 Then
            PeplumBackWaistDarts(BWaist, BHip, WaistRightDart, WaistLeftDart)
        End If

        ' Add Belted Back. 
        If udtStyle.BeltedBack Then
            BeltBack()
        End If

        Select Case udtStyleText.PeplumStyle
            Case "Straight" : StraightPeplumBack(BSideWaist, BHip)
            Case "Graduated" : GraduatedPeplumBack(BSideWaist, BHip)
            Case "Split" : StraightPeplumBack(BSideWaist, BHip)
            Case "Petal" : StraightPeplumBack(BSideWaist, BHip)
        End Select

        ' Add text and style name
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, cnUBack)

        ' Add text to Side point
        dpP0.X = BUDartPoint.X + 2
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Side Back"
        DrawText(dpP0, cnUSBack)

        If udtSetting.SeamAll > 0 Then AddSeams(cnUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(cnUSBack, colUSBack, True)

        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(cnUSBack, dpP0)
        gdSideBackXOffset = dpP0.X

        dpP0.X = dpP0.X - 3
        SeparatePieces(cnUBack, dpP0)
        gdBackXOffset = dpP0.X

    End Sub
    ''' <summary>
    ''' Panel front. It draws three pieces (front, centre panel and side front) with two waist darts
    ''' of equal width, 3 apart.
    ''' </summary>
    Friend Sub PeplumPrincessPanelFront()

        ' This procedure draws the pattern for the front of a glass style.
        ' The front glass pattern uses a dart at the shoulder
        ' to shape the bodice front at the Empire (Natural) Waistline then
        ' creates the Full or Flared front of the pattern by drawing dart
        ' from the Hiplineline at the Side Seam area to the Bustline at the
        ' Front Dart Point. Pattern drawn for the Left side of Centerfront.

        Try
            ' Set the layer and color for front sheath
            gActiveCAD.SetLayer(-1, cnUFL)
            gActiveCAD.SetColor(-1, colUFront)

            GetDressWaistLength(FrontFinLength, BackFinLength)

            ' Calculate a bust point dart based on pattern input dialog.
            BustCupAdjustment(BustAdj)

            ' Get X, Y coordinates for the front natural waist dart and lower dart points.
            GetFrontDartPoint(FUDartPoint, FLDartPoint)

            ' Get chest, waist, and hip for front and back and set waist location 
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            ' Get the hem allowance, if one is needed. 
            HemAllowance = udtSetting.SeamAll

            ' Get length of front depth. 5/14/18
            Depth = (udtMeas.Cf / 3) * 2

            ' The Front dartwidth of the side dart to make flare in the skirt. 
            ' Formula from Vandermiere Vol 2 p.75.       
            FWDart = (((FHip) - 0.75) - FWaist) / 2

            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth,
                                    SideDartCenter, SideDartPt)

            ' Get the dart angle from natural front waist to diamond side dart.
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)

            FArmDepth.Y = FArmDepth.Y + BustAdj * 2

            Depth = (udtMeas.Cf / 3) * 2

            ' Calculate horizontal positions of Bodice natural waist dart
            WaistLeftDart.X = FUDartPoint.X - FWDart / 2
            WaistLeftDart.Y = 0
            WaistRightDart.X = FUDartPoint.X + FWDart / 2
            WaistRightDart.Y = 0

            If udtStyle.BeltedFront Or udtStyle.ULength = Length.Tunic Or
               udtStyle.ULength = Length.Micro Then
                Locate(WaistRightDart, FUDartPoint, FrontFinLength, WaistRightDart)
                Locate(WaistLeftDart, FUDartPoint, FrontFinLength, WaistLeftDart)
            End If
            dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)

            If udtStyle.WaistFit = Fit.Semi Then
                FSideWaist.X = FArmDepth.X
            End If

            ' CF Waist Darts. Calculate Horizontal positions of Princess Darts and translate. 8/4/16
            ' 10/1/18 
            SideWaistLeftDart.X = FUDartPoint.X - 3 - (FWDart / 2)
            SideWaistLeftDart.Y = 0
            SideWaistRightDart.X = FUDartPoint.X - 3 + (FWDart / 2)
            SideWaistRightDart.Y = 0

            SideFUDartPoint.X = FUDartPoint.X - 3
            ' The side dart point is raised above FUDartPoint by UFDartLength plus 1. For example,
            ' Y 8 with a length of 2 gives Y 5.
            SideFUDartPoint.Y = FUDartPoint.Y - udtSetting.UFDartLength - 1


            If udtStyle.BeltedFront Or udtStyle.ULength = Length.Tunic Or
               udtStyle.ULength = Length.Micro Then
                ' These two lines calculate the coordinate of inner dart points. 10/1/18
                Locate(SideWaistRightDart, SideFUDartPoint, FrontFinLength, SideWaistRightDart)
                Locate(SideWaistLeftDart, SideFUDartPoint, FrontFinLength, SideWaistLeftDart)
                ' For belted, tunic and micro lengths, dDartWidth holds the widths of both darts;
                ' otherwise it holds only the centre dart.
                dDartWidth = dDartWidth + LINELENGTH(SideWaistRightDart, SideWaistLeftDart)
            End If
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength
            SideWaistRightDart.Y = FrontFinLength
            SideWaistLeftDart.Y = FrontFinLength

            ' Traces the front neckline curve. Param sends the Future U-Neckline value 
            ' argument as 0 because no direct input on the GarmentMeasure Form.

            DrawNecklineFront(SideDartAngle, FrontFinLength, BustAdj, cnUFront, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            '
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)

            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = (LegLength / 2) + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)


            ' Obtain distance of front side dart from UDP and locate points Right 
            ' of Dart.
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' Now we will make the adjustments for ArmTop line over the dart. note. 
            ' if this is not made then the Arctoarc calc starts at armscyetop 
            ' instead of shoulder point. 8/28/19
            ArmscyeTop.X = ArmscyeBottom.X
            ArmscyeTop.Y = ArmscyeBottom.Y
            LegLength = LINELENGTH(FUDartPoint, UarmMid)
            LinePt(FUDartPoint, UarmMid, LegLength, SideDartAngle, UarmMid)

            ' Use this portion to calculate the Shoulder Line
            LegLength = LINELENGTH(FUDartPoint, ShoulderPt)
            LinePt(FUDartPoint, ShoulderPt, LegLength, SideDartAngle, ShoulderPt)

            LegLength = LINELENGTH(FUDartPoint, ShoulderRight)
            LinePt(FUDartPoint, ShoulderRight, LegLength, SideDartAngle, ShoulderLeft)

            '---  Draw right shoulder and forward side dart
            AddLineBP(NeckPt, ShoulderRight)
            AddLineBP(ShoulderRight, FUDartPoint)
            AddLineBP(FUDartPoint, WaistRightDart)

            Locate(FUDartPoint, ShoulderRight, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            dpP0.X = 0
            dpP0.Y = FrontFinLength
            AddLineBP(WaistRightDart, dpP0)

            ' Set the layer and color for underarm section of bodice. Draws U-Side
            gActiveCAD.SetLayer(-1, cnUSFR)
            gActiveCAD.SetColor(-1, colUSFront)

            ' ----- UpperFrontArmhole
            AddLineBP(ShoulderLeft, ShoulderPt) ' draws shoulder line and far right section
            DrawUpperFrontArmhole(NeckPt, ShoulderPt, UarmMid, ArmscyeTop)

            ' Locate points to construct the right dart of the sheath waist
            Locate(FUDartPoint, ShoulderLeft, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)
            AddLineBP(ShoulderLeft, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)
            FilledRectangleMarking(P0)
            FilledRectangleMarking(P1)

            ' Add Grainline

            dpP0.X = WaistLeftDart.X - 0.5
            dpP0.Y = FArmDepth.Y

            dpP1.X = WaistLeftDart.X - 0.5
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' Draw the segmit from Princess Line to Hem
            AddLineBP(ArmscyeBottom, SideFUDartPoint)
            AddLineBP(SideFUDartPoint, SideWaistRightDart)

            FilledRectangleMarking(ArmscyeBottom)

            FilledRectangleMarking(SideFUDartPoint)

            'Connect the Princess Line at the Waist
            AddLineBP(SideWaistRightDart, WaistLeftDart)
            ' LegLength now holds the centre panel waist width between the two princess lines. It
            ' must survive until the belted waist length is computed.
            LegLength = LINELENGTH(SideWaistRightDart, WaistLeftDart)

            '-----------------------------
            ' Now Draw the Left Section which will be where the waist dart is 
            '-----------------------------
            gActiveCAD.SetLayer(-1, cnUSSFL)
            gActiveCAD.SetColor(-1, colUSSFront)
            AddLineBP(ArmscyeBottom, SideFUDartPoint)
            FilledRectangleMarking(SideFUDartPoint)
            AddLineBP(SideFUDartPoint, SideWaistLeftDart)

            DrawLowerFrontArmhole(ArmscyeBottom, FArmDepth, LArmMid)

            Locate(FSideWaist, FArmDepth, FrontFinLength, FSideWaist)
            FSideWaist.Y = SideWaistLeftDart.Y

            '--   This is where we draw the actual waistseam to armdepth. First get length needed from Princess Line.
            If udtStyle.BeltedFront Then
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist) + udtSetting.BeltWidth
            Else
                gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            End If

            If udtStyle.WaistFit = Fit.Fitted Or udtStyle.WaistFit = Fit.Standard Then
                AddLineBP(FArmDepth, FSideWaist)
            Else
                ' Semi-fitted: no side seam is drawn. FSideWaist collapses onto FArmDepth, and the
                ' waist line runs from the side dart up to the arm depth.
                If udtStyle.WaistFit = Fit.Semi Then
                    FSideWaist.X = FArmDepth.X
                    FSideWaist.Y = FArmDepth.Y
                End If
            End If

            AddLineBP(SideWaistLeftDart, FSideWaist)


            ' From here on, FSideWaist and the centre dart legs sit on the FrontFinLength line,
            ' and the belt and peplum calls below read them.
            FSideWaist.Y = FrontFinLength
            WaistRightDart.Y = FrontFinLength
            WaistLeftDart.Y = FrontFinLength


            ' Add Grainline of Side Point placed 1" from waist Princess dart.
            dpP0.X = SideWaistLeftDart.X - 1
            dpP0.Y = FArmDepth.Y

            dpP1.X = SideWaistLeftDart.X - 1
            dpP1.Y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)

            ' Add text and style name
            dpP0.X = ShoulderRight.X + 2
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, cnUFront)

            dpP0.X = SideWaistRightDart.X + 0.5
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Front Center Panel"
            DrawText(dpP0, cnUSFR)

            ' Add text to Side Fron Piece
            dpP0.X = FArmDepth.X + 1
            dpP0.Y = FArmDepth.Y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, cnUSSFL)

            If udtSetting.SeamAll > 0 Then AddSeams(cnUFront, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(cnUSFR, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(cnUSSFL, colUSSFront, True)

            ' Here we will add waist length to string so we can calculate 
            ' pattern correctly. 11/23/19
            If udtStyle.BeltedFront Then
                ' Belted waist = side panel waist + distance from centre front to the right dart
                ' leg + centre panel waist. For example, 3 + 2 + 2.5 gives 7.5.
                gdEmpireFWaistLength = LINELENGTH(SideWaistLeftDart, FSideWaist) +
                                        Abs(WaistRightDart.X) + LegLength
            End If
            gdFWaistLength = FWaist


            ' The centre panel moves by the returned offset, and the side front moves 3 further.
            ' Here the belt and peplum are drawn after the pieces are moved, whereas the other
            ' front procedures draw them before SeparatePieces.
            GetSeparatePiecesFrontOffset(dpP0)
            SeparatePieces(cnUSFR, dpP0)

            ' Move the Left points over 3 inches more in X to be 1 inch to right of center front
            dpP0.X = dpP0.X - 3
            SeparatePieces(cnUSSFL, dpP0)

            If udtStyle.BeltedFront Then
                BeltFront()
            End If

            Select Case udtStyleText.PeplumStyle
                Case "Straight" : StraightPeplumFront(FSideWaist, FHip)
                Case "Gathered" : GatheredPeplum()
                Case "Flounce" : CircularPeplum()
                Case "Graduated" : GraduatedPeplumFront(FSideWaist, FHip)
                Case "Split" : StraightPeplumFront(FSideWaist, FHip)
                Case "Pleated" : PeplumKnifePleatedSkirt()
                Case "Petal" : PetalPeplumFront()
                Case "Handkerchief" : HandkerchiefSkirt()
                Case "Waistband" : PeplumWaistband()
            End Select

        Catch ex As Exception
            Dim ErrorString As String = System.Reflection.MethodInfo.GetCurrentMethod().Name
            GeneralError(ErrorString, ex)

        End Try
    End Sub

    ''' <summary>
    ''' Panel back. It draws the back, centre panel and side back, with the side dart 3 toward the
    ''' side seam from the centre back dart.
    ''' </summary>
    Friend Sub PeplumPrincessPanelBack()

        ' Set the layer and color for back sheath
        gActiveCAD.SetLayer(-1, cnUBL)
        gActiveCAD.SetColor(-1, colUBack)

        GetDressWaistLength(FrontFinLength, BackFinLength)

        ' Get X, Y coordinates for the back natural waist dart and lower dart points.
        GetBackDartPoint(BUDartPoint, BLDartPoint)


        ' Get chest, waist, and hip for front and back and set waist location 
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        ' Get length to start bust point. Using formula 
        ' depth = (center front wlnk distance /3) * 2
        Depth = udtMeas.Cf / 3 * 2

        ' Calculate the width of back waist darts
        BWDart = GetBackDartWidth(BWaist, BHip)

        ' Get the hem allowance, if one is needed. 
        HemAllowance = udtSetting.SeamAll

        ' Calculate horizontal and vertical positions of Bodice diamond side dart
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        ' Calculate the horizontal and vertical positions of Front of Sheath Waist 
        ' with vertical
        BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.Y = BackFinLength

        DrawNecklineBack(BackFinLength, cnUBack, colUBack)

        gActiveCAD.SetLayer(-1, cnUBL)
        gActiveCAD.SetColor(-1, colUBack) ' 4/20/19

        ' This replaces the GetBackDartWidth result with half of (back hip less 0.75, minus back
        ' waist). For example, BHip 9 and BWaist 6.5 give 0.875.
        BWDart = ((BHip - 0.75) - BWaist) / 2

        ' Calculate horizontal positions of Bodice natural waist dart
        WaistLeftDart.X = BUDartPoint.X - BWDart / 2
        WaistLeftDart.Y = 0
        WaistRightDart.X = BUDartPoint.X + BWDart / 2
        WaistRightDart.Y = 0

        ' Make edits to get better alignment with center front for anterior/posterior
        If udtStyle.BeltedBack Or udtStyle.ULength = Length.Tunic _
            Or udtStyle.ULength = Length.Micro Then
            Locate(WaistRightDart, BUDartPoint, BackFinLength, WaistRightDart)
            Locate(WaistLeftDart, BUDartPoint, BackFinLength, WaistLeftDart)
        End If

        dDartWidth = LINELENGTH(WaistRightDart, WaistLeftDart)


        ' The side back dart sits 3 toward the side seam (positive X) from the centre back dart
        ' and has the same width.
        SideWaistLeftDart.X = BUDartPoint.X + 3 - (BWDart / 2)
        SideWaistLeftDart.Y = 0
        SideWaistRightDart.X = BUDartPoint.X + 3 + (BWDart / 2)
        SideWaistRightDart.Y = 0

        SideBUDartPoint.X = BUDartPoint.X + 3
        ' The side back dart point is raised by UBDartLength only, without the extra 1 used on the
        ' front.
        SideBUDartPoint.Y = BUDartPoint.Y - udtSetting.UBDartLength

        If udtStyle.BeltedBack Or udtStyle.ULength = Length.Tunic Or
                    udtStyle.ULength = Length.Micro Then

            ' These two lines calculate the coordinate of inner dart points. 10/1/18
            Locate(SideWaistRightDart, SideBUDartPoint, BackFinLength, SideWaistRightDart)
            Locate(SideWaistLeftDart, SideBUDartPoint, BackFinLength, SideWaistLeftDart)
            dDartWidth = dDartWidth + LINELENGTH(SideWaistRightDart, SideWaistLeftDart)
        End If

        ' Calculate horizontal and vertical positions of back armdepth
        ' Make adjustment of back depth, if necessary
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        ' Calculate horizontal placement of armdepth
        BArmDepth.X = -(gdBodyWidth - BChest)


        ' Calculate the upper side armhole in order to limit the lower sideseam
        ' ArmscyeTop is point at end of armhole arc, starting at armscyemid and
        ' ending at armlength or more closely defining the lower limit of the sleeve
        ' cap measurement (intersection with waist line of the top of the sweep area).
        ' The sidesling angle is adjusted for fullness and softness into the armhole
        ' and the UArmMid located behind Shoulderpt.

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        '40 The length of line from Np to Sp needs to be modified 
        If udtSetting.ShoulderLength <> 0 Then
            ShoulderPt.Y = ShoulderPt.Y + 0.25
            Locate(gdpBNeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        End If


        ' 2. Calculates back armhole from Shoulderpt to Side Seam
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop,
                        LArmMid, ArmscyeBottom)


        CalcBackShoulderDarts()

        AddLineBP(gdpBNeckPt, gdpLeftBackDt)
        AddLineBP(gdpBShoulderDtPt, gdpLeftBackDt)

        ' Add the left leg of armscye side dart
        AddLineBP(BUDartPoint, WaistLeftDart)

        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)


        dpP0.X = -gdBodyWidth
        dpP0.Y = BackFinLength
        AddLineBP(WaistLeftDart, dpP0)

        ' Set the layer and color for underarm section of bodice. Draws U-Side
        gActiveCAD.SetLayer(-1, cnUSBL)
        gActiveCAD.SetColor(-1, colUSBack)

        ' - Draw U-side Shoulderline; Trace the back shoulderline and back 
        '   neckline (when the measurement is not 0)Set the layer and color 
        '   for underarm section of bodice. Draws U-Side
        ' Add the left leg of armscye side dart
        AddLineBP(gdpBShoulderDtPt, gdpRightBackDt)
        AddLineBP(ShoulderPt, gdpRightBackDt)

        ' Draw the Upper Armhole
        DrawUpperBackArmhole(ShoulderPt, UarmMid, ArmscyeTop)

        ' Add the right leg of armscye side dart
        AddLineBP(BUDartPoint, WaistRightDart)


        dpP1.X = BUDartPoint.X
        dpP1.Y = BUDartPoint.Y + 0.25
        AddArcBP(gdpBShoulderDtPt, dpP1, BUDartPoint)
        FilledCircleMarking(BUDartPoint)

        ' Add grainline for Center Back, placed 2 Waist Darts apart from the side.
        dpP0.X = WaistRightDart.X + 1
        dpP0.Y = BArmDepth.Y

        dpP1.X = WaistRightDart.X + 1
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        ' Draw the segmit from Princess Line to Hem
        AddLineBP(ArmscyeTop, SideBUDartPoint)
        AddLineBP(SideBUDartPoint, SideWaistLeftDart)

        FilledCircleMarking(ArmscyeTop)

        'Connect the Princess Line at the Waist
        AddLineBP(WaistRightDart, SideWaistLeftDart)
        ' LegLength holds the centre back panel waist width between the princess lines and is used
        ' in the belted back waist length.
        LegLength = LINELENGTH(WaistRightDart, SideWaistLeftDart)

        '-----------------------------
        ' Now Draw the Left Section which will be where the waist dart is 
        '-----------------------------
        gActiveCAD.SetLayer(-1, cnUSSBL)
        gActiveCAD.SetColor(-1, colUSSBack)
        AddLineBP(ArmscyeTop, SideBUDartPoint)
        AddLineBP(SideBUDartPoint, SideWaistRightDart)

        DrawLowerBackArmhole(ArmscyeTop, BArmDepth, LArmMid)

        ' Adjust the Bustback line for the 3 inch below the waist-hip
        If udtStyle.WaistFit = Fit.Semi Then
            BSideWaist.X = BArmDepth.X
        Else

            BSideWaist.X = -(gdBodyWidth - (BHip - 0.75))
            BSideWaist.Y = BackFinLength

            AddLineBP(BArmDepth, BSideWaist)
        End If

        '--  Connect the Princess Line at the Waist.
        AddLineBP(SideWaistRightDart, BSideWaist)
        dpP0.X = BArmDepth.X - 2
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = BArmDepth.X - 2
        dpP1.Y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        ' Add text and style name
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, cnUBack)

        dpP0.X = BUDartPoint.X + 1
        dpP0.Y = BUDartPoint.Y + 1
        gsPieceName = "Back Center Panel"
        DrawText(dpP0, cnUSBack)

        ' Add text to Side Back Piece
        dpP0.X = BArmDepth.X - 3
        dpP0.Y = BArmDepth.Y - 2
        gsPieceName = "Side Back"
        DrawText(dpP0, cnUSSBL)

        If udtSetting.SeamAll > 0 Then AddSeams(cnUBack, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(cnUSBack, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(cnUSSBL, colUSSBack, True)

        ' Here we will add waist length to string so we can calculate pattern correctly. 11/23/19
        If udtStyle.BeltedBack Then
            ' Belted back waist = side back waist + distance from centre back to the left dart leg
            ' + centre panel waist. For example, 3 + 2 + 2.5 gives 7.5.
            gdEmpireBWaistLength = LINELENGTH(SideWaistRightDart, BSideWaist) +
                                    (gdBodyWidth - Abs(WaistLeftDart.X)) + LegLength
        End If


        gdBWaistLength = BWaist

        If udtStyle.BeltedBack Then
            BeltBack()
        End If

        Select Case udtStyleText.PeplumStyle
            Case "Straight" : StraightPeplumBack(BSideWaist, BHip)
            Case "Graduated" : GraduatedPeplumBack(BSideWaist, BHip)
            Case "Split" : StraightPeplumBack(BSideWaist, BHip)
            Case "Petal" : StraightPeplumBack(BSideWaist, BHip)
        End Select

        ' Move Side Panel from Center Back to account for finished edge around panel
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(cnUSSBL, dpP0)
        gdSideBackXOffset = dpP0.X


        ' Move Center Panel 3 inches over more to make the dart 3" from CB
        dpP0.X = dpP0.X - 3
        SeparatePieces(cnUSBack, dpP0)

        ' Move center back 3 inches so Dart is 3" from center back and overlap matches.
        dpP0.X = dpP0.X - 3
        SeparatePieces(cnUBack, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

End Module
