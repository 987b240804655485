' Builds bra sewing patterns in the active CAD drawing for two styles: a full coverage bra and a
' longline bra. Each style has a front routine that computes and draws the cup, center and side
' panels and then calls its matching back routine as its last step. Every piece is drawn on its
' own numbered layer, and that layer number is how later steps scale, seam, label and move the
' piece. The module-level points and measures are scratch state shared by all four routines and
' are overwritten freely. The back routines depend on gdFSideseamLength, which only the front
' routines set, so front must run before back.
Option Explicit On

Module modBrasRohr

    ''' <summary>
    ''' Receives the result of gActiveCAD.Last when the center-front line's handle is fetched; it is
    ''' not tested afterward.
    ''' </summary>
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Scale factors passed to ScaleSelectedPieces: X takes a stretch reduction and Y stays 1, so
    ''' pieces shrink only across their width.
    ''' </summary>
    Private ScalePoint As Point2d = New Point2d
    Private BSideWaist As New Point2d
    Private FUDartPoint As New Point2d
    Private BUDartPoint As New Point2d
    Private BLDartPoint As New Point2d
    Private ShoulderLeft As New Point2d
    Private ShoulderRight As New Point2d
    Private CenterTop As New Point2d
    Private CenterBottom As New Point2d
    Private BArmDepth As New Point2d
    Private BDartPoint As New Point2d
    Private FArmDepth As New Point2d
    Private FSideWaist As New Point2d
    Private WaistLeftDart As New Point2d
    Private WaistRightDart As New Point2d
    Private WaistDartCenter As New Point2d
    Private WaistDartPt As New Point2d
    Private WaistDartAngle As Double = 0
    Private SideDartAngle As Double = 0
    Private SideDartCenter As Point2d = New Point2d
    Private BChest As Double = 0
    Private BWDart As Double = 0
    ''' <summary>
    ''' General-purpose scratch points, reassigned before nearly every drawing call; their values
    ''' only matter until the next call that reuses them.
    ''' </summary>
    Private dpP0 As Point2d = New Point2d
    Private dpP1 As Point2d = New Point2d
    Private dpP2 As Point2d = New Point2d
    Private FChest As Double = 0
    ''' <summary>
    ''' Half of udtMeas.Cb; in the back routines it sets the arm depth height.
    ''' </summary>
    Private Depth As Double = 0
    Private FWaist As Double = 0
    Private DartAngle As Double = 0
    ''' <summary>
    ''' Distance from the dart point to a target, recomputed before each LinePt call so the new
    ''' point is placed from the dart point using that same distance.
    ''' </summary>
    Private LegLength As Double = 0
    Private Int1 As Point2d = New Point2d
    Private Int2 As Point2d = New Point2d
    ''' <summary>
    ''' Scratch points shared by all routines; P0 and P1 often act as direction helpers for a LinePt
    ''' call and are then reused for unrelated points.
    ''' </summary>
    Private P0 As Point2d = New Point2d
    Private P1 As Point2d = New Point2d
    Private P2 As Point2d = New Point2d
    Private P3 As Point2d = New Point2d

    ''' <summary>
    ''' Vertical position of the lower dart end and hem line in the longline back; negative, so it
    ''' lies below the waistline at y = 0.
    ''' </summary>
    Private FinLength As Double = 0
    Private FWDart As Double = 0
    Private FHip As Double = 0
    Private BHip As Double = 0
    Private SideTop As New Point2d
    Private SideBottom As New Point2d
    Private SideDartPt As New Point2d
    ''' <summary>
    ''' Bust cup adjustment from BustCupAdjustment, passed to CalcNeckShoulderPoints; the longline
    ''' front also uses it to raise the arm depth.
    ''' </summary>
    Private BustAdj As Double = 0
    Private BWaist As Double = 0
    Private MidShlth As New Point2d
    ''' <summary>
    ''' Length of the straight wire-casing edge from b to P1; the left panel's wire edge is later
    ''' fitted to this length so the two seams match.
    ''' </summary>
    Private LtWireCurveLength As Double
    ''' <summary>
    ''' Arc length of the right wire-casing curve on the center panel.
    ''' </summary>
    Private RtWireCurveLength As Double

