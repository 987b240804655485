' Draws corset, bustier, stay and waist-cincher pattern pieces into gActiveCAD from the body
' measures in udtMeas and the options in udtSetting and udtStyle. Most routines take front and
' back chest, waist and hip widths from GetChest, GetWaist and GetHip. They place named points in
' a plane where the waist lies on y=0, centre front on x=0 and centre back on x=−gdBodyWidth, then
' draw lines and arcs on one layer per piece, with markings, grainlines and labels. When SeamAll
' is positive, each piece layer gets seam allowances before SeparatePieces shifts the layers
' apart, so pieces drawn over one another come apart. The Corset1, 2, 4 and 6 Back routines call
' CorsetStrap, and WaistCincher ends by calling CorsetStraightBack.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic
''' <summary>
''' All points and lengths live at module level, and every routine overwrites them. Back routines
''' read values their Front routine leaves behind: gdFSideseamLength, CfNeckPt and Cwd. In this
''' module Corset1Front, Corset2Front and Corset4Front set Cwd. Call each Front before its Back, and never run two routines
''' at once.
''' </summary>
Module modCorsets
    ''' <summary>
    ''' Height of the front hem line. Corset3Front and Corset5Front set it to 0, so the side waist
    ''' and the dart legs sit on the waist line. WaistCincher sets it to minus FinLength, so its
    ''' panels run that far below the waist.
    ''' </summary>
    Private FrontFinLength As Double
    ''' <summary>
    ''' Filled by CalcSheathSideBustDart in Corset5Front. SideDartAngle is taken at the bust point
    ''' between SideTop and SideBottom, and it later swings the side-front armhole points.
    ''' </summary>
    Private SideTop As modStructures.Point2d, SideBottom As modStructures.Point2d, SideDartPt As modStructures.Point2d, SideDartCenter As modStructures.Point2d, SideDartAngle As Double
    Private ShoulderRight As modStructures.Point2d, ShoulderLeft As modStructures.Point2d
    Private WaistRightDart As modStructures.Point2d, WaistLeftDart As modStructures.Point2d
    Private CbWaistPt As modStructures.Point2d, CfWaistPt As modStructures.Point2d
    Private FLDartPoint As modStructures.Point2d, BUDartPoint As modStructures.Point2d, BLDartPoint As modStructures.Point2d
    Private bReturnVal As Boolean
    Private BackFinLength As Double
    Private ShoulderPt As modStructures.Point2d, NeckPt  As modStructures.Point2d
    Private FUDartPoint As modStructures.Point2d
    Private UArmMid As modStructures.Point2d, LArmMid As modStructures.Point2d
    Private BArmDepth As modStructures.Point2d
    Private CfHem As modStructures.Point2d, CbHem As modStructures.Point2d
    Private FSideHem As modStructures.Point2d, BSideHem As modStructures.Point2d
    Private CfNeckPt As modStructures.Point2d, CbNeckPt As modStructures.Point2d
    Private FCenterWaist As modStructures.Point2d, BCenterWaist As modStructures.Point2d
    Private FSideWaist As modStructures.Point2d, FArmDepth As modStructures.Point2d
    Private FWaistRightDt As modStructures.Point2d, FWaistLeftDt As modStructures.Point2d
    Private BWaistRightDt As modStructures.Point2d, BWaistLeftDt As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d, FWDart As Double
    Private FHip As Double, BHip As Double
    Private ArmscyeBottom As modStructures.Point2d, ArmscyeTop As modStructures.Point2d
    Private FShoulderLeft As modStructures.Point2d, FShoulderRight As modStructures.Point2d
    Private BShoulderLeft As modStructures.Point2d, BShoulderRight As modStructures.Point2d
    Private FShoulderPt As modStructures.Point2d, BShoulderPt As modStructures.Point2d
    Private CenterTop As modStructures.Point2d, CenterBottom As modStructures.Point2d
    ''' <summary>
    ''' Scratch points for arc control points, text anchors, grainline ends and SeparatePieces
    ''' offsets. Every routine loads them before reading them, so no value carries over from a
    ''' previous routine.
    ''' </summary>
    Private dpP0 As modStructures.Point2d, dpP1 As modStructures.Point2d, dpP2 As modStructures.Point2d
    ''' <summary>
    ''' Depth is a vertical level that each routine sets for itself. For example, it is Cb/2 in the
    ''' sheath and straight-back routines, where it places the armhole line before the side seam is
    ''' matched.
    ''' </summary>
    Private FChest As Double, Cwd As Double, Depth As Double, BChest As Double
    Private FWaist As Double, WaistLeft As modStructures.Point2d, BustPt As modStructures.Point2d
    ''' <summary>
    ''' Scratch length, reused for unrelated distances within one routine. Each routine that reads
    ''' it assigns it first.
    ''' </summary>
    Private LegLength As Double
    ''' <summary>
    ''' Scratch points. Several routines give one name to different points in turn; in Corset3Front,
    ''' for example, P0 is first the stomacher tip and later a notch on the side line.
    ''' </summary>
    Private P0 As modStructures.Point2d, P1 As modStructures.Point2d, P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d, P4 As modStructures.Point2d, P5 As modStructures.Point2d
    Private P6 As modStructures.Point2d, P7 As modStructures.Point2d
    Private P0a As modStructures.Point2d, P1a As modStructures.Point2d, P2a As modStructures.Point2d
    Private P3a As modStructures.Point2d, P4a As modStructures.Point2d, P5a As modStructures.Point2d
    Private Int1 As modStructures.Point2d
    Private BustAdj As Double, BWaist As Double
    Private Grain1 As modStructures.Point2d, Grain2 As modStructures.Point2d

    ''' <summary>
    ''' Builds the Front on layer 101 (from the centre front out to a straight seam from FUDartPoint
    ''' down to FWaistRightDt) and the Side Front on layer 100 (from that seam to the armhole and
    ''' side seam). Along the top edge, a StrapWidth gap between FUDartPoint and TmpPt is marked
    ''' with triangles.
    ''' </summary>
    Friend Sub Corset1Front()
        Dim TmpPt As New modStructures.Point2d
        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        ' StrapWidth is written into the shared settings, not a local, so the CorsetStrap call
        ' made by Corset1Back draws a strap of width 1 whatever value the settings held before.
        udtSetting.StrapWidth = 1
        Depth = udtMeas.Cf / 3 * 2
        ' The centre front runs on x=0 from neck level Cf − FNeckDepth down to −CfWaistDepth, so
        ' at the centre the front hem dips CfWaistDepth below the waist line.
        CfNeckPt.x = 0 : CfNeckPt.y = udtMeas.Cf - udtSetting.FNeckDepth
        CfHem.x = 0 : CfHem.y = -udtSetting.CfWaistDepth
        ' FArmDepth starts 2 below neck level at x=−FChest and is then moved toward FSideWaist by
        ' Armdrop. FSideWaist must be set first because it gives the direction of that move.
        FArmDepth.x = -FChest : FArmDepth.y = CfNeckPt.y - 2
        FSideWaist.x = -FWaist : FSideWaist.y = 0
        Locate(FArmDepth, FSideWaist, udtSetting.Armdrop, FArmDepth)
        ' TmpPt lies 2 in from the chest line and 0.5 below neck level. FUDartPoint is found by
        ' LocatePtArc at distance StrapWidth on the neckline arc from TmpPt toward CfNeckPt, so
        ' the gap between the two triangle markings uses the same StrapWidth that CorsetStrap uses
        ' for the strap's width.
        TmpPt.x = -FChest + 2 : TmpPt.y = CfNeckPt.y - 0.5
        dpP0.x = CfNeckPt.x - 0.25 : dpP0.y = CfNeckPt.y
        LocatePtArc(TmpPt, dpP0, CfNeckPt, udtSetting.StrapWidth, FUDartPoint)
        dpP0.x = FSideWaist.x + 0.25 : dpP0.y = FSideWaist.y
        ' FWaistRightDt sits Cwd + CfWaistDepth along the waist curve from CfHem. Cwd takes the
        ' same front share that Corset4Front derives from FChest and FWaist.
        Cwd = FWaist - FChest * 0.5
        ' Worked example: FChest 10 and FWaist 8 give Cwd 3. With CfWaistDepth 1, FWaistRightDt is
        ' located 4 along the curve from CfHem through dpP0 to FSideWaist.
        LocatePtArc(CfHem, dpP0, FSideWaist, Cwd + udtSetting.CfWaistDepth, FWaistRightDt)
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        DrawBustPt(BustAdj)
        DrawCF(CfNeckPt, CfHem)
        ' Keep this right after DrawCF and ahead of the SeamAll extension lines. Any drawing call
        ' placed between them changes which entity Last reports into glEHandle0 for
        ' SetMirrorLineXData.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        ' With a seam allowance, short lines drawn with DrawCF carry the centre-front line SeamAll
        ' past the neck and past the hem.
        If udtSetting.SeamAll > 0 Then
            dpP1.x = CfNeckPt.x : dpP1.y = CfNeckPt.y + udtSetting.SeamAll
            DrawCF(CfNeckPt, dpP1)

            dpP1.x = CfHem.x : dpP1.y = CfHem.y - udtSetting.SeamAll
            DrawCF(CfHem, dpP1)
        End If
        dpP0.x = CfNeckPt.x - 0.25 : dpP0.y = CfNeckPt.y
        AddArcBP(CfNeckPt, dpP0, FUDartPoint)
        ' The seam from FWaistRightDt to FUDartPoint is added here on layer 101 and again on layer
        ' 100 further down, so each of the two pieces holds its own copy of the shared edge.
        AddLineBP(FWaistRightDt, FUDartPoint)
        dpP0.x = CfHem.x - 0.25 : dpP0.y = CfHem.y
        AddArcBP(CfHem, dpP0, FWaistRightDt)
        dpP0.x = -3 : dpP0.y = FArmDepth.y - 1
        gsPieceName = "Front"
        DrawText(dpP0, 101)
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        AddLineBP(FUDartPoint, TmpPt)
        DrawTriangleMarking(FUDartPoint)
        DrawTriangleMarking(TmpPt)
        ' The armhole control point is 0.25 from FArmDepth toward the side waist, then turned by
        ' gdRAngle about FArmDepth. The arc from TmpPt therefore bends according to the side
        ' seam's direction.
        Locate(FArmDepth, FSideWaist, 0.25, dpP0)
        LinePt(FArmDepth, dpP0, 0.25, gdRAngle, dpP0)
        AddArcBP(TmpPt, dpP0, FArmDepth)
        AddLineBP(FArmDepth, FSideWaist)
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        AddLineBP(FWaistRightDt, FUDartPoint)
        dpP0.x = FSideWaist.x + 0.25 : dpP0.y = FSideWaist.y
        AddArcBP(FSideWaist, dpP0, FWaistRightDt)
        dpP0.x = FArmDepth.x + 3 : dpP0.y = FArmDepth.y - 2
        dpP1.x = dpP0.x : dpP1.y = FSideWaist.y + 2
        DrawGrainline(dpP0, dpP1)
        dpP0.x = FArmDepth.x + 1.5 : dpP0.y = FArmDepth.y - 1
        gsPieceName = "Side Front"
        DrawText(dpP0, 100)
        ' Allowances go onto both layers first; only then is layer 100 handed to SeparatePieces
        ' with offset (−4, 0), leaving the Front where it was drawn.
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
        dpP0.x = -4 : dpP0.y = 0
        SeparatePieces(100, dpP0)
    End Sub
    ''' <summary>
    ''' Builds the Back on layer 104 from the centre back at x=−gdBodyWidth, then the strap on layer
    ''' 107 and a Corset Tab facing. The back side seam is given the length of the front side seam.
    ''' </summary>
    Friend Sub Corset1Back()
        Dim LegIntercept As New modStructures.Point2d
        Dim LegPoint As New modStructures.Point2d
        Dim LegMid As Integer = 0
        Dim OtherWidth As Double = 20
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        Depth = udtMeas.Cf / 3 * 2
        CbNeckPt.x = -gdBodyWidth : CbNeckPt.y = udtMeas.Cf - udtSetting.FNeckDepth
        CbHem.x = CbNeckPt.x : CbHem.y = 0
        ' BSideWaist first gets a rough spot 1 below the waist, used only as the end of the arc.
        ' LocatePtArc then replaces it with the point BWaist along the arc from CbHem, so the back
        ' waist edge measures BWaist.
        BSideWaist.x = -(gdBodyWidth - BWaist) : BSideWaist.y = -1
        dpP0.x = CbHem.x + 0.25 : dpP0.y = CbHem.y
        LocatePtArc(CbHem, dpP0, BSideWaist, BWaist, BSideWaist)
        ' BArmDepth is found in three steps. First a point 0.25 along the arc from BSideWaist back
        ' toward CbHem; then that point turned by −gdRAngle about BSideWaist; then a point
        ' gdFSideseamLength from BSideWaist in that direction. This makes the back side seam as
        ' long as the front one.
        LocatePtArc(BSideWaist, dpP0, CbHem, 0.25, BArmDepth)
        LinePt(BSideWaist, BArmDepth, 0.25, -gdRAngle, BArmDepth)
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        ' LegLength is the level distance from the centre back to BArmDepth at armhole height, and
        ' LegIntercept sits half of it out and 1 above neck level. For example, the centre back at
        ' x=−20 and BArmDepth at x=−12 give LegLength 8 and LegIntercept.x −16.
        dpP0.x = CbNeckPt.x : dpP0.y = BArmDepth.y
        LegLength = LINELENGTH(dpP0, BArmDepth)
        LegIntercept.x = CbNeckPt.x + LegLength / 2
        LegIntercept.y = CbNeckPt.y + 1
        ' LegPoint starts 2 across and 0.5 down from LegIntercept, then is reset to exactly 2 from
        ' LegIntercept in that direction.
        LegPoint.x = LegIntercept.x + 2
        LegPoint.y = LegIntercept.y - 0.5
        Locate(LegIntercept, LegPoint, 2, LegPoint)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        CbNeckPt.x = CbNeckPt.x + LegMid
        CbHem.x = CbHem.x + LegMid
        AddLineBP(CbNeckPt, CbHem)
        dpP0.x = CbNeckPt.x + 2 : dpP0.y = CbNeckPt.y - 1
        dpP1.x = CbHem.x + 2 : dpP1.y = CbHem.y + 1
        DrawGrainline(dpP0, dpP1)
        dpP0.x = CbHem.x + 0.25 : dpP0.y = CbHem.y
        AddArcBP(CbHem, dpP0, BSideWaist)
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.x = CbNeckPt.x + 0.25 : dpP0.y = CbNeckPt.y
        AddArcBP(CbNeckPt, dpP0, LegIntercept)
        Locate(BArmDepth, BSideWaist, 0.25, dpP0)
        LinePt(BArmDepth, dpP0, 0.25, -gdRAngle, dpP0)
        AddArcBP(LegPoint, dpP0, BArmDepth)
        AddLineBP(LegIntercept, LegPoint)
        ' LegIntercept gets a circle and LegPoint a rectangle. CorsetStrap marks its own ends with
        ' the same two shapes: a circle at its tip and a rectangle at its origin.
        CircleMarking(LegIntercept)
        RectangleMarking(LegPoint)
        dpP0.x = CbNeckPt.x + 3 : dpP0.y = CfNeckPt.y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        ' CorsetStrap draws at the origin on layer 107. The shift of −(gdBodyWidth + 12) puts the
        ' strap left of the Back, which is itself moved only −8.
        CorsetStrap()
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        dpP0.x = -8 : dpP0.y = 0
        SeparatePieces(104, dpP0)
        dpP0.x = -(gdBodyWidth + 12) : dpP0.y = 0
        SeparatePieces(107, dpP0)
        ' The facing length, width and piece name are set immediately before GeneralFacing.
        ' Afterwards layer 129 is shifted (3, 3).
        gdFacingLength = 1.5 : gdFacingWidth = 2
        gsPieceName = "Corset Tab"
        GeneralFacing(False, False)
        dpP0.x = 3 : dpP0.y = 3
        SeparatePieces(129, dpP0)

    End Sub
    ''' <summary>
    ''' Follows Corset1Front up to the side seam. In place of the curved side-waist edge, it adds a
    ''' hem tab band below the Side Front waist with four evenly spaced markings across it.
    ''' </summary>
    Friend Sub Corset2Front()
        Dim TmpPt As New modStructures.Point2d
        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        udtSetting.StrapWidth = 1
        Depth = udtMeas.Cf / 3 * 2
        CfNeckPt.x = 0 : CfNeckPt.y = udtMeas.Cf - udtSetting.FNeckDepth
        CfHem.x = 0 : CfHem.y = -udtSetting.CfWaistDepth
        FArmDepth.x = -FChest : FArmDepth.y = CfNeckPt.y - 2
        FSideWaist.x = -FWaist : FSideWaist.y = 0
        Locate(FArmDepth, FSideWaist, udtSetting.Armdrop, FArmDepth)
        TmpPt.x = -FChest + 2 : TmpPt.y = CfNeckPt.y - 0.5
        dpP0.x = CfNeckPt.x - 0.25 : dpP0.y = CfNeckPt.y
        LocatePtArc(TmpPt, dpP0, CfNeckPt, udtSetting.StrapWidth, FUDartPoint)
        dpP0.x = FSideWaist.x + 0.25 : dpP0.y = FSideWaist.y
        Cwd = FWaist - FChest * 0.5
        LocatePtArc(CfHem, dpP0, FSideWaist, Cwd + udtSetting.CfWaistDepth, FWaistRightDt)
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        DrawBustPt(BustAdj)
        DrawCF(CfNeckPt, CfHem)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        If udtSetting.SeamAll > 0 Then
            dpP1.x = CfNeckPt.x : dpP1.y = CfNeckPt.y + udtSetting.SeamAll
            DrawCF(CfNeckPt, dpP1)
            dpP1.x = CfHem.x : dpP1.y = CfHem.y - udtSetting.SeamAll
            DrawCF(CfHem, dpP1)
        End If
        dpP0.x = CfNeckPt.x - 0.25 : dpP0.y = CfNeckPt.y
        AddArcBP(CfNeckPt, dpP0, FUDartPoint)
        AddLineBP(FWaistRightDt, FUDartPoint)
        dpP0.x = CfHem.x - 0.25 : dpP0.y = CfHem.y
        AddArcBP(CfHem, dpP0, FWaistRightDt)
        dpP0.x = -3 : dpP0.y = FArmDepth.y - 1
        gsPieceName = "Front"
        DrawText(dpP0, 101)
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        AddLineBP(FUDartPoint, TmpPt)
        DrawTriangleMarking(FUDartPoint)
        DrawTriangleMarking(TmpPt)
        Locate(FArmDepth, FSideWaist, 0.25, dpP0)
        LinePt(FArmDepth, dpP0, 0.25, gdRAngle, dpP0)
        AddArcBP(TmpPt, dpP0, FArmDepth)
        AddLineBP(FArmDepth, FSideWaist)
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        AddLineBP(FWaistRightDt, FUDartPoint)
        ' P1 and P0 sit 2 from each end of the waist edge, each turned at its end by ±gdRAngle.
        ' The lines down to them and the line P1–P0 close the band below the waist.
        Locate(FWaistRightDt, FSideWaist, 2, P1)
        LinePt(FWaistRightDt, P1, 2, gdRAngle, P1)
        AddLineBP(FWaistRightDt, P1)
        Locate(FSideWaist, CfHem, 2, P0)
        LinePt(FSideWaist, P0, 2, -gdRAngle, P0)
        AddLineBP(FSideWaist, P0)
        AddLineBP(P1, P0)

        ' P2 to P5 split P1–P0 into fifths. For example, a band of length 10 gives points at 2, 4,
        ' 6 and 8, and LegLength becomes 2 for the markings.
        LegLength = LINELENGTH(P1, P0)
        Locate(P1, P0, LegLength * 0.2, P2)
        Locate(P1, P0, LegLength * 0.4, P3)
        Locate(P1, P0, LegLength * 0.6, P4)
        Locate(P1, P0, LegLength * 0.8, P5)
        LegLength = LegLength * 0.2

        ' Each marking starts at a division point and runs one fifth of the band at gdRAngle from
        ' the line back to the previous point, so all four are equal. Corset2Back uses −gdRAngle
        ' because its band runs from the centre outward in the opposite direction.
        LinePt(P2, P1, LegLength, gdRAngle, P2a)
        DrawMarkings(P2, P2a)
        LinePt(P3, P2, LegLength, gdRAngle, P3a)
        DrawMarkings(P3, P3a)
        LinePt(P4, P3, LegLength, gdRAngle, P4a)
        DrawMarkings(P4, P4a)
        LinePt(P5, P4, LegLength, gdRAngle, P5a)
        DrawMarkings(P5, P5a)

        dpP0.x = FArmDepth.x + 3 : dpP0.y = FArmDepth.y - 2
        dpP1.x = dpP0.x : dpP1.y = FSideWaist.y + 2
        DrawGrainline(dpP0, dpP1)
        dpP0.x = FArmDepth.x + 1.5 : dpP0.y = FArmDepth.y - 1
        gsPieceName = "Side Front"
        DrawText(dpP0, 100)
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
        dpP0.x = -4 : dpP0.y = 0
        SeparatePieces(100, dpP0)
    End Sub
    ''' <summary>
    ''' Like Corset1Back, except that the drawn centre back is moved 1 right and dropped to
    ''' −CfWaistDepth, and the waist edge becomes a marked hem tab band. No Corset Tab facing is
    ''' drawn.
    ''' </summary>
    Friend Sub Corset2Back()

        'Draw back pattern piece
        Dim LegIntercept As New modStructures.Point2d
        Dim LegPoint As New modStructures.Point2d

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        CbNeckPt.x = -gdBodyWidth : CbNeckPt.y = udtMeas.Cf - udtSetting.FNeckDepth
        CbHem.x = CbNeckPt.x : CbHem.y = 0
        BSideWaist.x = -(gdBodyWidth - BWaist) : BSideWaist.y = -1
        dpP0.x = CbHem.x + 0.25 : dpP0.y = CbHem.y
        LocatePtArc(CbHem, dpP0, BSideWaist, BWaist, BSideWaist)
        LocatePtArc(BSideWaist, dpP0, CbHem, 0.25, BArmDepth)
        LinePt(BSideWaist, BArmDepth, 0.25, -gdRAngle, BArmDepth)
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        dpP0.x = CbNeckPt.x : dpP0.y = BArmDepth.y
        LegLength = LINELENGTH(dpP0, BArmDepth)
        LegIntercept.x = CbNeckPt.x + LegLength / 2
        LegIntercept.y = CbNeckPt.y + 1
        LegPoint.x = LegIntercept.x + 2
        LegPoint.y = LegIntercept.y - 0.5
        Locate(LegIntercept, LegPoint, 2, LegPoint)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' The shift and the drop happen after BSideWaist, BArmDepth and LegIntercept are placed,
        ' so those stay measured from the unshifted centre back.
        CbNeckPt.x = CbNeckPt.x + 1
        CbHem.x = CbHem.x + 1
        CbHem.y = -udtSetting.CfWaistDepth
        AddLineBP(CbNeckPt, CbHem)
        dpP0.x = CbNeckPt.x + 1 : dpP0.y = CbNeckPt.y - 1
        dpP1.x = CbHem.x + 1 : dpP1.y = CbHem.y + 1
        DrawGrainline(dpP0, dpP1)
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.x = CbNeckPt.x + 0.25 : dpP0.y = CbNeckPt.y
        AddArcBP(CbNeckPt, dpP0, LegIntercept)
        Locate(BArmDepth, BSideWaist, 0.25, dpP0)
        LinePt(BArmDepth, dpP0, 0.25, -gdRAngle, dpP0)
        AddArcBP(LegPoint, dpP0, BArmDepth)
        AddLineBP(LegIntercept, LegPoint)
        ' P1 hangs 2 below CbHem, turned by −gdRAngle, and P0 hangs 2 below BSideWaist, turned by
        ' gdRAngle. The band and its fifth markings are then built as in Corset2Front.
        Locate(CbHem, BSideWaist, 2, P1)
        LinePt(CbHem, P1, 2, -gdRAngle, P1)
        AddLineBP(CbHem, P1)
        Locate(BSideWaist, CbHem, 2, P0)
        LinePt(BSideWaist, P0, 2, gdRAngle, P0)
        AddLineBP(BSideWaist, P0)
        AddLineBP(P1, P0)
        LegLength = LINELENGTH(P1, P0)
        Locate(P1, P0, LegLength * 0.2, P2)
        Locate(P1, P0, LegLength * 0.4, P3)
        Locate(P1, P0, LegLength * 0.6, P4)
        Locate(P1, P0, LegLength * 0.8, P5)
        LegLength = LegLength * 0.2
        LinePt(P2, P1, LegLength, -gdRAngle, P2a)
        DrawMarkings(P2, P2a)
        LinePt(P3, P2, LegLength, -gdRAngle, P3a)
        DrawMarkings(P3, P3a)
        LinePt(P4, P3, LegLength, -gdRAngle, P4a)
        DrawMarkings(P4, P4a)
        LinePt(P5, P4, LegLength, -gdRAngle, P5a)
        DrawMarkings(P5, P5a)

        dpP0.x = CbNeckPt.x + 3 : dpP0.y = CfNeckPt.y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        CorsetStrap()
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        dpP0.x = -7 : dpP0.y = 0
        SeparatePieces(104, dpP0)
        dpP0.x = -(gdBodyWidth + 10) : dpP0.y = 0
        SeparatePieces(107, dpP0)

    End Sub
    ''' <summary>
    ''' The Front (101) reaches a straight seam from FUDartPoint to FWaistRightDt. The Side Front
    ''' (100) reaches a second seam from FUDartPoint to FWaistLeftDt. The two seams share their top
    ''' point and spread apart at the waist.
    ''' </summary>
    Friend Sub Corset4Front()
        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        CfNeckPt.x = 0 : CfNeckPt.y = udtSetting.CfLength
        CfHem.x = 0 : CfHem.y = -udtSetting.CfWaistDepth
        FArmDepth.x = -FChest : FArmDepth.y = CfNeckPt.y - 2
        ' FSideWaist takes FArmDepth's x here, so the side seam starts vertical and the Armdrop
        ' move keeps FArmDepth on that vertical.
        FSideWaist.x = FArmDepth.x : FSideWaist.y = 0
        Locate(FArmDepth, FSideWaist, udtSetting.Armdrop, FArmDepth)  'This happens to locate a point based on percentage
        FUDartPoint.x = -(FChest * 0.5)
        FUDartPoint.y = CfNeckPt.y + 0.75
        FWaistLeftDt.x = FUDartPoint.x
        FWaistLeftDt.y = 0
        dpP0.x = FWaistLeftDt.x : dpP0.y = 0
        ' LegLength is the waist distance from the side to FWaistLeftDt, which is FChest/2. For
        ' example, FChest 10 and FWaist 8 put the side at −10 and the left point at −5, giving Cwd
        ' 3 and FWaistRightDt at x=−3.
        LegLength = LINELENGTH(FSideWaist, dpP0)
        Cwd = FWaist - LegLength
        FWaistRightDt.x = -Cwd : FWaistRightDt.y = 0
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        DrawCF(CfNeckPt, CfHem)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        If udtSetting.SeamAll > 0 Then
            dpP1.x = CfNeckPt.x : dpP1.y = CfNeckPt.y + udtSetting.SeamAll
            DrawCF(CfNeckPt, dpP1)
            dpP1.x = CfHem.x : dpP1.y = CfHem.y - udtSetting.SeamAll
            DrawCF(CfHem, dpP1)
        End If

        dpP0.x = CfNeckPt.x - 0.25 : dpP0.y = CfNeckPt.y
        AddArcBP(CfNeckPt, dpP0, FUDartPoint)
        dpP0.x = CfHem.x - 0.25 : dpP0.y = CfHem.y
        ' Both seams end CfWaistDepth/2 below the waist: dpP1 under FWaistRightDt for the Front,
        ' and a matching point under FWaistLeftDt for the Side Front.
        dpP1.x = FWaistRightDt.x
        dpP1.y = FWaistRightDt.y - udtSetting.CfWaistDepth / 2
        AddArcBP(CfHem, dpP0, dpP1)
        AddLineBP(FUDartPoint, FWaistRightDt)
        AddLineBP(FWaistRightDt, dpP1)
        LegLength = LINELENGTH(FUDartPoint, FWaistRightDt) + LINELENGTH(FWaistRightDt, dpP1)
        P1.x = FWaistLeftDt.x : P1.y = FWaistLeftDt.y - udtSetting.CfWaistDepth / 2
        ' LegLength becomes the Front seam's length (dart point to waist to dropped end) minus the
        ' Side Front seam's length. P0 is then found by Locate from dpP1 toward FWaistRightDt at
        ' that difference and marked with a circle.
        LegLength = LINELENGTH(FUDartPoint, FWaistRightDt) + _
                    LINELENGTH(FWaistRightDt, dpP1) - _
                    LINELENGTH(FUDartPoint, P1)
        Locate(dpP1, FWaistRightDt, LegLength, P0)
        CircleMarking(P0)

        dpP0.x = -3 : dpP0.y = FArmDepth.y - 1
        gsPieceName = "Front"
        DrawText(dpP0, 101)
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' P0 is reused as the midpoint between FArmDepth and FUDartPoint. The Side Front top is
        ' two arcs that meet there.
        LocateMid(FArmDepth, FUDartPoint, P0)
        dpP0.x = FArmDepth.x + 0.25 : dpP0.y = FArmDepth.y
        AddArcBP(FArmDepth, dpP0, P0)
        dpP0.x = FUDartPoint.x - 0.25 : dpP0.y = FUDartPoint.y
        AddArcBP(FUDartPoint, dpP0, P0)
        CircleMarking(FUDartPoint)

        AddLineBP(FArmDepth, FSideWaist)
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        dpP0.x = FSideWaist.x + 0.25 : dpP0.y = FSideWaist.y
        dpP1.x = FWaistLeftDt.x
        dpP1.y = FWaistLeftDt.y - udtSetting.CfWaistDepth / 2
        AddArcBP(FSideWaist, dpP0, dpP1)
        AddLineBP(FUDartPoint, dpP1)
        CircleMarking(dpP1)
        dpP0.x = FArmDepth.x + 3 : dpP0.y = FArmDepth.y - 2
        dpP1.x = dpP0.x : dpP1.y = FSideWaist.y + 2
        DrawGrainline(dpP0, dpP1)
        dpP0.x = FArmDepth.x + 1.5 : dpP0.y = FArmDepth.y - 1
        gsPieceName = "Side Front"
        DrawText(dpP0, 100)
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
        dpP0.x = -4 : dpP0.y = 0
        SeparatePieces(100, dpP0)
    End Sub
    ''' <summary>
    ''' Repeats Corset1Back, but the neck level comes from CfLength, as in Corset4Front, and the
    ''' grainline sits 1 rather than 2 in from the centre back.
    ''' </summary>
    Friend Sub Corset4Back()

        Dim LegIntercept As New modStructures.Point2d
        Dim LegPoint As New modStructures.Point2d
        Dim LegMid As Integer = 0

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        CbNeckPt.x = -gdBodyWidth : CbNeckPt.y = udtSetting.CfLength
        CbHem.x = CbNeckPt.x : CbHem.y = 0
        BSideWaist.x = -(gdBodyWidth - BWaist) : BSideWaist.y = -1
        dpP0.x = CbHem.x + 0.25 : dpP0.y = CbHem.y
        LocatePtArc(CbHem, dpP0, BSideWaist, BWaist, BSideWaist)
        LocatePtArc(BSideWaist, dpP0, CbHem, 0.25, BArmDepth)
        LinePt(BSideWaist, BArmDepth, 0.25, -gdRAngle, BArmDepth)
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        dpP0.x = CbNeckPt.x : dpP0.y = BArmDepth.y
        LegLength = LINELENGTH(dpP0, BArmDepth)
        LegIntercept.x = CbNeckPt.x + LegLength / 2
        LegIntercept.y = CbNeckPt.y + 1
        LegPoint.x = LegIntercept.x + 2
        LegPoint.y = LegIntercept.y - 0.5
        Locate(LegIntercept, LegPoint, 2, LegPoint)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        CbNeckPt.x = CbNeckPt.x + LegMid
        CbHem.x = CbHem.x + LegMid
        AddLineBP(CbNeckPt, CbHem)
        dpP0.x = CbNeckPt.x + 1 : dpP0.y = CbNeckPt.y - 1
        dpP1.x = CbHem.x + 1 : dpP1.y = CbHem.y + 1
        DrawGrainline(dpP0, dpP1)
        dpP0.x = CbHem.x + 0.25 : dpP0.y = CbHem.y
        AddArcBP(CbHem, dpP0, BSideWaist)
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.x = CbNeckPt.x + 0.25 : dpP0.y = CbNeckPt.y
        AddArcBP(CbNeckPt, dpP0, LegIntercept)
        Locate(BArmDepth, BSideWaist, 0.25, dpP0)
        LinePt(BArmDepth, dpP0, 0.25, -gdRAngle, dpP0)
        AddArcBP(LegPoint, dpP0, BArmDepth)
        AddLineBP(LegIntercept, LegPoint)
        dpP0.x = CbNeckPt.x + 3 : dpP0.y = CfNeckPt.y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        CorsetStrap()
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        dpP0.x = -7 : dpP0.y = 0
        SeparatePieces(104, dpP0)
        dpP0.x = -(gdBodyWidth + 10) : dpP0.y = 0
        SeparatePieces(107, dpP0)
        gdFacingLength = 1.5 : gdFacingWidth = 2
        gsPieceName = "Corset Tab"
        GeneralFacing(False, False)
        dpP0.x = 3 : dpP0.y = 3
        SeparatePieces(129, dpP0)
    End Sub
    Friend Sub Corset3Front()
        ' Draws the front corset/stomacher

        Dim Ftemp1 As Double = 0
        Dim Ftemp2 As Double = 0

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            BustCupAdjustment(BustAdj)
            'Get the bust point location
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            GetWaist(FWaist, BWaist)
            Ftemp2 = udtMeas.Cb
            'Get the vertical drop from the waist measurement to the bust point,
            Depth = udtMeas.Cf / 3 * 2
            ' The two Depth steps reduce to Cb/2 − 0.625 whatever Cf is; for example, Cb 16 gives
            ' 7.375. FArmDepth is then located by Armdrop between the chest point at that height
            ' and the hip point on the waist line, and raised 0.5.
            Ftemp1 = Depth + 1 - udtMeas.Cb / 2
            Depth = Depth - (Ftemp1 - 0.375)
            FrontFinLength = 0
            BackFinLength = 0
            dpP0.x = -FChest : dpP0.y = Depth
            dpP1.x = -FHip : dpP1.y = FrontFinLength
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.y = FArmDepth.y + 0.5
            FSideWaist.x = -FWaist : FSideWaist.y = FrontFinLength
            CfNeckPt.x = 0 : CfNeckPt.y = udtMeas.Cf - udtSetting.FNeckDepth
            CfWaistPt.x = 0 : CfWaistPt.y = -udtSetting.CfWaistDepth
            'Calculate points needed for neckline
            CalcNeckline()
            ' NeckPt and ShoulderPt go on to CalcFrontShoulderPt, and FArmDepth (after its Armdrop
            ' move and 0.5 lift) to CalcFrontArmhole, so these calls must stay after the points
            ' are set.
            CalcNeckShoulderPoints(BustAdj)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            CalcFrontArmhole(FArmDepth, UArmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)
            dpP0.x = NeckPt.x : dpP0.y = CfNeckPt.y
            ' LegLength is the level distance from the centre front to NeckPt. P0 lies a third of
            ' it left of centre, 4 below the waist. FindInt meets the line NeckPt→P0 with the
            ' horizontal through CfNeckPt, giving P1, where the stomacher top ends.
            LegLength = LINELENGTH(dpP0, CfNeckPt)
            P0.x = -(LegLength / 3) : P0.y = -4
            dpP2.x = NeckPt.x : dpP2.y = CfNeckPt.y
            FindInt(NeckPt, P0, CfNeckPt, dpP2, P1)
            AddLineBP(CfNeckPt, P1)
            CircleMarking(P1)
            DrawCF(CfNeckPt, CfWaistPt)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)
            If udtSetting.SeamAll > 0 Then
                dpP1.x = CfNeckPt.x : dpP1.y = CfNeckPt.y + udtSetting.SeamAll
                DrawCF(CfNeckPt, dpP1)

                dpP1.x = CfWaistPt.x : dpP1.y = CfWaistPt.y - udtSetting.SeamAll
                DrawCF(CfWaistPt, dpP1)
            End If
            dpP0.x = 0 : dpP0.y = 0
            DrawPlaceOnFoldText(dpP0, gdRAngle)
            ' The stomacher point curves from P0 to the centre-front waist through a control point
            ' 0.05 inside P0 and 0.25 lower. The line P1–P0 closes its side.
            dpP1.x = -(LegLength / 3 - 0.05) : dpP1.y = -4.25
            AddArcBP(P0, dpP1, CfWaistPt)
            AddLineBP(P1, P0)

            ' P0 is rebuilt from the same start, 3 toward P1, and marked. From here on P0 is that
            ' notch: the Front's side line from NeckPt and its side-waist arc both end on it.
            dpP0.x = -(LegLength / 3)
            dpP0.y = -4
            Locate(dpP0, P1, 3, P0)
            CircleMarking(P0)
            'Text added
            dpP0.x = -3 : dpP0.y = CfNeckPt.y - 2
            gsPieceName = "Stomacher"
            DrawText(dpP0, 101)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' Draw tab and side of stomacher
            AddLineBP(NeckPt, P0)
            CircleMarking(P0)
            CircleMarking(P1)
            'Draw the Shoulder lines
            DrawFrontShoulderLine(NeckPt, ShoulderPt, FShoulderRight, FShoulderLeft)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, _
                             UArmMid, ArmscyeTop, ArmscyeBottom, LArmMid)
            AddLineBP(FArmDepth, FSideWaist)
            dpP0.x = FArmDepth.x + 3 : dpP0.y = FArmDepth.y - 1
            dpP1.x = FArmDepth.x + 3 : dpP1.y = FSideWaist.y + 1
            DrawGrainline(dpP0, dpP1)

            dpP0.x = FSideWaist.x + 0.25 : dpP0.y = FSideWaist.y
            AddArcBP(FSideWaist, dpP0, P0)
            gdpFSideWaist.x = FSideWaist.x
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.x = FArmDepth.x + 2 : dpP0.y = FArmDepth.y
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
            ' The stomacher on layer 101 is moved 5 to the right, while the Front on layer 100
            ' stays put. This is the only SeparatePieces call on layer 101 in the module.
            dpP0.x = 5 : dpP0.y = 0
            SeparatePieces(101, dpP0)

        Catch ex As Exception
            Dim source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(source, ex)
        End Try
    End Sub
    Friend Sub Corset3Back()
        ' Draws the back bodice
        Dim BackNeckPt As New modStructures.Point2d
        Dim BVertDartOffset As Double = 0
        modGlobals.gActiveCAD.SetLayer(-1, 104)
        modGlobals.gActiveCAD.SetColor(-1, colUBack)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        'Calculate back points from the neckline
        CalcNeckShoulderPoints(0)
        BackFinLength = 0
        Depth = udtMeas.Cb / 2 * 1
        BArmDepth.x = -(gdBodyWidth - BChest)
        ' The first BArmDepth lies BChest in from the centre back, at Depth (Cb/2) minus Armdrop.
        BArmDepth.y = Depth - udtSetting.Armdrop
        BSideWaist.x = -(gdBodyWidth - BWaist) : BSideWaist.y = BackFinLength
        CbNeckPt.x = -(gdBodyWidth - BVertDartOffset)   'Make the center center
        CbNeckPt.y = 3
        CbWaistPt.x = -(gdBodyWidth - BVertDartOffset)
        CbWaistPt.y = BackFinLength
        'Draw the back neckline
        DrawBackNeckline(BackFinLength, 104, colUBack)
        ' Layer 104 and colUBack are set again after the neckline and centre-back helpers, so the
        ' shoulder, armhole and side seam go to the back piece whatever the helpers left active.
        DrawCenterBack(BackFinLength - udtSetting.CbExtension, 0, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' Draw the shoulder line
        BackNeckPt.x = gdpBNeckPt.x : BackNeckPt.y = gdpBNeckPt.y
        ShoulderPt.x = gdpBShldPt.x : ShoulderPt.y = gdpBShldPt.y
        gdpBSideWaist.x = BSideWaist.x
        DrawBackShoulderLine(BackNeckPt, ShoulderPt)
        'Calculate the back armhole
        UArmMid.x = ShoulderPt.x - 0.125
        UArmMid.y = ShoulderPt.y - 0.75
        ArmscyeTop.x = UArmMid.x - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.y = ShoulderPt.y - (ShoulderPt.y - BArmDepth.y) / 2 + udtSetting.BChestLevel
        ' ArmscyeTop above uses BArmDepth before this move. Only the side seam and the armhole's
        ' lower end follow the new BArmDepth, gdFSideseamLength from BSideWaist.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        LArmMid.x = ArmscyeTop.x
        LArmMid.y = ArmscyeTop.y - 0.25
        'Draw the back armhole and Underarm dart if necessary
        DrawBackArmhole(BackNeckPt, ShoulderPt, BChest, BArmDepth, UArmMid, ArmscyeTop, LArmMid)
        'Draw the side seam

        AddLineBP(BArmDepth, BSideWaist)
        AddLineBP(CbWaistPt, BSideWaist)
        'Add the text for the back
        dpP0.x = -(gdBodyWidth - 4) : dpP0.y = 4
        gsPieceName = "Bodice Back"
        DrawText(dpP0, 104)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        dpP0.x = -8 : dpP0.y = 0
        SeparatePieces(104, dpP0)
        ' Both offsets record the −8 shift just applied to layer 104.
        gdSloperXOffset = dpP0.x : gdBackXOffset = dpP0.x
    End Sub

    Friend Sub BustierFront()
        'Draw the corset front

        Dim Temp1 As Double = 0
        Dim dp0, dp1, dp2, dp3, dp4, dp5 As modStructures.Point2d, dp6, dp7 As modStructures.Point2d
        Dim dp10, dp11, dp12, dp13, dp14, dp15, dp16, dp17 As modStructures.Point2d
        Dim dp25, dp26, dp27, dp28, dp29, dp30, dp31, dp32 As modStructures.Point2d
        Dim dp33, dp34, dp35, dp36 As modStructures.Point2d
        Dim dp14a, dp14b, dp16a, dp16b, dp17a, dp17b As modStructures.Point2d

        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetFrontDartPoint(FUDartPoint, FLDartPoint)
        GetBackDartPoint(BUDartPoint, BLDartPoint)

        ' All six panels share one frame. x=0 is the centre front and x=−gdBodyWidth the centre
        ' back; dp10 to dp12 stand on the vertical through half of gdBodyWidth; the waist is y=0,
        ' the fin line is −FinLength, and the tops sit near Cf − FNeckDepth.
        dp10.x = -(gdBodyWidth / 2) : dp10.y = udtMeas.Cf - udtSetting.FNeckDepth - 1
        dp11.x = dp10.x : dp11.y = -udtSetting.FinLength
        dp12.x = dp10.x : dp12.y = 0
        CfNeckPt.x = 0 : CfNeckPt.y = udtMeas.Cf - udtSetting.FNeckDepth
        CbNeckPt.x = -gdBodyWidth : CbNeckPt.y = udtMeas.Cf - udtSetting.FNeckDepth + 1
        CfHem.x = 0 : CfHem.y = -(udtSetting.FinLength + udtSetting.CfWaistDepth)
        CbHem.x = -gdBodyWidth : CbHem.y = -(udtSetting.FinLength + udtSetting.CbWaistDepth)

        ' Each panel edge is a trio of points at the top, waist and fin line, offset from its
        ' guide x by a fraction of FChest, FWaist and FHip. The Center Front edge, for example,
        ' lies 0.14 of each measure out from x=0.
        dp0.x = -(FWaist * 0.14) : dp0.y = 0
        dp1.x = -(FChest * 0.14) : dp1.y = udtMeas.Cf - udtSetting.FNeckDepth + 0.5
        dp2.x = -(FHip * 0.14) : dp2.y = -udtSetting.FinLength

        dpP0.x = 0 : dpP0.y = 0
        ' Locate is given gdBodyWidth/2/3. With gdBodyWidth 36 that is 6, a third of the 18
        ' between the origin and dp12 at x=−18. dp13 is taken the same distance back from dp12,
        ' and dp36 halfway between the centre back and dp12.
        Locate(dpP0, dp12, gdBodyWidth / 2 / 3, dp3)
        dp4.x = dp3.x + FChest * 0.14 : dp4.y = udtMeas.Cf - udtSetting.FNeckDepth + 0.5
        dp5.x = dp3.x - FChest * 0.17 : dp5.y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(dp3, dpP0, FWaist * 0.14, dp6)
        Locate(dp3, dp12, FWaist * 0.12, dp7)
        dp25.x = dp3.x + FHip * 0.14 : dp25.y = -udtSetting.FinLength
        dp26.x = dp3.x - FHip * 0.12 : dp26.y = -udtSetting.FinLength

        Locate(dp12, dpP0, gdBodyWidth / 2 / 3, dp13)
        dp27.x = dp13.x + FChest * 0.11 : dp27.y = udtMeas.Cf - udtSetting.FNeckDepth
        dp28.x = dp13.x - FChest * 0.19 : dp28.y = udtMeas.Cf - udtSetting.FNeckDepth
        Locate(dp13, dpP0, FWaist * 0.11, dp14)
        Locate(dp13, dp12, FWaist * 0.14, dp15)
        dp29.x = dp13.x + FHip * 0.11 : dp29.y = -udtSetting.FinLength
        dp30.x = dp13.x - FHip * 0.14 : dp30.y = -udtSetting.FinLength

        ' The Side Panel's waist ends sit 0.35 of FWaist toward the front and 0.25 of BWaist
        ' toward the back of dp12. Its top and fin points use 0.25 of FChest and BChest, and 0.35
        ' of FHip and 0.3 of BHip.
        FSideWaist.x = dp12.x + FWaist * 0.35 : FSideWaist.y = 0
        BSideWaist.x = dp12.x - BWaist * 0.25 : BSideWaist.y = 0

        dp16.x = dp10.x + FChest * 0.25 : dp16.y = udtMeas.Cf - udtSetting.FNeckDepth
        dp17.x = dp10.x - BChest * 0.25 : dp17.y = udtMeas.Cf - udtSetting.FNeckDepth
        dp31.x = dp10.x + FHip * 0.35 : dp31.y = -udtSetting.FinLength
        dp32.x = dp10.x - BHip * 0.3 : dp32.y = -udtSetting.FinLength

        dp33.x = -(gdBodyWidth - BWaist * 0.5) : dp33.y = 0
        dp34.x = -(gdBodyWidth - BChest * 0.5) : dp34.y = udtMeas.Cf - udtSetting.FNeckDepth
        dp35.x = -(gdBodyWidth - BHip * 0.4) : dp35.y = -udtSetting.FinLength

        dpP0.x = -gdBodyWidth : dpP0.y = 0
        LocateMid(dpP0, dp12, dp36)
        Locate(dp36, dpP0, BWaist * 0.125, dp14a)
        Locate(dp36, dp12, BWaist * 0.125, dp14b)
        dp16a.x = dp36.x - BChest * 0.125 : dp16a.y = udtMeas.Cf - udtSetting.FNeckDepth
        dp16b.x = dp36.x + BChest * 0.125 : dp16b.y = udtMeas.Cf - udtSetting.FNeckDepth
        dp17a.x = dp36.x - BHip * 0.125 : dp17a.y = -udtSetting.FinLength
        dp17b.x = dp36.x + BHip * 0.125 : dp17b.y = -udtSetting.FinLength

        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        'Add front center lines 
        dpP0.x = 0 : dpP0.y = 0
        DrawMarkings(dpP0, dp0)
        ' Closure codes 3 and 17 to 19 draw the centre front as a plain outline edge. Every other
        ' code draws a CF line tagged with mirror data and, with an allowance, extended SeamAll at
        ' both ends.
        Select Case udtStyle.UClosure
            Case 3, 17 To 19
                AddLineBP(CfNeckPt, CfHem)
            Case Else
                DrawCF(CfNeckPt, CfHem)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                If udtSetting.SeamAll > 0 Then
                    dpP1.x = CfNeckPt.x : dpP1.y = CfNeckPt.y + udtSetting.SeamAll
                    DrawCF(CfNeckPt, dpP1)

                    dpP1.x = CfHem.x : dpP1.y = CfHem.y - udtSetting.SeamAll
                    DrawCF(CfHem, dpP1)
                End If
        End Select
        dpP0.x = -0.25 : dpP0.y = CfNeckPt.y
        AddArcBP(CfNeckPt, dpP0, dp1)
        ' The front hem steps up by quarters of CfWaistDepth from the centre outward: full at
        ' CfHem, 0.75 at dp2 and dp25, 0.5 at dp26 and dp29, 0.25 at dp30 and dp31. Each pair of
        ' neighbouring panel edges therefore ends at the same level.
        dp2.y = dp2.y - udtSetting.CfWaistDepth * 0.75
        AddLineBP(CfHem, dp2)
        AddArcBP(dp1, dp0, dp2)
        dpP0.x = -1 : dpP0.y = -1
        gsPieceName = "Center Front"
        DrawText(dpP0, 101)
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        DrawMarkings(dp6, dp7)
        ' The tops are raised in matching pairs too: dp1 and dp4 at +0.5 over neck level, dp5 and
        ' dp27 at +1, dp28 and dp16 at +0.5, and dp17 and dp16b at −0.5.
        dp5.y = dp5.y + 1
        dpP0.x = dp5.x + 0.25 : dpP0.y = dp5.y
        AddArcBP(dp4, dpP0, dp5)
        dp25.y = dp25.y - udtSetting.CfWaistDepth * 0.75
        dp26.y = dp26.y - udtSetting.CfWaistDepth * 0.5
        AddLineBP(dp25, dp26)
        AddArcBP(dp4, dp6, dp25)
        dpP0.x = dp5.x : dpP0.y = dp5.y - 0.25
        AddArcBP(dp5, dpP0, dp7)
        dpP0.x = dp7.x : dpP0.y = dp7.y - 0.25
        AddArcBP(dp7, dpP0, dp26)
        dpP0.x = dp3.x : dpP0.y = dp5.y - 1
        dpP1.x = dpP0.x : dpP1.y = dp26.y + 1
        DrawGrainline(dpP0, dpP1)

        dpP0.x = dp7.x + 0.5 : dpP0.y = -1
        gsPieceName = "Front"
        DrawStyleText(dpP0, 100)
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        DrawMarkings(dp14, dp15)
        dp27.y = dp27.y + 1
        dp28.y = dp28.y + 0.5
        dpP0.x = dp27.x - 0.25 : dpP0.y = dp27.y
        AddArcBP(dp27, dpP0, dp28)
        dp29.y = dp29.y - udtSetting.CfWaistDepth * 0.5
        dp30.y = dp30.y - udtSetting.CfWaistDepth * 0.25
        AddLineBP(dp29, dp30)
        dpP0.x = dp27.x : dpP0.y = dp27.y - 0.25
        AddArcBP(dp27, dpP0, dp14)
        dpP0.x = dp14.x : dpP0.y = dp14.y - 0.25
        AddArcBP(dp14, dpP0, dp29)
        dpP0.x = dp28.x : dpP0.y = dp28.y - 0.25
        AddArcBP(dp28, dpP0, dp15)
        dpP0.x = dp15.x : dpP0.y = dp15.y - 0.25
        AddArcBP(dp15, dpP0, dp30)
        dpP0.x = dp13.x : dpP0.y = dp28.y - 1
        dpP1.x = dpP0.x : dpP1.y = dp30.y + 1
        DrawGrainline(dpP0, dpP1)
        dpP0.x = dp15.x + 0.25 : dpP0.y = -1
        gsPieceName = "Side Front"
        DrawText(dpP0, 102)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        dp16.y = dp16.y + 0.5 : dp17.y = dp17.y - 0.5
        ' dp10 is brought down to dp17's height, so the Side Panel's top arc from dp16 to dp17
        ' passes through a control point on the panel's guide line at that level.
        dp10.y = dp17.y
        DrawMarkings(dp12, BSideWaist)
        DrawMarkings(FSideWaist, dp12)
        AddArcBP(dp16, dp10, dp17)
        dpP0.x = dp11.x : dpP0.y = dp31.y
        dp31.y = dp31.y - udtSetting.CfWaistDepth * 0.25
        ' Back hem points drop by thirds of CbWaistDepth: 0.67 at the side back seam and 0.33 at
        ' the back seam. Each pair across a seam gets the same value.
        dp32.y = dp32.y - udtSetting.CbWaistDepth * 0.67
        dpP0.x = dp31.x - 0.25 : dpP0.y = dp31.y
        AddArcBP(dp31, dpP0, dp32)
        AddArcBP(dp16, FSideWaist, dp31)
        AddArcBP(dp17, BSideWaist, dp32)
        dpP0.x = dp10.x : dpP0.y = dp10.y - 1
        dpP1.x = dpP0.x : dpP1.y = dp11.y + 1
        DrawGrainline(dpP0, dpP1)
        dpP0.x = dp10.x : dpP0.y = -1
        gsPieceName = "Side Panel"
        DrawText(dpP0, 105)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        DrawMarkings(dp14a, dp14b)
        dp16b.y = dp16b.y - 0.5
        AddLineBP(dp16a, dp16b)
        dp17b.y = dp17b.y - udtSetting.CbWaistDepth * 0.67
        dp17a.y = dp17a.y - udtSetting.CbWaistDepth * 0.33
        AddLineBP(dp17a, dp17b)
        AddArcBP(dp16b, dp14b, dp17b)
        AddArcBP(dp16a, dp14a, dp17a)
        dpP0.x = dp36.x : dpP0.y = dp16a.y - 1
        dpP1.x = dpP0.x : dpP1.y = dp17a.y + 1
        DrawGrainline(dpP0, dpP1)
        dpP0.x = dp14a.x + 0.25 : dpP0.y = -1
        gsPieceName = "Side Back"
        DrawText(dpP0, 104)

        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)
        ' Back closure codes 1, 16, 19 and 20 draw a plain edge. Any other code draws a CB line
        ' with mirror data, and its SeamAll extensions are drawn with DrawCF.
        Select Case udtStyle.BClosure
            Case 1, 16, 19, 20
                'Draw no markings
                AddLineBP(CbNeckPt, CbHem)
            Case Else
                DrawCB(CbNeckPt, CbHem)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                SetMirrorLineXData(glEHandle0)
                If udtSetting.SeamAll > 0 Then
                    dpP1.x = CbNeckPt.x : dpP1.y = CbNeckPt.y + udtSetting.SeamAll
                    DrawCF(CbNeckPt, dpP1)

                    dpP1.x = CbHem.x : dpP1.y = CbHem.y - udtSetting.SeamAll
                    DrawCF(CbHem, dpP1)
                End If
        End Select
        dpP0.x = -gdBodyWidth : dpP0.y = 0
        DrawMarkings(dpP0, dp33)
        dpP0.x = CbNeckPt.x + 0.25 : dpP0.y = CbNeckPt.y
        AddArcBP(CbNeckPt, dpP0, dp34)
        dp35.y = dp35.y - udtSetting.CbWaistDepth * 0.33
        AddLineBP(CbHem, dp35)
        AddArcBP(dp34, dp33, dp35)
        'Add the text for the back
        dpP0.x = CbNeckPt.x + 1 : dpP0.y = -1
        gsPieceName = "Back"
        DrawText(dpP0, 107)
        ' Allowances are added to all six layers before any layer moves. SeparatePieces then
        ' spreads the panels left, from layer 100 at −3 to layer 107 at −15, and the Center Front
        ' on layer 101 stays where it was drawn.
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)
        dpP0.x = -3 : dpP0.y = 0
        SeparatePieces(100, dpP0)
        dpP0.x = -5 : dpP0.y = 0
        SeparatePieces(102, dpP0)
        dpP0.x = -9 : dpP0.y = 0
        SeparatePieces(105, dpP0)
        dpP0.x = -11 : dpP0.y = 0
        SeparatePieces(104, dpP0)
        dpP0.x = -15 : dpP0.y = 0
        SeparatePieces(107, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a Front (101) up to a straight seam from FUDartPoint to a point 2 from the centre
    ''' front, a Side Front (100) cut to the same seam length, and a Busk Pocket (102) that repeats
    ''' the centre front up to half the dart point's offset.
    ''' </summary>
    Friend Sub Corset6Front()
        BustCupAdjustment(BustAdj)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        CfNeckPt.x = 0 : CfNeckPt.y = udtSetting.CfLength
        CfHem.x = 0 : CfHem.y = -udtSetting.CfWaistDepth
        FArmDepth.x = -FChest : FArmDepth.y = CfNeckPt.y - 2
        FSideWaist.x = -FWaist : FSideWaist.y = 0
        Locate(FArmDepth, FSideWaist, udtSetting.Armdrop, FArmDepth)  'This happens to locate a point based on percentage
        FUDartPoint.x = -(FChest * 0.5)
        FUDartPoint.y = CfNeckPt.y + 0.75
        ' FSideWaist moves only after Armdrop has placed FArmDepth along the original side line at
        ' −FWaist. Its new x is a quarter of FWaist − 2 past the dart point; for example, FChest
        ' 10 and FWaist 8 give FUDartPoint.x −5 and FSideWaist.x −6.5.
        FSideWaist.x = FUDartPoint.x - (FWaist - 2) * 0.25
        FWaistLeftDt.x = FUDartPoint.x : FWaistLeftDt.y = 0
        ' FWaistRightDt is fixed 2 from the centre front. Corset6Back adds the other three
        ' quarters of FWaist − 2 to its own waist, so with FWaist 8 the front half-waist divides
        ' as 2 + 1.5 + 4.5.
        FWaistRightDt.x = -2 : FWaistRightDt.y = 0
        gActiveCAD.SetLayer(-1, 101)
        gActiveCAD.SetColor(-1, colUCFront)
        DrawCF(CfNeckPt, CfHem)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        If udtSetting.SeamAll > 0 Then
            dpP1.x = CfNeckPt.x : dpP1.y = CfNeckPt.y + udtSetting.SeamAll
            DrawCF(CfNeckPt, dpP1)

            dpP1.x = CfHem.x : dpP1.y = CfHem.y - udtSetting.SeamAll
            DrawCF(CfHem, dpP1)
        End If
        dpP0.x = CfNeckPt.x - 0.25 : dpP0.y = CfNeckPt.y
        AddArcBP(CfNeckPt, dpP0, FUDartPoint)
        AddLineBP(FWaistRightDt, FUDartPoint)
        ' The negative distance carries P0 past FWaistRightDt, away from FUDartPoint, by three
        ' quarters of CfWaistDepth; P0 is then moved 0.5 toward the side.
        Locate(FWaistRightDt, FUDartPoint, -(udtSetting.CfWaistDepth * 0.75), P0)
        P0.x = P0.x - 0.5
        AddLineBP(FWaistRightDt, P0)
        CircleMarking(P0)
        ' LegLength holds the Front seam's full length from FUDartPoint through the dropped point.
        ' The Side Front seam is then cut to the same length from FUDartPoint toward FWaistLeftDt,
        ' so both sides of that seam measure alike.
        LegLength = LINELENGTH(FUDartPoint, FWaistRightDt) + LINELENGTH(FWaistRightDt, P0)
        dpP0.x = CfHem.x - 0.25 : dpP0.y = CfHem.y
        AddArcBP(CfHem, dpP0, P0)
        dpP0.x = -3 : dpP0.y = FArmDepth.y - 1
        gsPieceName = "Front"
        DrawText(dpP0, 101)
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' P0 moves to the dart point's height halfway toward FArmDepth, and P1 is halfway from
        ' there to FArmDepth. P2 comes from LocatePtArc with −0.25, and the top edge is two arcs
        ' joined at P1.
        LocateMid(FUDartPoint, FArmDepth, P0)
        P0.y = FUDartPoint.y
        LocateMid(P0, FArmDepth, P1)
        LocatePtArc(P1, P0, FUDartPoint, -0.25, P2)
        AddArcBP(FUDartPoint, P0, P1)
        AddArcBP(FArmDepth, P2, P1)


        AddLineBP(FArmDepth, FSideWaist)
        FilledCircleMarking(FSideWaist)
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
        Locate(FUDartPoint, FWaistLeftDt, LegLength, P0)
        AddLineBP(P0, FUDartPoint)
        CircleMarking(P0)
        dpP0.x = P0.x - 0.25 : dpP0.y = P0.y
        dpP1.x = FSideWaist.x - 1 : dpP1.y = P0.y + 0.5
        AddLineBP(FSideWaist, dpP1)
        AddArcBP(P0, dpP0, dpP1)
        dpP0.x = FArmDepth.x + 3 : dpP0.y = FArmDepth.y - 2
        dpP1.x = dpP0.x : dpP1.y = FSideWaist.y + 2
        DrawGrainline(dpP0, dpP1)
        dpP0.x = FArmDepth.x + 1.5 : dpP0.y = FArmDepth.y - 1
        gsPieceName = "Side Front"
        DrawText(dpP0, 100)
        gActiveCAD.SetLayer(-1, 102)
        gActiveCAD.SetColor(-1, colUSFront)
        ' The Busk Pocket repeats the centre-front line and its mirror tag on layer 102, so
        ' glEHandle0 now refers to this second line.
        DrawCF(CfNeckPt, CfHem)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)
        If udtSetting.SeamAll > 0 Then
            dpP1.x = CfNeckPt.x : dpP1.y = CfNeckPt.y + udtSetting.SeamAll
            DrawCF(CfNeckPt, dpP1)

            dpP1.x = CfHem.x : dpP1.y = CfHem.y - udtSetting.SeamAll
            DrawCF(CfHem, dpP1)
        End If
        dpP0.x = FUDartPoint.x / 2 : dpP0.y = CfNeckPt.y
        AddLineBP(CfNeckPt, dpP0)
        ' The pocket's lower point is computed exactly as the Front's, so both pieces end at the
        ' same hem point.
        Locate(FWaistRightDt, FUDartPoint, -(udtSetting.CfWaistDepth * 0.75), P0)
        P0.x = P0.x - 0.5
        AddLineBP(P0, dpP0)

        dpP0.x = CfHem.x - 0.25 : dpP0.y = CfHem.y
        AddArcBP(CfHem, dpP0, P0)
        dpP0.x = -2 : dpP0.y = FArmDepth.y - 1
        gsPieceName = "Busk Pocket"
        DrawText(dpP0, 102)
        If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront, True)
        dpP0.x = -4 : dpP0.y = 0
        SeparatePieces(100, dpP0)
        dpP0.x = 6 : dpP0.y = 0
        SeparatePieces(102, dpP0)
    End Sub
    ''' <summary>
    ''' Draws a Back (104) from the centre back to BWaistLeftDt 2 out, a Side Back (105) and a Side
    ''' (106), both with tabbed hems, and the strap. The two side pieces are given equal waist
    ''' lengths.
    ''' </summary>
    Friend Sub Corset6Back()

        Dim LegIntercept As New modStructures.Point2d
        Dim LegPoint As New modStructures.Point2d
        Dim LegMid As Integer = 0
        Dim Width As Double = 0, OtherWidth As Double = 0, WLL As Double = 0

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        CbNeckPt.x = -gdBodyWidth : CbNeckPt.y = udtSetting.CfLength
        CbHem.x = CbNeckPt.x : CbHem.y = 0
        BSideWaist.x = -(gdBodyWidth - BWaist) : BSideWaist.y = -1
        dpP0.x = CbHem.x + 0.25 : dpP0.y = CbHem.y
        LocatePtArc(CbHem, dpP0, BSideWaist, BWaist, BSideWaist)
        LocatePtArc(BSideWaist, dpP0, CbHem, 0.25, BArmDepth)
        LinePt(BSideWaist, BArmDepth, 0.25, -gdRAngle, BArmDepth)
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        dpP0.x = CbNeckPt.x : dpP0.y = BArmDepth.y
        LegLength = LINELENGTH(dpP0, BArmDepth)
        ' Here LegIntercept is a third, not half, of the level distance from the centre back to
        ' BArmDepth.
        LegIntercept.x = CbNeckPt.x + LegLength / 3
        LegIntercept.y = CbNeckPt.y + 1
        LegPoint.x = LegIntercept.x + 2
        LegPoint.y = LegIntercept.y - 0.5
        Locate(LegIntercept, LegPoint, 2, LegPoint)

        ' For example, FWaist 8 and BWaist 7 give OtherWidth 4.5 and Width 11.5, the arc distance
        ' later used to place the side waist.
        OtherWidth = (FWaist - 2) * 0.75
        Width = BWaist + OtherWidth
        BWaistLeftDt.x = CbHem.x + 2 : BWaistLeftDt.y = 0

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        CbNeckPt.x = CbNeckPt.x + LegMid
        CbHem.x = CbHem.x + LegMid
        AddLineBP(CbNeckPt, CbHem)
        dpP0.x = CbNeckPt.x + 1 : dpP0.y = CbNeckPt.y - 1
        dpP1.x = dpP0.x : dpP1.y = CbHem.y + 1
        DrawGrainline(dpP0, dpP1)
        dpP0.x = CbNeckPt.x + 0.25 : dpP0.y = CbNeckPt.y
        AddArcBP(CbNeckPt, dpP0, LegIntercept)
        ' The centre back drops CbWaistDepth below the waist, and the hem arcs to 1 past
        ' BWaistLeftDt, 0.5 higher.
        dpP0.x = CbHem.x : dpP0.y = CbHem.y - udtSetting.CbWaistDepth
        AddLineBP(CbHem, dpP0)
        dpP1.x = CbHem.x + 0.25
        dpP1.y = CbHem.y - udtSetting.CbWaistDepth
        dpP2.x = BWaistLeftDt.x + 1
        dpP2.y = dpP1.y + 0.5
        AddArcBP(dpP0, dpP1, dpP2)
        AddLineBP(LegPoint, BWaistLeftDt)
        AddLineBP(BWaistLeftDt, dpP2)
        RectangleMarking(BWaistLeftDt)
        AddLineBP(LegIntercept, LegPoint)
        CircleMarking(LegIntercept)
        RectangleMarking(LegPoint)
        dpP0.x = CbNeckPt.x + 1 : dpP0.y = CbNeckPt.y - 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        Locate(BArmDepth, BSideWaist, 0.25, LArmMid)
        LinePt(BArmDepth, LArmMid, 0.25, -gdRAngle, LArmMid)
        ' P0 is the midpoint of the armhole arc from LegPoint through LArmMid to BArmDepth. The
        ' Side Back edge runs from LegPoint to P0 and the Side edge from BArmDepth to P0.
        LocateMidArc(LegPoint, LArmMid, BArmDepth, P0)
        dpP0.x = P0.x - 0.25 : dpP0.y = P0.y + 0.125
        AddArcBP(LegPoint, dpP0, P0)
        dpP0.x = BWaistLeftDt.x + 0.25 : dpP0.y = BWaistLeftDt.y
        ' BSideWaist is reset Width along the arc from CbHem through BWaistLeftDt. BWaistRightDt
        ' is the midpoint of the arc from BWaistLeftDt to that point.
        LocatePtArc(CbHem, BWaistLeftDt, BSideWaist, Width, BSideWaist)
        LocateMidArc(BWaistLeftDt, dpP0, BSideWaist, BWaistRightDt)
        AddLineBP(BWaistLeftDt, LegPoint)
        RectangleMarking(BWaistLeftDt)
        AddLineBP(BWaistRightDt, P0)
        FilledRectangleMarking(BWaistRightDt)
        ' WLL keeps the Side Back's waist length because LegLength is reused below. The Side piece
        ' later places its BWaistRightDt WLL from its own side waist.
        LegLength = LINELENGTH(BWaistLeftDt, BWaistRightDt)
        WLL = LegLength
        ' P1 hangs three quarters of CbWaistDepth below BWaistLeftDt, away from LegPoint, and is
        ' moved 0.25 inward. P3 is a third along the waist, and P2 is turned from P1 by −gdRAngle
        ' at a third of the waist length. P3–P2 is the tab's inner side, and an arc dipping 0.5 at
        ' the P1–P2 midpoint forms its hem.
        Locate(BWaistLeftDt, LegPoint, -(udtSetting.CbWaistDepth * 0.75), P1)
        P1.x = P1.x + 0.25
        Locate(BWaistLeftDt, BWaistRightDt, LegLength * 0.33, P3)
        Locate(P1, BWaistLeftDt, LegLength * 0.33, P2)
        LinePt(P1, P2, LegLength * 0.33, -gdRAngle, P2)
        AddLineBP(BWaistLeftDt, P1)
        AddLineBP(P3, P2)
        LocateMid(P1, P2, P7)
        dpP0.x = P7.x : dpP0.y = P7.y - 0.5
        AddArcBP(P2, dpP0, P1)

        ' The tab at the BWaistRightDt end mirrors the first, with gdRAngle in place of −gdRAngle.
        Locate(BWaistRightDt, P0, -(udtSetting.CbWaistDepth * 0.75), P4)
        P4.x = P4.x + 0.25
        Locate(BWaistRightDt, BWaistLeftDt, LegLength * 0.33, P6)
        Locate(P4, BWaistRightDt, LegLength * 0.33, P5)
        LinePt(P4, P5, LegLength * 0.33, gdRAngle, P5)
        AddLineBP(BWaistRightDt, P4)
        AddLineBP(P5, P6)
        LocateMid(P4, P5, P7)
        dpP0.x = P7.x : dpP0.y = P7.y - 0.5
        AddArcBP(P4, dpP0, P5)

        ' P2 and P5 are pulled toward their midpoint P7 until each sits half the P1–P2 length from
        ' it. The middle tab then has a hem of that length, dipping 0.5.
        LocateMid(P2, P5, P7)
        LegLength = LINELENGTH(P1, P2)
        Locate(P7, P2, LegLength / 2, P2)
        Locate(P7, P5, LegLength / 2, P5)
        AddLineBP(P3, P2)
        AddLineBP(P6, P5)
        dpP0.x = P7.x : dpP0.y = P7.y - 0.5
        AddArcBP(P2, dpP0, P5)

        dpP0.x = BWaistRightDt.x - 1 : dpP0.y = CbNeckPt.y - 1
        dpP1.x = dpP0.x : dpP1.y = CbHem.y + 1
        DrawGrainline(dpP0, dpP1)

        dpP0.x = BWaistRightDt.x - 2 : dpP0.y = CbNeckPt.y - 2
        gsPieceName = "Side Back"
        DrawText(dpP0, 105)

        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)
        AddArcBP(BArmDepth, LArmMid, P0)
        dpP0.x = BWaistLeftDt.x + 0.25 : dpP0.y = BWaistLeftDt.y
        ' For the Side, BSideWaist moves to gdFSideseamLength from BArmDepth, and BWaistRightDt to
        ' WLL from BSideWaist. The Side thus matches the front side seam and the Side Back's
        ' waist.
        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)
        Locate(BSideWaist, BWaistRightDt, WLL, BWaistRightDt)
        AddLineBP(BArmDepth, BSideWaist)
        FilledCircleMarking(BSideWaist)
        AddLineBP(BWaistRightDt, P0)
        FilledRectangleMarking(BWaistRightDt)
        LegLength = LINELENGTH(BSideWaist, BWaistRightDt)
        ' The Side's hem corners P1 and P4 sit 1 left of the waist ends and three quarters of
        ' CbWaistDepth below them. P2 and P5 lie three tenths along P1–P4 from each end, and P3
        ' and P6 a third along the waist.
        P1.x = BSideWaist.x - 1 : P1.y = BSideWaist.y - udtSetting.CbWaistDepth * 0.75
        P4.x = BWaistRightDt.x - 1 : P4.y = BWaistRightDt.y - udtSetting.CbWaistDepth * 0.75
        Locate(BSideWaist, BWaistRightDt, LegLength * 0.33, P3)
        Locate(P1, P4, LegLength * 0.3, P2)
        AddLineBP(BSideWaist, P1)
        ' P2 is nudged 0.25 toward P3 and, further down, P4 0.25 toward BWaistRightDt. P5 is
        ' placed before that nudge, from the original P4.
        Locate(P2, P3, 0.25, P2)
        AddLineBP(P3, P2)
        LocateMid(P1, P2, P7)
        dpP0.x = P7.x : dpP0.y = P7.y - 0.5
        AddArcBP(P2, dpP0, P1)

        Locate(BWaistRightDt, BSideWaist, LegLength * 0.33, P6)
        Locate(P4, P1, LegLength * 0.3, P5)
        Locate(P4, BWaistRightDt, 0.25, P4)
        AddLineBP(BWaistRightDt, P4)
        AddLineBP(P5, P6)
        LocateMid(P4, P5, P7)
        dpP0.x = P7.x : dpP0.y = P7.y - 0.5
        AddArcBP(P4, dpP0, P5)
        LocateMid(P2, P5, P7)
        LegLength = LINELENGTH(P1, P2)
        Locate(P7, P2, LegLength / 2, P2)
        Locate(P7, P5, LegLength / 2, P5)
        AddLineBP(P3, P2)
        AddLineBP(P6, P5)
        dpP0.x = P7.x : dpP0.y = P7.y - 0.5
        AddArcBP(P2, dpP0, P5)

        dpP0.x = BWaistRightDt.x + 1 : dpP0.y = BArmDepth.y - 1
        dpP1.x = dpP0.x : dpP1.y = CbHem.y + 1
        DrawGrainline(dpP0, dpP1)

        dpP0.x = BWaistRightDt.x + 1 : dpP0.y = BArmDepth.y - 2
        gsPieceName = "Side"
        DrawText(dpP0, 106)
        CorsetStrap()
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(106, colUSSBack, True)
        dpP0.x = -16 : dpP0.y = 0
        SeparatePieces(104, dpP0)
        dpP0.x = -12 : dpP0.y = 0
        SeparatePieces(105, dpP0)
        dpP0.x = -8 : dpP0.y = 0
        SeparatePieces(106, dpP0)
        ' The strap on layer 107 moves left past the back and down by twice CbWaistDepth.
        dpP0.x = -(gdBodyWidth + 20) : dpP0.y = -udtSetting.CbWaistDepth * 2
        SeparatePieces(107, dpP0)

    End Sub
    ''' <summary>
    ''' Draws a sheath front: the Front (100) is bounded by the neckline, the shoulder, an arc from
    ''' the shoulder into the bust point, and a dart leg to the waist. The Side Front (102) has its
    ''' armhole points swung about the bust point by the side-dart angle before they are drawn.
    ''' </summary>
    Friend Sub Corset5Front()
        Dim yy As Double = 0
        Dim tt As Double = 0

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            BustCupAdjustment(BustAdj)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            FrontFinLength = 0
            BackFinLength = 0
            'Get the vertical drop from the waist measurement to the bust point,
            Depth = udtMeas.Cb / 2
            CalcSheathSideBustDart(SideTop, SideBottom, FSideWaist, FArmDepth, _
                                   SideDartCenter, SideDartPt)
            SideDartAngle = CalcAngle(FUDartPoint, SideTop, SideBottom)
            FArmDepth.y = Depth - udtSetting.Armdrop
            ' FWDart is half the hip–waist difference, and the side waist takes it in full while
            ' the dart legs split it. For example, FHip 11 and FWaist 8 give FWDart 1.5, the side
            ' waist at −9.5, and dart legs 0.75 either side of FUDartPoint.x.
            FWDart = (FHip - FWaist) / 2
            FSideWaist.x = -(FWaist + FWDart) : CfWaistPt.y = 0
            CfWaistPt.y = -udtSetting.CfWaistDepth
            WaistRightDart.x = FUDartPoint.x + FWDart / 2
            WaistRightDart.y = FrontFinLength
            WaistLeftDart.x = FUDartPoint.x - FWDart / 2
            WaistLeftDart.y = FrontFinLength
            'Calculate points needed for neckline
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            ' CInt rounds to the nearest integer, with halves going to the even one: CfWaistDepth
            ' 1.5 passes −2, and 0.4 passes 0.
            CorsetOffShoulderFrontNeckline(BustAdj, NeckPt, ShoulderPt, CInt(FrontFinLength - udtSetting.CfWaistDepth))
            'CalcFrontArmhole
            yy = udtMeas.FWidth / 2 + gdDesignEase
            tt = yy - 0.25 + udtSetting.FChestWidth
            ArmscyeTop.x = -tt
            ArmscyeTop.y = (udtMeas.Cf - Depth) / 2 + Depth + _
                            udtSetting.FChestLevel - udtSetting.Armdrop
            Locate(ShoulderPt, ArmscyeTop, 0.25, UArmMid)
            UArmMid.y = UArmMid.y - 0.05
            LArmMid.x = ArmscyeTop.x
            LArmMid.y = ArmscyeTop.y - 0.25
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LINELENGTH(NeckPt, ShoulderPt)
            LegLength = LegLength / 2 + udtSetting.ShoulderDartPos
            Locate(NeckPt, ShoulderPt, LegLength, ShoulderRight)
            LegLength = LINELENGTH(FUDartPoint, ArmscyeTop)
            ' ArmscyeBottom, LArmMid and FArmDepth each keep their distance from FUDartPoint and
            ' are re-placed by LinePt at SideDartAngle. ArmscyeBottom starts from ArmscyeTop,
            ' which the Front keeps unrotated.
            LinePt(FUDartPoint, ArmscyeTop, LegLength, SideDartAngle, ArmscyeBottom)
            LegLength = LINELENGTH(FUDartPoint, LArmMid)
            LinePt(FUDartPoint, LArmMid, LegLength, SideDartAngle, LArmMid)
            LegLength = LINELENGTH(FUDartPoint, FArmDepth)
            LinePt(FUDartPoint, FArmDepth, LegLength, SideDartAngle, FArmDepth)

            ' WaistLeftDart drops to −1 while WaistRightDart stays on the waist, so the Side
            ' Front's dart leg ends 1 below the Front's.
            WaistRightDart.y = 0
            WaistLeftDart.y = -1
            Locate(ShoulderPt, gdpFShldPt, 0.25, P2)
            P2.y = P2.y + 0.05

            AddArcBP(NeckPt, P2, ShoulderPt)
            Locate(FUDartPoint, ArmscyeTop, 2, P0)
            Locate(FUDartPoint, WaistRightDart, 2, P1)
            AddArcBP(ShoulderPt, P0, FUDartPoint)
            AddLineBP(WaistRightDart, FUDartPoint)
            dpP0.x = WaistRightDart.x : dpP0.y = WaistRightDart.y - 0.25
            AddArcBP(WaistRightDart, dpP0, CfWaistPt)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            FSideWaist.y = FrontFinLength
            AddArcBP(ArmscyeBottom, LArmMid, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeBottom, LArmMid, FArmDepth)
            ' The Side Front's dart edge is a line from ArmscyeBottom and a line from
            ' WaistLeftDart, each stopping 2 short of the bust point, joined by an arc through a
            ' point 1.75 from it.
            Locate(FUDartPoint, ArmscyeBottom, 2, P0)
            Locate(FUDartPoint, WaistLeftDart, 2, P1)
            Locate(FUDartPoint, WaistLeftDart, 1.75, P2)
            AddLineBP(ArmscyeBottom, P0)
            AddLineBP(WaistLeftDart, P1)
            AddArcBP(P0, P2, P1)
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.x = FSideWaist.x + 0.25 : dpP0.y = FSideWaist.y + 0.05
            AddArcBP(WaistLeftDart, dpP0, FSideWaist)
            dpP0.x = FArmDepth.x + 3 : dpP0.y = FArmDepth.y - 1
            dpP1.x = dpP0.x : dpP1.y = FSideWaist.y + 1
            DrawGrainline(dpP0, dpP1)
            'Add the text for the bodice front
            dpP0.x = -3 : dpP0.y = FArmDepth.y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.x = FArmDepth.x + 1 : dpP0.y = FArmDepth.y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 102)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            dpP0.x = -3 : dpP0.y = 0
            SeparatePieces(102, dpP0)
        Catch ex As Exception
            Dim source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(source, ex)
        End Try
    End Sub
    ''' <summary>
    ''' Draws a back sheath: the Back (104) runs from the centre back to the left dart leg, and the
    ''' Side Front/Back (105) from the right dart leg to the side seam. The waist dart takes half
    ''' the hip–waist difference, and armhole lengths are written to shared globals.
    ''' </summary>
    Friend Sub Corset5Back()
        'Draw the back sheath
        Dim xx As Double = 0
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BackFinLength = 0
        Depth = udtMeas.Cb / 2
        ' For example, BHip 10 and BWaist 7 give xx 1.5. The side waist then sits BWaist + 1.5 =
        ' 8.5 in from the centre back, with dart legs 0.75 either side of BUDartPoint.x.
        xx = (BHip - BWaist) / 2
        BArmDepth.x = -(gdBodyWidth - BChest)
        BArmDepth.y = Depth
        BSideWaist.x = -(gdBodyWidth - (BWaist + xx))
        BSideWaist.y = 0
        WaistLeftDart.x = BUDartPoint.x - xx / 2
        WaistLeftDart.y = 0
        WaistRightDart.x = BUDartPoint.x + xx / 2
        WaistRightDart.y = 0
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        CalcBackShoulderDarts()
        CorsetOffShoulderBackNeckline(NeckPt, ShoulderPt, BackFinLength)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' Both armhole guides hang from gdpBShldPt, 4 and 5.5 below it, and BChestLevel and
        ' Armdrop shift them together.
        UArmMid.x = gdpBShldPt.x - 0.5 + udtSetting.BChestWidth
        UArmMid.y = gdpBShldPt.y - 4 + udtSetting.BChestLevel - udtSetting.Armdrop
        ArmscyeTop.x = UArmMid.x - 0.01
        ArmscyeTop.y = gdpBShldPt.y - 5.5 + udtSetting.BChestLevel - udtSetting.Armdrop
        AddLineBP(ShoulderPt, NeckPt)
        dpP1.x = ArmscyeTop.x - 0.25
        dpP1.y = ArmscyeTop.y - 0.1
        ' The arc's control point is replaced by the point 0.25 along the arc from BUDartPoint
        ' toward ArmscyeTop.
        LocatePtArc(BUDartPoint, dpP1, ArmscyeTop, 0.25, dpP1)
        AddArcBP(ShoulderPt, dpP1, BUDartPoint)
        AddLineBP(BUDartPoint, WaistLeftDart)
        dpP0.x = -gdBodyWidth : dpP0.y = WaistLeftDart.y
        AddLineBP(WaistLeftDart, dpP0)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        ' CalcBackArmDepth receives the front side-seam length together with BSideWaist when
        ' BArmDepth is set for the side piece.
        CalcBackArmDepth(gdFSideseamLength, BSideWaist, BArmDepth)

        dpP1.x = UArmMid.x
        dpP1.y = UArmMid.y - 1

        AddLineBP(dpP1, ArmscyeTop)
        ' gdBArmLine and gdBArmBot are stored, and gdBArmLength adds gdBArmBot to whatever
        ' gdBArmTop already holds.
        gdBArmLine = LINELENGTH(dpP1, ArmscyeTop)

        LArmMid.x = ArmscyeTop.x
        LArmMid.y = ArmscyeTop.y - 0.25
        AddArcBP(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, LArmMid, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot
        AddLineBP(BUDartPoint, WaistRightDart)
        dpP0.x = UArmMid.x : dpP0.y = UArmMid.y - 1
        dpP1.x = UArmMid.x - 0.25 : dpP1.y = UArmMid.y - 1.1
        AddArcBP(dpP0, dpP1, BUDartPoint)
        AddLineBP(WaistRightDart, BSideWaist)
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.x = BArmDepth.x - 2
        dpP0.y = BArmDepth.y - 0.5
        dpP1.x = dpP0.x
        dpP1.y = BSideWaist.y + 0.5
        DrawGrainline(dpP0, dpP1)
        dpP0.x = -(gdBodyWidth - 1) : dpP0.y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        dpP0.x = BUDartPoint.x + 2 : dpP0.y = BUDartPoint.y + 1
        gsPieceName = "Side Front/Back"
        DrawText(dpP0, 105)

        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        ' Layer 105 moves −6 and layer 104 a further −6 to −12; each offset is stored in its own
        ' global.
        dpP0.x = -6 : dpP0.y = 0
        SeparatePieces(105, dpP0)
        gdSideBackXOffset = dpP0.x
        dpP0.x = dpP0.x - 6 : dpP0.y = 0
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.x
    End Sub
    ''' <summary>
    ''' Draws a one-piece stay on layer 100 around a side seam at x=0, with front measures to the
    ''' right and back measures to the left. AlignPieces is then given CfNeckPt and CfHem with the
    ''' targets (0, Cf) and (0, 0).
    ''' </summary>
    Friend Sub RenaissanceStay()
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        FArmDepth.x = 0 : FArmDepth.y = udtSetting.CfLength - 2
        FSideWaist.x = 0 : FSideWaist.y = 0
        CfNeckPt.x = FChest : CfNeckPt.y = udtSetting.CfLength
        CbNeckPt.x = -BChest : CbNeckPt.y = CfNeckPt.y - 1
        CfHem.x = FWaist : CfHem.y = 0
        CbHem.x = -BWaist : CbHem.y = 0
        'Draw front and back center sides
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        ' The negative distance extends CfHem past the waist, away from the neck, by CfWaistDepth.
        ' The back end is extended a fixed 1 further down.
        Locate(CfHem, CfNeckPt, -udtSetting.CfWaistDepth, CfHem)
        ' Front closure code 17 draws a plain edge. Any other code draws markings, plus short
        ' marking lines SeamAll beyond each end when there is an allowance.
        Select Case udtStyle.UClosure
            Case 17
                AddLineBP(CfNeckPt, CfHem)
            Case Else
                'Draw the front closure
                DrawMarkings(CfNeckPt, CfHem)
                If udtSetting.SeamAll > 0 Then
                    Locate(CfNeckPt, CfHem, -udtSetting.SeamAll, dpP0)
                    Locate(CfHem, CfNeckPt, -udtSetting.SeamAll, dpP1)
                    DrawMarkings(CfNeckPt, dpP0)
                    DrawMarkings(CfHem, dpP1)

                End If
        End Select
        ' The top and bottom edges are each two arcs meeting at the midpoint of their ends. For
        ' example, FArmDepth (0, CfLength−2) and CfNeckPt (FChest, CfLength) meet at (FChest/2,
        ' CfLength−1).
        LocateMid(FArmDepth, CfNeckPt, P0)
        'Arc near the top
        dpP0.x = FArmDepth.x + 0.25 : dpP0.y = FArmDepth.y
        AddArcBP(FArmDepth, dpP0, P0)
        dpP0.x = CfNeckPt.x - 0.25 : dpP0.y = CfNeckPt.y
        AddArcBP(CfNeckPt, dpP0, P0)
        'Arc near the bottom

        LocateMid(FSideWaist, CfHem, P0)
        dpP0.x = FSideWaist.x + 0.25 : dpP0.y = FSideWaist.y
        AddArcBP(FSideWaist, dpP0, P0)
        dpP0.x = CfHem.x - 0.25 : dpP0.y = CfHem.y
        AddArcBP(CfHem, dpP0, P0)
        'side
        DrawMarkings(FArmDepth, FSideWaist)
        'side back
        'new lines for around the back
        LocateMid(FArmDepth, CbNeckPt, P1)
        dpP0.x = FArmDepth.x - 0.25 : dpP0.y = FArmDepth.y
        AddArcBP(FArmDepth, dpP0, P1)
        dpP0.x = CbNeckPt.x + 0.25 : dpP0.y = CbNeckPt.y
        AddArcBP(CbNeckPt, dpP0, P1)
        Locate(CbHem, CbNeckPt, -1, CbHem)
        Select Case udtStyle.BClosure
            Case 16
                AddLineBP(CbNeckPt, CbHem)
            Case Else
                DrawMarkings(CbNeckPt, CbHem)
                If udtSetting.SeamAll > 0 Then
                    Locate(CbNeckPt, CbHem, -udtSetting.SeamAll, dpP0)
                    Locate(CbHem, CbNeckPt, -udtSetting.SeamAll, dpP1)
                    DrawMarkings(CbNeckPt, dpP0)
                    DrawMarkings(CbHem, dpP1)
                End If
        End Select
        dpP0.x = FSideWaist.x - 0.25 : dpP0.y = FSideWaist.y
        ' A single arc from FSideWaist to CbHem forms the back lower edge, bending left through a
        ' control point 0.25 off the side.
        AddArcBP(FSideWaist, dpP0, CbHem)

        If udtSetting.SeamAll > 0 Then
            AddSeams(100, colUFront, True)
        End If
        'Orientate each piece
        dpP0.x = 0 : dpP0.y = udtMeas.Cf
        dpP1.x = 0 : dpP1.y = 0
        AlignPieces(100, CfNeckPt, CfHem, dpP0, dpP1)

        dpP0.x = -3 : dpP0.y = 6
        gsPieceName = "Renaissance Stay"
        DrawStyleText(dpP0, 100)
    End Sub
    ''' <summary>
    ''' Builds the same stay as RenaissanceStay. Its back lower edge is cut into three hanging tabs
    ''' with two slots between them, and one square tab hangs from the front lower edge between
    ''' points a fifth and two fifths along it.
    ''' </summary>
    Friend Sub TabbedRenaissanceStay()
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        FArmDepth.x = 0 : FArmDepth.y = udtSetting.CfLength - 2
        FSideWaist.x = 0 : FSideWaist.y = 0
        CfNeckPt.x = FChest : CfNeckPt.y = udtSetting.CfLength
        CbNeckPt.x = -BChest : CbNeckPt.y = CfNeckPt.y - 1
        CfHem.x = FWaist : CfHem.y = 0
        CbHem.x = -BWaist : CbHem.y = 0
        'Draw front and back center sides
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        Locate(CfHem, CfNeckPt, -udtSetting.CfWaistDepth, CfHem)
        Select Case udtStyle.UClosure
            Case 17
                AddLineBP(CfNeckPt, CfHem)
            Case Else
                'Draw the front closure
                DrawMarkings(CfNeckPt, CfHem)
                If udtSetting.SeamAll > 0 Then
                    Locate(CfNeckPt, CfHem, -udtSetting.SeamAll, dpP0)
                    Locate(CfHem, CfNeckPt, -udtSetting.SeamAll, dpP1)
                    DrawMarkings(CfNeckPt, dpP0)
                    DrawMarkings(CfHem, dpP1)

                End If
        End Select
        LocateMid(FArmDepth, CfNeckPt, P0)
        'Arc near the top
        dpP0.x = FArmDepth.x + 0.25 : dpP0.y = FArmDepth.y
        AddArcBP(FArmDepth, dpP0, P0)
        dpP0.x = CfNeckPt.x - 0.25 : dpP0.y = CfNeckPt.y
        AddArcBP(CfNeckPt, dpP0, P0)
        'Arc near the bottom

        LocateMid(FSideWaist, CfHem, P0)
        dpP0.x = FSideWaist.x + 0.25 : dpP0.y = FSideWaist.y
        dpP0.x = CfHem.x - 0.25 : dpP0.y = CfHem.y
        AddArcBP(CfHem, dpP0, P0)
        'side
        DrawMarkings(FArmDepth, FSideWaist)
        'side back
        'new lines for around the back
        LocateMid(FArmDepth, CbNeckPt, P1)
        dpP0.x = FArmDepth.x - 0.25 : dpP0.y = FArmDepth.y
        AddArcBP(FArmDepth, dpP0, P1)
        dpP0.x = CbNeckPt.x + 0.25 : dpP0.y = CbNeckPt.y
        AddArcBP(CbNeckPt, dpP0, P1)
        Locate(CbHem, CbNeckPt, -1, CbHem)
        Select Case udtStyle.BClosure
            Case 16
                AddLineBP(CbNeckPt, CbHem)
            Case Else
                DrawMarkings(CbNeckPt, CbHem)
                If udtSetting.SeamAll > 0 Then
                    Locate(CbNeckPt, CbHem, -udtSetting.SeamAll, dpP0)
                    Locate(CbHem, CbNeckPt, -udtSetting.SeamAll, dpP1)
                    DrawMarkings(CbNeckPt, dpP0)
                    DrawMarkings(CbHem, dpP1)
                End If
        End Select
        dpP0.x = FSideWaist.x - 0.25 : dpP0.y = FSideWaist.y
        ' LegLength is the back lower arc's length. P2 to P5 mark fifths along it from CbHem; for
        ' example, a length 10 puts them at 2, 4, 6 and 8, and the tab depth becomes 2.
        LegLength = LENGTHOFARC(FSideWaist, dpP0, CbHem)
        dpP1.x = FSideWaist.x + 0.25 : dpP1.y = FSideWaist.y
        LocatePtArc(FSideWaist, dpP1, P0, LegLength * 0.2, P6)
        LocatePtArc(FSideWaist, dpP1, P0, LegLength * 0.4, P7)
        LocatePtArc(CbHem, dpP0, FSideWaist, LegLength * 0.2, P2)
        LocatePtArc(CbHem, dpP0, FSideWaist, LegLength * 0.4, P3)
        LocatePtArc(CbHem, dpP0, FSideWaist, LegLength * 0.6, P4)
        LocatePtArc(CbHem, dpP0, FSideWaist, LegLength * 0.8, P5)
        LegLength = LegLength * 0.2
        ' P1 extends below CbHem by one tab depth, giving the first tab's outer corner.
        Locate(CbHem, CbNeckPt, -LegLength, P1)
        ' Back closure codes 16 and 17 draw the short end edge here; other codes leave that edge
        ' to the tab lines below.
        Select Case udtStyle.BClosure
            Case 16
                AddLineBP(CbHem, P1)
            Case 17
                Locate(P1, CbHem, -udtSetting.SeamAll, dpP1)
                DrawMarkings(CbHem, P1)
                If udtSetting.SeamAll > 0 Then
                    DrawMarkings(CbHem, dpP1)
                End If
        End Select
        ' Each foot (P2a to P5a) lies one tab depth off the edge at gdRAngle. The outline runs
        ' P1–P2a–P2, then P2–P3, then P3–P3a–P4a–P4, then P4–P5, then P5–P5a, so P2–P3 and P4–P5
        ' are slots between tabs.
        LinePt(P2, CbHem, LegLength, gdRAngle, P2a)
        AddLineBP(P2, P2a)
        AddLineBP(P1, P2a)
        AddLineBP(P2, P3)
        LinePt(P3, P2, LegLength, gdRAngle, P3a)
        AddLineBP(P3, P3a)
        AddLineBP(P5, P4)
        LinePt(P4, P3, LegLength, gdRAngle, P4a)
        AddLineBP(P4, P4a)
        AddLineBP(P3a, P4a)
        LinePt(P5, P4, LegLength, gdRAngle, P5a)
        AddLineBP(P5, P5a)

        ' The last tab closes from P5a to a point one tab depth beyond FSideWaist on the side
        ' line. P1 and P2 are then reused as the lower corners of the front tab under P6 and P7.
        Locate(FSideWaist, FArmDepth, -LegLength, P1)
        AddLineBP(FSideWaist, P1)
        AddLineBP(P1, P5a)
        P1.x = P6.x : P1.y = P6.y - LegLength
        AddLineBP(P6, P1)
        P2.x = P7.x : P2.y = P1.y
        AddLineBP(P7, P2)
        AddLineBP(P2, P1)
        AddLineBP(P0, P7)

        'add the side stay of width LegLength*0.2
        ' go half way up the stay at the LegLength*0.2 point
        dpP0.x = FSideWaist.x + 0.25 : dpP0.y = FSideWaist.y
        AddArcBP(FSideWaist, dpP0, P6)

        If udtSetting.SeamAll > 0 Then
            AddSeams(100, colUFront, True)
        End If
        'Orientate each piece
        dpP0.x = 0 : dpP0.y = udtMeas.Cf
        dpP1.x = 0 : dpP1.y = 0
        AlignPieces(100, CfNeckPt, CfHem, dpP0, dpP1)

        dpP0.x = -3 : dpP0.y = 6
        gsPieceName = "Renaissance Stay"
        DrawStyleText(dpP0, 100)
    End Sub
    ''' <summary>
    ''' Draws a straight-panelled cincher: a Front (100) to a waist dart, a Front Center Panel (102)
    ''' and a Side Front (103) on either side of a split 3 beyond the dart point. All three panels
    ''' run FinLength below the waist. The back is drawn afterwards by CorsetStraightBack.
    ''' </summary>
    Friend Sub WaistCincher()
        'Draw the corset front

        Dim DartTop As New modStructures.Point2d, DartBottom As New modStructures.Point2d
        Dim DartCenter As New modStructures.Point2d, DartPt As New modStructures.Point2d
        Dim DartAngle As Double
        Dim PanelTop As modStructures.Point2d, PanelBottom As modStructures.Point2d
        Dim GuidePt As New modStructures.Point2d
        Dim SideHem As modStructures.Point2d
        Dim DartRight As modStructures.Point2d, DartLeft As modStructures.Point2d
        Dim PanelRightDart As modStructures.Point2d, PanelLeftDart As modStructures.Point2d

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            BustCupAdjustment(BustAdj)
            'Get the bust point location

            GetFrontDartPoint(FUDartPoint, FLDartPoint)
            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            CalcNeckline()
            CalcNeckShoulderPoints(BustAdj)
            ' The lower dart point drops to half of HipDepth and the hem to −FinLength.
            FLDartPoint.y = -(udtSetting.HipDepth / 2)
            FrontFinLength = -udtSetting.FinLength
            ' NumFTorsoDarts is written into the shared style, so it is still 1 after this routine
            ' returns.
            udtStyle.NumFTorsoDarts = 1
            Depth = udtMeas.Cb / 2
            ' The dart width from GetFrontDartWidth is halved, and each leg takes half of the
            ' result. For example, a width of 2 gives FWDart 1 and legs 0.5 either side of the
            ' dart point or panel line.
            FWDart = GetFrontDartWidth(FWaist, FHip)
            FWDart = FWDart / 2
            CalcSheathSideBustDart(DartTop, DartBottom, FSideWaist, FArmDepth, DartCenter, DartPt)
            DartAngle = CalcAngle(FUDartPoint, DartTop, DartBottom)
            ' FSideWaist and FArmDepth come from CalcSheathSideBustDart, and only FSideWaist's x
            ' and FArmDepth's y are replaced. The side seam stands 1.5 inside FHip at the waist
            ' and flares out to SideHem at −FHip.
            FSideWaist.x = -(FHip - 1.5)
            FArmDepth.y = FUDartPoint.y - 3
            Depth = udtMeas.Cb / 2
            DartRight.x = FUDartPoint.x + FWDart / 2
            DartRight.y = 0
            DartLeft.x = FUDartPoint.x - FWDart / 2
            DartLeft.y = 0
            PanelLeftDart.x = FUDartPoint.x - 3 - FWDart / 2
            PanelLeftDart.y = 0
            PanelRightDart.x = FUDartPoint.x - 3 + FWDart / 2
            PanelRightDart.y = 0
            PanelTop.x = FUDartPoint.x - 3 : PanelTop.y = FUDartPoint.y
            PanelBottom.x = PanelTop.x : PanelBottom.y = FrontFinLength
            SideHem.x = -FHip
            SideHem.y = FrontFinLength
            ' The top edge is flattened: FUDartPoint and PanelTop move to FArmDepth's height,
            ' which was itself set 3 below the original FUDartPoint.
            FUDartPoint.y = FArmDepth.y
            PanelTop.y = FUDartPoint.y
            dpP0.x = 0 : dpP0.y = FArmDepth.y
            dpP1.x = 0 : dpP1.y = FrontFinLength
            AddLineBP(dpP0, dpP1)
            dpP0.x = 0 : dpP0.y = FArmDepth.y
            AddLineBP(dpP0, FUDartPoint)
            AddLineBP(FUDartPoint, DartRight)
            AddLineBP(DartRight, FLDartPoint)
            ' The dart's lower end and both panel-line ends extend below the hem, by 3 at
            ' FLDartPoint and by 1.5 at PanelBottom.
            dpP1.x = FLDartPoint.x : dpP1.y = FrontFinLength - 3
            AddLineBP(FLDartPoint, dpP1)
            dpP0.x = 0 : dpP0.y = FrontFinLength
            dpP1.x = FLDartPoint.x : dpP1.y = FrontFinLength - 3
            AddLineBP(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            AddLineBP(DartLeft, FUDartPoint)
            dpP0.x = DartLeft.x - 0.5 : dpP0.y = FArmDepth.y
            dpP1.x = DartLeft.x - 0.5 : dpP1.y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)
            dpP0.x = 0 : dpP0.y = GuidePt.y
            dpP1.x = GuidePt.x - 15 : dpP1.y = GuidePt.y

            AddLineBP(FUDartPoint, PanelTop)
            AddLineBP(PanelTop, PanelRightDart)
            AddLineBP(DartLeft, FLDartPoint)
            dpP1.x = FLDartPoint.x : dpP1.y = FrontFinLength - 3
            AddLineBP(FLDartPoint, dpP1)
            dpP0.x = PanelTop.x : dpP1.y = FrontFinLength - 3
            AddLineBP(PanelRightDart, PanelBottom)
            dpP1.x = PanelBottom.x : dpP1.y = PanelBottom.y - 1.5
            AddLineBP(PanelBottom, dpP1)
            dpP0.x = FLDartPoint.x : dpP0.y = FrontFinLength - 3
            dpP1.x = PanelBottom.x : dpP1.y = PanelBottom.y - 1.5
            AddLineBP(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, 103)
            gActiveCAD.SetColor(-1, colUSSFront)
            AddLineBP(FArmDepth, PanelTop)
            AddLineBP(PanelTop, PanelLeftDart)
            AddLineBP(PanelLeftDart, PanelBottom)
            dpP1.x = PanelBottom.x : dpP1.y = PanelBottom.y - 1.5
            AddLineBP(PanelBottom, dpP1)
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.x = SideHem.x : dpP0.y = SideHem.y + 0.25
            AddArcBP(FSideWaist, dpP0, SideHem)
            dpP1.x = PanelBottom.x : dpP1.y = PanelBottom.y - 1.5
            AddLineBP(SideHem, dpP1)
            dpP0.x = PanelLeftDart.x - 1 : dpP0.y = FArmDepth.y
            dpP1.x = PanelLeftDart.x - 1 : dpP1.y = FrontFinLength + 3
            DrawGrainline(dpP0, dpP1)
            dpP0.x = -3 : dpP0.y = FArmDepth.y - 1
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            dpP0.x = PanelRightDart.x + 0.5 : dpP0.y = FArmDepth.y - 1
            gsPieceName = "Front Center Panel"
            DrawText(dpP0, 102)
            dpP0.x = FArmDepth.x + 1 : dpP0.y = FArmDepth.y - 1
            gsPieceName = "Side Front"
            DrawText(dpP0, 103)
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(103, colUSSFront, True)
            dpP0.x = -4 : dpP0.y = 0
            SeparatePieces(102, dpP0)
            dpP0.x = dpP0.x - 5
            SeparatePieces(103, dpP0)

            'draw back
            CorsetStraightBack()


        Catch ex As Exception
            Dim source As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(source, ex)
        End Try
    End Sub
    Friend Sub CorsetStraightBack()
        'Draw the back sheath
        Dim xx As Double = 0
        Dim PanelLeftDart As modStructures.Point2d, PanelRightDart As modStructures.Point2d
        Dim SideHem As modStructures.Point2d
        Dim PanelTop As modStructures.Point2d, PanelBottom As modStructures.Point2d

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        GetBackDartPoint(BUDartPoint, BLDartPoint)
        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        BLDartPoint.y = -(udtSetting.HipDepth / 2)
        BackFinLength = -udtSetting.FinLength
        ' NumBTorsoDarts is written into the shared style and keeps the value 1 after return.
        udtStyle.NumBTorsoDarts = 1
        Depth = udtMeas.Cb / 2

        BArmDepth.x = -(gdBodyWidth - BChest)
        BArmDepth.y = Depth
        BSideWaist.x = -(gdBodyWidth - (BHip - 1.5)) : BSideWaist.y = 0
        SideHem.x = -(gdBodyWidth - BHip) : SideHem.y = BackFinLength

        ' The FWaistLeftDt and FWaistRightDt fields are reused here as the back dart legs. For
        ' example, GetBackDartWidth returning 2 gives xx 1 and legs 0.5 either side of
        ' BUDartPoint.x.
        xx = GetBackDartWidth(BWaist, BHip)
        xx = xx / 2
        FWaistLeftDt.x = BUDartPoint.x - xx / 2
        FWaistLeftDt.y = 0
        FWaistRightDt.x = BUDartPoint.x + xx / 2
        FWaistRightDt.y = 0
        PanelLeftDart.x = BUDartPoint.x + 3 - xx / 2 : PanelLeftDart.y = 0
        PanelRightDart.x = BUDartPoint.x + 3 + xx / 2 : PanelRightDart.y = 0
        ' BArmDepth moves to gdFSideseamLength from BSideWaist, and the dart top and the whole top
        ' edge then take that height.
        Locate(BSideWaist, BArmDepth, gdFSideseamLength, BArmDepth)
        BUDartPoint.y = BArmDepth.y
        PanelTop.x = BUDartPoint.x + 3 : PanelTop.y = BUDartPoint.y
        PanelBottom.x = PanelTop.x : PanelBottom.y = BackFinLength
        CalcBackShoulderDarts()

        ShoulderPt.x = gdpBShldPt.x : ShoulderPt.y = gdpBShldPt.y

        UArmMid.x = ShoulderPt.x - 0.125
        UArmMid.y = ShoulderPt.y - 0.75
        ArmscyeTop.x = UArmMid.x - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.y = ShoulderPt.y - (ShoulderPt.y - BArmDepth.y) / 2 + _
                       udtSetting.BChestLevel - udtSetting.Armdrop
        LArmMid.x = ArmscyeTop.x
        LArmMid.y = ArmscyeTop.y - 0.25
        dpP0.x = -gdBodyWidth : dpP0.y = BArmDepth.y
        dpP1.x = -gdBodyWidth : dpP1.y = BackFinLength
        AddLineBP(dpP0, dpP1)
        dpP0.x = -gdBodyWidth : dpP0.y = BArmDepth.y
        dpP1.x = BUDartPoint.x : dpP1.y = BArmDepth.y
        AddLineBP(dpP0, dpP1)
        AddLineBP(BUDartPoint, FWaistLeftDt)
        AddLineBP(FWaistLeftDt, BLDartPoint)
        dpP1.x = BLDartPoint.x : dpP1.y = BLDartPoint.y - 3
        AddLineBP(BLDartPoint, dpP1)
        dpP0.x = -gdBodyWidth : dpP0.y = BackFinLength
        dpP1.x = BLDartPoint.x : dpP1.y = BLDartPoint.y - 3
        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)
        AddLineBP(BUDartPoint, PanelTop)
        AddLineBP(BUDartPoint, FWaistRightDt)
        AddLineBP(FWaistRightDt, BLDartPoint)
        dpP1.x = BLDartPoint.x : dpP1.y = BLDartPoint.y - 3
        AddLineBP(BLDartPoint, dpP1)

        dpP0.x = FWaistRightDt.x + 1 : dpP0.y = BArmDepth.y - 2
        dpP1.x = FWaistRightDt.x + 1 : dpP1.y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        AddLineBP(PanelTop, PanelLeftDart)
        AddLineBP(PanelLeftDart, PanelBottom)
        dpP1.x = PanelBottom.x : dpP1.y = PanelBottom.y - 1.5
        AddLineBP(PanelBottom, dpP1)
        dpP0.x = BLDartPoint.x : dpP0.y = BLDartPoint.y - 3
        dpP1.x = PanelBottom.x : dpP1.y = PanelBottom.y - 1.5
        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetLayer(-1, 106)
        gActiveCAD.SetColor(-1, colUSSBack)
        AddLineBP(BArmDepth, PanelTop)
        AddLineBP(PanelTop, PanelRightDart)
        AddLineBP(PanelRightDart, PanelBottom)
        dpP1.x = PanelBottom.x : dpP1.y = PanelBottom.y - 1.5
        AddLineBP(PanelBottom, dpP1)
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.x = SideHem.x : dpP0.y = SideHem.y + 0.25
        AddArcBP(BSideWaist, dpP0, SideHem)
        dpP1.x = PanelBottom.x : dpP1.y = PanelBottom.y - 1.5
        AddLineBP(SideHem, dpP1)
        dpP0.x = BArmDepth.x - 2 : dpP0.y = BArmDepth.y - 2
        dpP1.x = BArmDepth.x - 2 : dpP1.y = BackFinLength + 3
        DrawGrainline(dpP0, dpP1)

        dpP0.x = -(gdBodyWidth - 1) : dpP0.y = BArmDepth.y - 1
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        dpP0.x = BUDartPoint.x + 1 : dpP0.y = BArmDepth.y - 1
        gsPieceName = "Back Center Panel"
        DrawText(dpP0, 105)
        dpP0.x = BArmDepth.x - 3 : dpP0.y = BArmDepth.y - 1
        gsPieceName = "Side Back"
        DrawText(dpP0, 106)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(106, colUSSBack, True)
        ' Layers move left by steps of 5 from −(FHip + 2). For example, FHip 11 puts the Side Back
        ' at −13, the Back Center Panel at −18 and the Back at −23.
        dpP0.x = -(FHip + 2) : dpP0.y = 0
        SeparatePieces(106, dpP0)
        gdSideBackXOffset = dpP0.x
        dpP0.x = dpP0.x - 5
        SeparatePieces(105, dpP0)
        dpP0.x = dpP0.x - 5
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.x
    End Sub
    ''' <summary>
    ''' Draws the strap on layer 107 with its origin at (0,0). One straight edge runs up x=0 to
    ''' OtherWidth, which is 20; the other runs down x=−StrapWidth to 5 and then curves out to a tip
    ''' at x=−(StrapWidth+1) on y=0. With StrapWidth 1, the strap is 1 wide over its upper 15 and
    ''' flares to 2 at its foot.
    ''' </summary>
    Friend Sub CorsetStrap()

        Dim LegIntercept As New modStructures.Point2d
        Dim LegPoint As New modStructures.Point2d
        Dim LegMid As Integer = 0
        Dim OtherWidth As Double = 20

        gActiveCAD.SetLayer(-1, 107)
        gActiveCAD.SetColor(-1, colUCBack)

        dpP0.x = 0 : dpP0.y = 0
        ' The base line runs from the origin to the tip; the tip gets a circle and the origin a
        ' rectangle, the same shapes the back routines give LegIntercept and LegPoint.
        dpP1.x = -(udtSetting.StrapWidth + 1) : dpP1.y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP1)
        RectangleMarking(dpP0)

        dpP0.x = 0 : dpP0.y = 0
        dpP1.x = 0 : dpP1.y = OtherWidth
        AddLineBP(dpP0, dpP1)

        dpP0.x = -udtSetting.StrapWidth : dpP0.y = OtherWidth
        dpP1.x = -udtSetting.StrapWidth : dpP1.y = 5
        AddLineBP(dpP0, dpP1)

        dpP0.x = -udtSetting.StrapWidth : dpP0.y = 5
        dpP1.x = -udtSetting.StrapWidth : dpP1.y = 4.75
        dpP2.x = -(udtSetting.StrapWidth + 1) : dpP2.y = 0
        ' The curve from (−StrapWidth, 5) through a control point 0.25 lower reaches the tip,
        ' which closes the flared foot.
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.x = 0 : dpP0.y = OtherWidth
        dpP1.x = -udtSetting.StrapWidth : dpP1.y = OtherWidth
        AddLineBP(dpP0, dpP1)


        ' The top edge's ends get triangle markings, the shape Corset1Front and Corset2Front use
        ' at the ends of their StrapWidth gap.
        DrawTriangleMarking(dpP0)
        DrawTriangleMarking(dpP1)
        dpP0.x = -1 : dpP0.y = 2
        gsPieceName = "Strap"
        DrawText(dpP0, 107)
        If udtSetting.SeamAll > 0 Then AddSeams(107, colUCBack, True)

    End Sub
End Module