#Region "Full Coverage Bra"

    Friend Sub FullCoverageBra()
        'PURPOSE: Draw the Full Coverage Style Bra.

        Dim a, b, c, d As Point2d
        Dim e, n, o As Point2d

        ' Any exception raised here, including from FullCoverageBraBack, is reported through
        ' GeneralError under this method's name, and the remaining build steps are skipped.
        Try
            'Initialize
            gdNecklineElastic = 0
            gdFLTopBand = 0         'top panel
            gdFRBottomBand = 0      'right side
            gdFLBottomBand = 0
            gdBRTopBand = 0
            gdBLTopBand = 0
            gdBRBottomBand = 0
            gdBLBottomBand = 0
            gdBMidBottomBand = 0

            'Initialize Layer & Screen
            '----------------------------------------------------------------------------------------------------------------'
            'Set layer to work layer and clear
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            '----------------------------------------------------------------------------------------------------------------'
            'Get Measurement Adjustments
            '----------------------------------------------------------------------------------------------------------------'
            BustCupAdjustment(BustAdj) 'Get Bust Cup Adjustment          
            GetFrontBraDartPoint(FUDartPoint) 'Get Front Bra Dart Point
            GetChest(FChest, BChest) 'Get Front and Back Chest Measurement
            GetWaist(FWaist, BWaist) 'Get Front and Back Waist Measurement

            'Build the Top Band------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------------------'
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            'Build the Cup_----------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------------------'
            'Setup the Front bra -------------------------------------------------------------------------------------
            Depth = udtMeas.Cb / 2 'Left and Right Cup Adjust
            BWDart = BraBackDartWidth()
            ' Fills the waist dart, side dart, side waist and arm depth points in one call.
            ' Everything after this depends on those outputs.
            CalcBodiceSideBustDart(WaistLeftDart, WaistRightDart, SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt, WaistDartCenter, WaistDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            WaistDartAngle = CalcAngle(FUDartPoint, WaistRightDart, WaistLeftDart)
            ' Temporary center-front target at the cup height, 0.25 below FUDartPoint.y plus
            ' BraCfHeight. The distance to it, rotated by the side dart angle, gives the top cup
            ' corner c. dpP0 is then reset to the dart point's height on center front for the next
            ' step.
            dpP0.X = 0 'Front Cup Height
            dpP0.Y = FUDartPoint.Y + udtSetting.BraCfHeight - 0.25
            LegLength = LINELENGTH(FUDartPoint, dpP0)
            LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, c)
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y
            'Complete the Cup Panel to Dart Point----------------------------------------------------------------------------------------
            'We can grab points for the Center Panel top band while constructing the Cup
            LegLength = LINELENGTH(FUDartPoint, dpP0)
            LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, CenterTop)
            Locate(CenterTop, FUDartPoint, 0.5, e)

            ' The midpoint of the front neck and shoulder points gives the strap direction. It is
            ' carried through the side dart angle into P0 before the shoulder is placed.
            LocateMid(gdpFNeckPt, gdpFShldPt, MidShlth)
            LegLength = LINELENGTH(FUDartPoint, MidShlth)
            LinePt(FUDartPoint, MidShlth, LegLength, SideDartAngle, P0)
            'Calculate the Shoulder location------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------------------'
            Locate(FUDartPoint, P0, udtSetting.BraHeight, MidShlth)
            udtSetting.FStrapLength = LINELENGTH(P0, MidShlth)
            ' The strap end is split across StrapWidth: half a width each side of MidShlth, at
            ' right angles to the strap line, giving the two shoulder corners.
            Locate(MidShlth, P0, udtSetting.StrapWidth / 2, P0)
            LinePt(MidShlth, P0, udtSetting.StrapWidth / 2, -gdRAngle, ShoulderRight)
            LinePt(MidShlth, P0, udtSetting.StrapWidth / 2, gdRAngle, ShoulderLeft)
            '----------------------------------------------------------------------------------------------------------------'
            Locate(FArmDepth, FSideWaist, 1, FArmDepth)
            'Calculate the Right armhole, waist, and side darts----------------------------------------------------------------
            'Move right armhole and waist dart out to create ease
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            Locate(WaistLeftDart, FUDartPoint, 1.5, WaistLeftDart)
            Locate(WaistRightDart, FUDartPoint, 1.5, WaistRightDart)
            Locate(FSideWaist, FArmDepth, 1.5, FSideWaist)
            Locate(FArmDepth, FSideWaist, 1, FArmDepth)
            ' P0 and P1 are half-inch direction helpers on the side seam. Stepping 0.5 at right
            ' angles from each end shifts the side seam sideways by half an inch.
            Locate(FArmDepth, FSideWaist, 0.5, P0)
            Locate(FSideWaist, FArmDepth, 0.5, P1)
            LinePt(FArmDepth, P0, 0.5, gdRAngle, FArmDepth)
            LinePt(FSideWaist, P1, 0.5, -gdRAngle, FSideWaist)

            ' The wire corners sit BustRadius + 0.25 from the dart point along each waist dart
            ' leg. b bounds the center panel and a bounds the left panel.
            Locate(FUDartPoint, WaistRightDart, udtMeas.BustRadius + 0.25, b) 'Left Waist
            Locate(FUDartPoint, WaistLeftDart, udtMeas.BustRadius + 0.25, a) 'Right Waist

            ' d marks the top of the under-band on the side seam, twice BraBand above the side
            ' waist.
            Locate(FSideWaist, FArmDepth, udtSetting.BraBand * 2, d) 'Left Side

            'Finalize---------------------------------------------------------------------------------------------------------
            Locate(c, ShoulderRight, 0.5, n)
            Locate(n, e, 0.5, P0)
            LinePt(n, P0, 0.5, gdRAngle, P0)
            FindInt(n, P0, c, CenterTop, Int1)
            'Shift backneck for the Strap Offset
            ShoulderLeft.x = ShoulderLeft.x + udtSetting.FStrapOffset
            ShoulderRight.x = ShoulderRight.x + udtSetting.FStrapOffset

            'Build the Center Panel
            '----------------------------------------------------------------------------------------------------------------'
            'Set Layer
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)
            'Continue the darts
            LegLength = LINELENGTH(FUDartPoint, FSideWaist)
            LinePt(FUDartPoint, FSideWaist, LegLength, -WaistDartAngle, P0)
            LegLength = LINELENGTH(FUDartPoint, d)
            LinePt(FUDartPoint, d, LegLength, -WaistDartAngle, P1)

            'Draw CF in Cup Section
            Select Case udtStyle.BraClosure
                Case 1  'Adjustable: draw CF notches and box marker
                    'CF notch
                    dpP0.x = udtSetting.BraCfWidth / 2 'top marking
                    dpP0.y = FUDartPoint.y + udtSetting.BraCfHeight
                    dpP1.x = udtSetting.BraCfWidth / 2 'base marking
                    dpP1.y = P0.y + 0.5
                    DrawCF(dpP0, dpP1)
                    'Box marking
                    dpP0.x = udtSetting.BraCfWidth / 2   'top marking
                    dpP0.y = FUDartPoint.y + udtSetting.BraCfHeight
                    dpP1.x = 0
                    dpP1.y = FUDartPoint.y + udtSetting.BraCfHeight
                    AddLineBP(dpP0, dpP1)
                Case 2 'Two Hole Buttonhole
                Case 4 'Frontclose Hook & Eye
                    dpP0.x = udtSetting.BraCfWidth / 2   'bottom marking
                    dpP0.y = FUDartPoint.y + udtSetting.BraCfHeight
                    dpP1.x = udtSetting.BraCfWidth / 2   'top marking
                    dpP1.y = P0.y + 0.5
                    DrawCF(dpP0, dpP1)
                    'Box marking
                    dpP0.x = udtSetting.BraCfWidth / 2 + 0.5  'bottom marking
                    dpP0.y = FUDartPoint.y + udtSetting.BraCfHeight
                    dpP1.x = 0
                    dpP1.y = FUDartPoint.y + udtSetting.BraCfHeight
                    AddLineBP(dpP0, dpP1)
                    dpP0.x = udtSetting.BraCfWidth / 2 + 0.5  'bottom marking
                    dpP0.y = FUDartPoint.y + udtSetting.BraCfHeight
                    dpP1.x = udtSetting.BraCfWidth / 2 + 0.5  'top marking
                    dpP1.y = P0.y + 0.5
                    AddLineBP(dpP0, dpP1)
                    dpP0.x = udtSetting.BraCfWidth / 2  'bottom marking
                    dpP0.y = P0.y + 0.5
                    dpP1.x = udtSetting.BraCfWidth / 2 + 0.5  'top marking
                    dpP1.y = P0.y + 0.5
                    AddLineBP(dpP0, dpP1)
            End Select
            ' Keeps the wire point above the band. Example: if P0.Y = 2 and BraBand = 0.5, any b
            ' below 2.5 is raised to 2.5 + 1 = 3.5.
            If b.Y < P0.Y + 0.5 Then b.Y = P0.Y + 0.5 + (udtSetting.BraBand * 2)
            ' Center-front edge of the panel, from cup height down to dart height. Its handle is
            ' taken right after drawing and marked not to copy XData.
            dpP0.x = 0
            dpP0.y = FUDartPoint.y + udtSetting.BraCfHeight
            dpP1.x = 0
            dpP1.y = FUDartPoint.y
            AddLineBP(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetDoNotCopyXData(glEHandle0)
            ' The right wire curve runs from the center front at dart height, through a guide
            ' point 0.1 out and 0.25 down, to b. Its arc length is kept for reference.
            dpP0.x = 0
            dpP0.y = FUDartPoint.y
            dpP1.x = -0.1
            dpP1.y = FUDartPoint.y - 0.25
            AddArcBP(dpP0, dpP1, b)
            'Draw the right wirecasing line refers to how the wire (casing) is placed in the bra.
            RtWireCurveLength = LENGTHOFARC(dpP0, dpP1, b)
            dpP0.x = b.x
            dpP0.y = b.y - 0.25
            SmallFilledRectangleMarking(b)
            AddLineBP(P0, P1)
            AddLineBP(b, P1)
            'Draw the left wirecasing line
            LtWireCurveLength = LINELENGTH(b, P1)

            ' Bottom band curve from the center-front marking through a point 0.25 along from P0,
            ' nudged up 0.02 so the arc isn't flat. Its length becomes the front-left bottom band
            ' length.
            dpP0.x = udtSetting.BraCfWidth / 2   'bottom marking
            dpP0.y = P0.y + 0.5

            Locate(P0, dpP0, 0.25, P1)
            P1.Y = P1.Y + 0.02

            AddArcBP(dpP0, P1, P0)

            gdFLBottomBand = LENGTHOFARC(dpP0, P1, P0)

            'Mirror cup piece if it is a right breasted pattern
            If udtStyle.BraClosure = 1 Then
                dpP0.x = udtSetting.BraCfWidth / 2 'top marking
                dpP0.y = FUDartPoint.y + udtSetting.BraCfHeight
                dpP1.x = udtSetting.BraCfWidth / 2 'base marking
                dpP1.y = P0.y
                MirrorPiece(101, dpP0, dpP1)
            End If


            dpP0.x = -2
            dpP0.y = P0.y + 3
            gsPieceName = "Center Panel"
            DrawText(dpP0, 101)

            'Finish left Cup
            '----------------------------------------------------------------------------------------------------------------'
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            AddLineBP(n, e)
            AddLineBP(e, FUDartPoint)
            AddLineBP(ShoulderLeft, ShoulderRight)
            AddLineBP(n, ShoulderRight)
            gdNecklineElastic = LINELENGTH(n, ShoulderRight)
            AddLineBP(ShoulderLeft, FArmDepth)
            gdFLTopBand = LINELENGTH(ShoulderLeft, FArmDepth)
            'Continue the breast dart
            Locate(FArmDepth, d, 1, o)
            AddLineBP(FArmDepth, o)

            AddLineBP(FUDartPoint, o)
            'Marking on Dart Point
            SmallRectangleMarking(FUDartPoint)
            dpP0.x = FUDartPoint.x - 1
            dpP0.y = FUDartPoint.y + 1.5
            gsPieceName = "Top Panel"
            DrawText(dpP0, 100)
            dpP0.x = n.x - 0.5
            dpP0.y = n.y - 0.5 'Move the DOGS down on the neckline
            dpP1.x = o.x + 1
            dpP1.y = dpP0.y
            DrawDOGS(dpP0, dpP1)
            'Align Top panel to sideseam
            dpP0.x = n.x
            dpP0.y = o.y
            AlignPieces(100, o, n, o, dpP0)

            'Finish the side section of the Cup.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            AddLineBP(FUDartPoint, o)
            CircleMarking(o)
            AddLineBP(o, d)

            ' The extra inch allows for the waistband. FullCoverageBraBack uses this value to set
            ' the back arm depth, so the side seams match.
            gdFSideseamLength = LINELENGTH(o, d) + 1 'Add 1 inch for the waistband.

            ' a is first set at the same distance from the dart point as b. It is then pulled to
            ' LtWireCurveLength from d, so the left panel's wire edge a–d is as long as the center
            ' panel's b–P1 edge.
            LegLength = LINELENGTH(FUDartPoint, b)
            Locate(FUDartPoint, a, LegLength, a)
            Locate(d, a, LtWireCurveLength, a)
            AddLineBP(FUDartPoint, a)
            SmallFilledRectangleMarking(a)
            AddLineBP(a, d)
            Locate(FUDartPoint, a, 1, P0)
            SmallRectangleMarking(FUDartPoint)
            dpP0.x = FUDartPoint.x - 3
            dpP0.y = a.y + 2
            gsPieceName = "Left Panel"
            DrawText(dpP0, 102)
            dpP0.x = d.x + 0.5
            dpP0.y = FUDartPoint.y - 2
            dpP1.x = FUDartPoint.x - 1.5
            dpP1.y = FUDartPoint.y - 2
            DrawDOGS(dpP0, dpP1)
            'Build the Right Cup Panels----------------------------------------------------------------------------------------

            gActiveCAD.SetLayer(-1, 107)
            gActiveCAD.SetColor(-1, colUCBack)
            'Draw the left curve / breast
            dpP0.x = -0.5
            dpP0.y = FUDartPoint.y
            dpP1.x = -0.5
            dpP1.y = FUDartPoint.y - 0.25
            AddArcBP(dpP0, dpP1, b)
            SmallFilledRectangleMarking(b)
            dpP1.x = -0.5
            dpP1.y = FUDartPoint.y
            AddLineBP(dpP1, FUDartPoint)
            AddLineBP(FUDartPoint, b)
            'Marking on Dart Point
            SmallRectangleMarking(FUDartPoint)
            dpP0.x = FUDartPoint.x + 0.5
            dpP0.y = a.y + 3
            gsPieceName = "Right Panel"
            DrawText(dpP0, 107)
            dpP0.x = b.x + 1
            dpP0.y = FUDartPoint.y - 2
            dpP1.x = -1.5
            dpP1.y = FUDartPoint.y - 2
            DrawDOGS(dpP0, dpP1)

            '----------------------------------------------------------------------------------------------------------------
            'Finish the Top and Side cup
            '----------------------------------------------------------------------------------------------------------------
            If udtStyle.Mastectomy Then
                gActiveCAD.SetLayer(-1, 103)
                gActiveCAD.SetColor(-1, colUSSFront)

                'Draw the top and side
                AddLineBP(c, CenterTop)
                AddLineBP(CenterTop, FUDartPoint)
                Locate(ShoulderLeft, FUDartPoint, 1, dpP1)
                Locate(FArmDepth, c, 0.25, dpP0)
                dpP0.y = dpP0.y + 0.05
                AddArcBP(FArmDepth, dpP0, c)
                Locate(FArmDepth, d, 1, o)
                AddLineBP(FArmDepth, o)
                AddLineBP(FUDartPoint, o)
                'Create Mastectomy Pocket Opening
                dpP0.x = FUDartPoint.x
                dpP0.y = FUDartPoint.y + 0.25
                DrawNotch(FUDartPoint, dpP0)
                dpP0.x = FUDartPoint.x - 1
                dpP0.y = FUDartPoint.y + 0.5
                gsPieceName = "Top Pocket"
                DrawText(dpP0, 103)

                'Align Top pocket to sideseam to match Panel
                DrawDOGS(e, o)
                dpP0.x = e.x
                dpP0.y = o.y
                AlignPieces(103, o, e, o, dpP0)
            End If
            'SCALE CUPS HERE
            If udtSetting.BraStretchType0 > 0 Then
                ScalePoint.X = udtSetting.BraStretchReduction0
                ScalePoint.Y = 1
                ScaleSelectedPieces(100, dpP0, ScalePoint)
                If udtStyle.Mastectomy Then
                    ScaleSelectedPieces(103, dpP0, ScalePoint)
                End If
            End If
            If udtSetting.BraStretchType1 > 0 Then
                ScalePoint.X = udtSetting.BraStretchReduction1
                ScalePoint.Y = 1
                ScaleSelectedPieces(102, dpP0, ScalePoint)
                ScaleSelectedPieces(107, dpP0, ScalePoint)
            End If
            'Scale the Front Center Piece
            If udtSetting.BraStretchType3 > 0 Then
                ScalePoint.X = udtSetting.BraStretchReduction3
                ScalePoint.Y = 1
                ScaleSelectedPieces(101, dpP0, ScalePoint)
            End If
            'ADD SEAMS HERE
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)
            If udtSetting.SeamAll > 0 Then AddSeams(103, colUSSFront, True)

            'Build straps
            Select Case udtStyle.StrapStyle
                Case 1
                    'Regular Pattern
                    Straps(ShoulderLeft.Y + udtSetting.BraHeight + 6, 25)
                Case 2
                    'Shaped Pattern
                    ShapedStraps(ShoulderLeft.Y + udtSetting.BraHeight + 6, 25)
            End Select

            'SEPARATE
            dpP0.x = 0
            dpP0.y = -7
            SeparatePieces(101, dpP0)
            If udtStyle.Mastectomy Then
                dpP0.x = -20
                dpP0.y = 4
                SeparatePieces(103, dpP0)
            End If
            dpP0.x = -2
            dpP0.y = 4
            SeparatePieces(100, dpP0)
            dpP0.x = -5
            dpP0.y = -2
            SeparatePieces(102, dpP0)
            dpP0.x = -2
            dpP0.y = -2
            SeparatePieces(107, dpP0)
            'Complete the Build
            FullCoverageBraBack()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the back band on layer 104 in negative x measured from gdBodyWidth. It must run after
    ''' the front because it reads gdFSideseamLength. It overwrites the shared CenterTop,
    ''' ShoulderRight and dart fields and sets the back-right band lengths and the back strap
    ''' length. It has no error handler of its own.
    ''' </summary>
    Friend Sub FullCoverageBraBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetBraChest(FChest, BChest) 'Get Front and Back Bra Chest Measurement
        GetWaist(FWaist, BWaist) 'Get Front and Back Waist Measurement
        BWDart = BraBackDartWidth()
        Depth = udtMeas.Cb / 2 'Right Cup Adjust
        'Setup the Back bra ------------------------------------------------------------------------------------------------
        BArmDepth.x = -(gdBodyWidth - BChest)
        BArmDepth.y = Depth
        BSideWaist.x = -(gdBodyWidth - BWaist)
        BSideWaist.y = 0
        Locate(BSideWaist, BArmDepth, 1.5, BSideWaist)
        'Split the Difference between front and back side
        Locate(BArmDepth, BSideWaist, 0.5, P0)
        Locate(BSideWaist, BArmDepth, 0.5, P1)
        LinePt(BArmDepth, P0, 0.5, -gdRAngle, BArmDepth)
        LinePt(BSideWaist, P1, 0.5, gdRAngle, BSideWaist)
        'Set the arm depth from the front sideseam length
        Locate(BSideWaist, BArmDepth, (gdFSideseamLength), BArmDepth)
        ' The dart is centered on BTorsoDartPosition plus half its width. Example: with
        ' gdBodyWidth 20, position 3 and BWDart 2, the legs fall at x -15 and -17 and the dart
        ' point at -16, one below Depth. Each leg end is then pulled 1.5 toward the dart point.
        BUDartPoint.x = -(gdBodyWidth - udtSetting.BTorsoDartPosition - (BWDart / 2))
        BUDartPoint.y = Depth - 1
        dpP0.x = -(gdBodyWidth - udtSetting.BTorsoDartPosition - BWDart)
        dpP0.y = 0
        Locate(dpP0, BUDartPoint, 1.5, WaistRightDart)
        dpP0.x = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        dpP0.y = 0
        Locate(dpP0, BUDartPoint, 1.5, WaistLeftDart)

        WaistDartAngle = CalcAngle(BUDartPoint, WaistLeftDart, WaistRightDart)
        ' ShoulderRight is set at BraCbHeight from the right dart leg toward the dart point. The
        ' back strap length runs from the back shoulder–neck midpoint to that point.
        Locate(WaistRightDart, BUDartPoint, udtSetting.BraCbHeight, ShoulderRight)
        LocateMid(gdpBShldPt, gdpBNeckPt, P0)
        udtSetting.BStrapLength = LINELENGTH(P0, ShoulderRight)
        ' Center back bottom and top are carried through the waist dart angle from guide points
        ' half an inch in from center back. Both x values are then forced to -gdBodyWidth, so the
        ' center back edge is vertical.
        dpP0.x = -(gdBodyWidth - 0.5) 'Left Side of Back Cup piece.
        dpP0.y = 1.5
        LegLength = LINELENGTH(BUDartPoint, dpP0)
        LinePt(BUDartPoint, dpP0, LegLength, WaistDartAngle, CenterBottom)
        CenterBottom.x = -gdBodyWidth
        dpP0.x = -(gdBodyWidth - 0.5) 'Left Side of Back Cup piece.         
        dpP0.y = 1.5 + (udtSetting.BraCbHeight + (udtSetting.BraBand * 2))
        LegLength = LINELENGTH(BUDartPoint, dpP0)
        LinePt(BUDartPoint, dpP0, LegLength, WaistDartAngle, CenterTop)

        CenterTop.x = CenterBottom.x
        'Build the Back Cup
        '-----------------------------------------------------------------------------------------------------------------
        AddLineBP(CenterTop, CenterBottom)
        AddLineBP(BArmDepth, BSideWaist)
        ' The top edge is an arc through a point a quarter of the way from CenterTop to the arm
        ' depth, lowered by 0.05 to give a slight curve. Its length is stored as the back-right
        ' top band.
        Locate(CenterTop, BArmDepth, 0.25, dpP1)
        dpP1.y = dpP1.y - 0.05
        AddArcBP(CenterTop, dpP1, BArmDepth)
        gdBRTopBand = LENGTHOFARC(CenterTop, dpP1, BArmDepth)

        AddLineBP(CenterBottom, BSideWaist)
        gdBRBottomBand = LINELENGTH(CenterBottom, BSideWaist)
        'Draw the dart DOGS
        dpP0.x = CenterBottom.x + 1
        dpP0.y = CenterBottom.y + 1
        dpP1.x = BArmDepth.x - 1
        dpP1.y = CenterBottom.y + 1
        DrawDOGS(dpP0, dpP1)
        'Marking on the sideseam
        Locate(BArmDepth, BSideWaist, 1, P0)
        CircleMarking(P0)
        dpP0.x = -(gdBodyWidth - 4)
        dpP0.y = BSideWaist.y + 2
        gsPieceName = "Bra Back"
        DrawText(dpP0, 104)

        'Scale the Back Sides
        If udtSetting.BraStretchType2 > 0 Then
            ScalePoint.X = udtSetting.BraStretchReduction2
            ScalePoint.Y = 1
            ScaleSelectedPieces(104, dpP0, ScalePoint)
        End If

        'ADD SEAMS HERE
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)

        'SEPARATE
        dpP0.x = -3
        dpP0.y = -9
        SeparatePieces(104, dpP0)

    End Sub

#End Region


#Region " Longline Braline "

    ''' <summary>
    ''' Builds the longline front: the cup with two folded darts on layer 100, the lower side piece
    ''' on layer 102 and the lower center piece on layer 101. It also draws straps, then calls
    ''' LonglineBraBack as its last step. Any exception is caught and reported here, so back errors
    ''' are reported under this method's name too.
    ''' </summary>
    Friend Sub LonglineBra()
        'PURPOSE: Draw the Longline Braline Style Bra.
        Dim a, b, c, d As Point2d
        Dim e, f As Double
        Dim o, s, t, v As Point2d
        Try
            'Initialize
            'Set layer to work layer and clear
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            '----------------------------------------------------------------------------------------------------------------'
            'Get Measurement Adjustments
            BustCupAdjustment(BustAdj) 'Get Bust Cup Adjustment          
            GetFrontBraDartPoint(FUDartPoint) 'Get Front  Bra Dart Point
            GetChest(FChest, BChest) 'Get Front and Back Chest Measurement
            GetWaist(FWaist, BWaist) 'Get Front and Back Waist Measurement
            GetHip(FHip, BHip) 'Get Front and Back Hip Measurement

            'Build the Top Band------------------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------------------'
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)

            'Build the Front Panel-----------------------------------------------------------------------------------------
            '----------------------------------------------------------------------------------------------------------------'
            'Setup the Front bra-------------------------------------------------------------------------------------------------
            FWaist = FWaist + 0.25
            Depth = udtMeas.Cb / 2 'Right Cup Adjust
            FWDart = FHip - 0.75 - FWaist
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            ' Raises the arm depth by twice the bust adjustment before the side seam is set up.
            ' The side waist is then placed at the hip width less 0.75 on the waistline.
            FArmDepth.y = FArmDepth.y + (BustAdj * 2) 'Compensate for difference in Depth Measure
            FSideWaist.x = -(FHip - 0.75)
            FSideWaist.y = 0
            'Longline Braline Front-----------------------------------------------------------------------------------------------------------                             

            dpP0.x = 0
            dpP0.y = FUDartPoint.y - 2
            LegLength = LINELENGTH(FUDartPoint, dpP0)
            LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, c)
            dpP0.x = 0
            dpP0.y = FUDartPoint.y
            LegLength = LINELENGTH(FUDartPoint, dpP0)
            LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, CenterTop)
            LocateMid(gdpFShldPt, gdpFNeckPt, MidShlth)
            LegLength = LINELENGTH(FUDartPoint, MidShlth)
            LinePt(FUDartPoint, MidShlth, LegLength, SideDartAngle, P0)
            'Calculate the Shoulder location------------------------------------------------------------------------------------

            Locate(FUDartPoint, P0, udtSetting.BraHeight, MidShlth)
            udtSetting.FStrapLength = LINELENGTH(P0, MidShlth)
            Locate(MidShlth, P0, udtSetting.StrapWidth / 2, P0)
            LinePt(MidShlth, P0, udtSetting.StrapWidth / 2, -gdRAngle, ShoulderRight)
            LinePt(MidShlth, P0, udtSetting.StrapWidth / 2, gdRAngle, ShoulderLeft)

            'Calculate the Right armhole, right waist, and right side dart----------------------------------------------------------------
            'All Bust pieces move out to create ease
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)
            Locate(FArmDepth, FSideWaist, 0.5, P0)
            LinePt(FArmDepth, P0, 0.5, gdRAngle, FArmDepth)
            Locate(FArmDepth, FSideWaist, 1, FArmDepth)
            ' The waist dart is centered under the dart point, FWDart/2 to each side, and runs
            ' down to HipDepth below the waist. a and b sit 2 from the waist on each leg, toward
            ' the dart point.
            WaistRightDart.x = FUDartPoint.x + (FWDart / 2)
            WaistRightDart.y = 0
            WaistLeftDart.x = FUDartPoint.x - (FWDart / 2)
            WaistLeftDart.y = 0
            WaistDartPt.x = FUDartPoint.x
            WaistDartPt.y = -udtSetting.HipDepth
            Locate(WaistRightDart, FUDartPoint, 2, b)
            Locate(WaistLeftDart, FUDartPoint, 2, a)
            WaistDartAngle = CalcAngle(FUDartPoint, WaistLeftDart, WaistRightDart)
            'Draw the dart point and draw guidelines for top dart pts.
            dpP0.x = 0
            dpP0.y = FUDartPoint.y * 0.6
            LegLength = LINELENGTH(dpP0, b)
            Locate(dpP0, b, LegLength * 0.33, P0)
            Locate(dpP0, b, LegLength * 0.67, P1)
            DartAngle = SideDartAngle
            LegLength = LINELENGTH(FUDartPoint, P1)
            LinePt(FUDartPoint, P1, LegLength, -WaistDartAngle, o)
            ' The second dart's legs are opened by half the side dart angle plus half the waist
            ' dart angle, splitting the dart shaping between them.
            DartAngle = (SideDartAngle / 2) + (WaistDartAngle / 2)
            LegLength = LINELENGTH(FUDartPoint, o)
            LinePt(FUDartPoint, o, LegLength, DartAngle, s)

            LegLength = LINELENGTH(FUDartPoint, P0)
            LinePt(FUDartPoint, P0, LegLength, SideDartAngle, v)

            DartAngle = (SideDartAngle / 2) + (WaistDartAngle / 2)
            LegLength = LINELENGTH(FUDartPoint, v)
            LinePt(FUDartPoint, v, LegLength, -DartAngle, t)
            dpP0.x = 0
            dpP0.y = FUDartPoint.y * 0.6
            LegLength = LINELENGTH(FUDartPoint, dpP0)
            LinePt(FUDartPoint, dpP0, LegLength, SideDartAngle, CenterTop)
            'Shift backneck for the Strap Offset
            ShoulderLeft.x = ShoulderLeft.x + udtSetting.FStrapOffset
            ShoulderRight.x = ShoulderRight.x + udtSetting.FStrapOffset
            'Finalize the Neckline and Center shift
            AddLineBP(ShoulderLeft, ShoulderRight)

            'Build the Right Front Panel----------------------------------------------------------------------------------------
            AddLineBP(CenterTop, c)
            CircleMarking(CenterTop)
            Locate(CenterTop, c, 4, P2)

            Locate(P2, CenterTop, 4, P0)
            Locate(CenterTop, P2, 4, P1)
            LinePt(P2, P0, 4, -gdRAngle, P0)
            LinePt(CenterTop, P1, 4, gdRAngle, P1)
            DrawGrainline(P0, P1)

            AddLineBP(c, ShoulderRight)

            AddLineBP(ShoulderLeft, FArmDepth)
            AddLineBP(CenterTop, v)
            e = LINELENGTH(CenterTop, v)
            ' Each dart is drawn one inch short of the dart point. P3, the midpoint of the dart
            ' ends, is pushed 0.125 further out from the midpoint P2 of the leg ends to form the
            ' dart cap, joined to both leg ends.
            Locate(v, FUDartPoint, 1, P0)
            DrawDartLeg(P0, v)
            Locate(t, FUDartPoint, 1, P1)
            DrawDartLeg(P1, t)
            LocateMid(P0, P1, P2)
            LocateMid(v, t, P3)
            Locate(P3, P2, -0.125, P3)
            AddLineBP(t, P3)
            AddLineBP(v, P3)
            DrawDartLeg(P3, P2)
            Locate(s, FUDartPoint, 1, P0)
            DrawDartLeg(P0, s)
            Locate(o, FUDartPoint, 1, P1)
            DrawDartLeg(P1, o)
            LocateMid(P0, P1, P2)
            LocateMid(s, o, P3)
            Locate(P3, P2, -0.125, P3)
            AddLineBP(o, P3)
            AddLineBP(s, P3)
            DrawDartLeg(P3, P2)

            AddLineBP(o, a)
            AddLineBP(s, t)
            f = LINELENGTH(s, t)
            Locate(FSideWaist, FArmDepth, 1, d)

            AddLineBP(FArmDepth, d)

            ' gdFSideseamLength is stored here and again below from the arm depth to the side
            ' waist; the later value is what LonglineBraBack uses.
            gdFSideseamLength = LINELENGTH(FArmDepth, d)
            'Section Right Sideseam-----------------------------------                    
            'Draw the right side dart
            SmallFilledRectangleMarking(a)
            AddLineBP(a, d)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            AddLineBP(WaistLeftDart, a)
            AddLineBP(a, d)
            Locate(WaistLeftDart, WaistDartPt, 3, a)
            AddLineBP(WaistLeftDart, a)

            AddLineBP(d, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            ' The lower side piece flares to the hip: its hem corner at y -3 sits at FHip - 0.25,
            ' half an inch wider than the side waist at FHip - 0.75.
            dpP0.x = -(FHip - 0.25)
            dpP0.y = -3
            AddLineBP(FSideWaist, dpP0)
            AddLineBP(dpP0, a)
            SmallRectangleMarking(WaistLeftDart)
            '----------------------------------------------------------------------------------------------------------------------------
            dpP0.x = -(FHip - 3)
            dpP0.y = d.y
            dpP1.x = dpP0.x
            dpP1.y = -2.5
            DrawGrainline(dpP0, dpP1)
            'Build the Left Panel----------------------------------------------------------------------------------------
            'Set Layer
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)
            'Draw Left Wrap Center Panel
            '-----------------------------------------------------------------------------------------------------------------

            dpP0.x = 0
            dpP0.y = -3
            dpP1.x = 0
            dpP1.y = FUDartPoint.y * 0.6
            AddLineBP(dpP0, dpP1)
            dpP0.x = 0
            dpP0.y = FUDartPoint.y * 0.6
            CircleMarking(dpP0)

            dpP0.x = 0
            dpP0.y = FUDartPoint.y * 0.6
            AddLineBP(dpP0, b)

            '-----------------------------------------------------------------------------------------------------------------

            AddLineBP(WaistRightDart, b)
            Locate(WaistRightDart, WaistDartPt, 3, b)

            AddLineBP(WaistRightDart, b)
            dpP0.x = 0
            dpP0.y = -3
            AddLineBP(dpP0, b)
            SmallRectangleMarking(WaistRightDart)
            '----------------------------------------------------------------------------------------------------------------------------
            dpP0.x = -1
            dpP0.y = d.y + 2
            dpP1.x = dpP0.x
            dpP1.y = -2.5
            DrawGrainline(dpP0, dpP1)

            dpP0.x = -0.125
            dpP0.y = 0

            DrawCFText(dpP0)

            'Add Text to Pieces here
            dpP0.x = -6
            dpP0.y = Depth - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.x = -(FHip - 3)
            dpP0.y = 1
            gsPieceName = "Lower Side"
            DrawText(dpP0, 102)

            dpP0.x = -2
            dpP0.y = 1
            gsPieceName = "Lower Center"
            DrawText(dpP0, 101)

            ' The lower pieces are moved before scaling. The last dpP0 value, (0, -3), is passed
            ' as the scale reference.
            dpP0.x = -2
            dpP0.y = -3
            SeparatePieces(102, dpP0)
            dpP0.x = 0
            dpP0.y = -3
            SeparatePieces(101, dpP0)
            'SCALING PIECES
            If udtSetting.BraStretchType0 > 0 Then
                ScalePoint.X = udtSetting.BraStretchReduction0
                ScalePoint.Y = 1
                ScaleSelectedPieces(100, dpP0, ScalePoint)
            End If
            If udtSetting.BraStretchType1 > 0 Then
                ScalePoint.X = udtSetting.BraStretchReduction1
                ScalePoint.Y = 1
                ScaleSelectedPieces(102, dpP0, ScalePoint)
            End If
            'Scale the Front Center Piece
            If udtSetting.BraStretchType3 > 0 Then
                ScalePoint.X = udtSetting.BraStretchReduction3
                ScalePoint.Y = 1
                ScaleSelectedPieces(101, dpP0, ScalePoint)
            End If
            'Add in Seams if needed
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)

            'Build straps
            Select Case udtStyle.StrapStyle
                Case 1
                    'Regular Pattern
                    Straps(ShoulderLeft.Y + 5, 25)
                Case 2
                    'Shaped Pattern
                    ShapedStraps(ShoulderLeft.Y + 5, 25)
            End Select

            'Finish the Back
            LonglineBraBack()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the longline back as a center back piece on layer 104 and a side back piece on layer
    ''' 105, split along the waist dart. It must run after LonglineBra because it uses
    ''' gdFSideseamLength.
    ''' </summary>
    Friend Sub LonglineBraBack()

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        GetChest(FChest, BChest) 'Get Front and Back Chest Measurement
        GetWaist(FWaist, BWaist) 'Get Front and Back Waist Measurement
        GetHip(FHip, BHip) 'Get Front and Back Hip Measurement

        ' A quarter inch of ease goes on the back waist. The dart width is the hip width less 0.75
        ' less the eased waist, the same rule as the front.
        BWaist = BWaist + 0.25
        'setup bra back                
        FinLength = -3 'space between dart point and end of dart legs
        Depth = udtMeas.Cb / 2 'Right Cup Adjust
        BArmDepth.x = -(gdBodyWidth - BChest)
        BArmDepth.y = Depth
        ' The side waist sits at the hip width less 0.75. The arm depth is moved to
        ' gdFSideseamLength from the side waist so both side seams match.
        BSideWaist.x = -(gdBodyWidth - (BHip - 0.75))
        BSideWaist.y = 0
        'Set the arm depth from the front sideseam length
        Locate(BSideWaist, BArmDepth, (gdFSideseamLength), BArmDepth)
        BWDart = BHip - 0.75 - BWaist
        ' The upper dart point is centered on the dart at arm-depth height. The lower dart point
        ' lies directly below it at FinLength, so the dart tapers from the waistline down to a
        ' point 3 below it.
        BUDartPoint.x = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + (BWDart / 2)))
        BUDartPoint.y = BArmDepth.y
        WaistLeftDart.x = -(gdBodyWidth - udtSetting.BTorsoDartPosition)
        WaistLeftDart.y = 0
        WaistRightDart.x = -(gdBodyWidth - (udtSetting.BTorsoDartPosition + BWDart))
        WaistRightDart.y = 0

        BLDartPoint.x = BUDartPoint.x
        BLDartPoint.y = FinLength

        'COMPLETE THE LONGLINE CUP
        dpP0.x = -(gdBodyWidth - 0.25)
        dpP0.y = BUDartPoint.y
        dpP1.x = -(gdBodyWidth - 0.50) 'Left Side of Back Cup piece.         
        dpP1.y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.x = -(gdBodyWidth - 0.50)
        dpP0.y = 0
        dpP1.x = -(gdBodyWidth - 0.25)
        dpP1.y = FinLength
        AddLineBP(dpP0, dpP1)
        dpP0.x = -(gdBodyWidth - 0.25)
        dpP0.y = BUDartPoint.y
        AddLineBP(dpP0, BUDartPoint)

        'Draw the Dart Legs
        AddLineBP(BUDartPoint, WaistLeftDart)

        SmallRectangleMarking(WaistLeftDart)

        AddLineBP(WaistLeftDart, BLDartPoint)
        dpP0.x = -(gdBodyWidth - 0.25)
        dpP0.y = FinLength
        AddLineBP(dpP0, BLDartPoint)

        dpP0.x = -(gdBodyWidth - 1.5)
        dpP0.y = BArmDepth.y - 1
        dpP1.x = dpP0.x
        dpP1.y = -2.5
        DrawGrainline(dpP0, dpP1)
        'Draw in the BACK SIDE---------------------------------------------------------------------------------------------------------------------
        '------------------------------------------------------------------------------------------------------------------------------------------
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(BArmDepth, BSideWaist)
        ' The side back hem corner at FinLength sits at BHip - 0.25, flaring half an inch past the
        ' side waist as on the front.
        dpP1.x = -(gdBodyWidth - (BHip - 0.25))
        dpP1.y = FinLength
        AddLineBP(BSideWaist, dpP1)

        AddLineBP(BUDartPoint, WaistRightDart)
        SmallRectangleMarking(WaistRightDart)

        AddLineBP(BUDartPoint, BArmDepth)
        AddLineBP(WaistRightDart, BLDartPoint)
        dpP1.x = -(gdBodyWidth - (BHip - 0.25))
        dpP1.y = FinLength
        AddLineBP(BLDartPoint, dpP1)
        dpP0.x = -(gdBodyWidth - BChest + 3)
        dpP0.y = BArmDepth.y - 1
        dpP1.x = dpP0.x
        dpP1.y = -2.5
        DrawGrainline(dpP0, dpP1)
        'Add text to Pieces here
        dpP0.x = -(gdBodyWidth - 1)
        dpP0.y = 2
        gsPieceName = "Center Back"
        DrawText(dpP0, 104)

        dpP0.x = BUDartPoint.x + 2
        dpP0.y = 2
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        'Perform additional procedures
        'Scale the Back
        If udtSetting.BraStretchType2 > 0 Then
            ScalePoint.X = udtSetting.BraStretchReduction2
            ScalePoint.Y = 1
            ScaleSelectedPieces(104, dpP0, ScalePoint)
        End If

        'ADD SEAMS HERE
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        ' The center and side back pieces are moved by different x offsets so they lie apart.
        dpP0.x = -8
        dpP0.y = 0

        SeparatePieces(104, dpP0)

        dpP0.x = -5
        dpP0.y = 0
        SeparatePieces(105, dpP0)
    End Sub

#End Region

End Module
