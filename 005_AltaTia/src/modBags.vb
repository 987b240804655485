' Builds flat sewing-pattern pieces for a set of bags and cases in the active CAD drawing, sizing
' each piece from the udtAccess dimensions and udtSetting.SeamAll. Each routine follows the same
' order. For every piece it selects a layer and colour on gActiveCAD, draws the outline from the
' origin with lines and three-point arcs, and adds marks, grainlines and a label through
' gsPieceName. It then runs AddSeams per layer when SeamAll is positive, and finally moves layers
' apart with SeparatePieces. The scratch points dpP0, dpP1 and dpP2 and the global gsPieceName are
' shared, so each value must be set immediately before the call that reads it.
Imports DevExpress
Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors

Module modBags
    ''' <summary>
    ''' Scratch endpoints reused by every routine. Each assignment lasts only until the next drawing
    ''' call, so no routine can rely on values left behind by another.
    ''' </summary>
    Private dpP0 As Point2d
    Private dpP1 As Point2d
    Private dpP2 As Point2d
    ''' <summary>
    ''' P0 to P10 receive points returned by Locate, LocateMidArc and LocatePtArc, so a mark or edge
    ''' can be drawn at them after the scratch points have moved on.
    ''' </summary>
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private P4 As Point2d
    Private P10 As Point2d
    Private bReturnVal As Boolean = False
    Private dNeckLength, LegLength As Double
    Private sText As String
    Private dHeight As Double

    ''' <summary>
    ''' Draws five pieces: a Width by Height rectangle, a Depth by Height rectangle, a Width by
    ''' Depth rectangle, a 1.5 Depth by Height rectangle and a 20 by 2 strap that ends in a fold
    ''' line. For Width 12, Height 10 and Depth 4 the rectangles are 12 x 10, 4 x 10, 12 x 4 and 6 x
    ''' 10.
    ''' </summary>
    Friend Sub DiaperBag()
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)
        ' front
        'Draw Front Panel
        dpP0.X = 0.0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' Last puts the handle of the line just added into glEHandle0, and SetNumCopiesXData
        ' attaches 3 to that one entity, so only the first edge of this piece carries the tag.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = 0.0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.0
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Both this panel and the previous one start at the origin. The layer chosen here is what
        ' keeps their lines apart, because AddSeams and SeparatePieces later pick pieces by layer.
        gActiveCAD.SetLayer(-1, W)
        gActiveCAD.SetColor(-1, colUBack)
        ' back
        'Draw Back Panel
        dpP0.X = 0.0
        dpP0.Y = 0
        dpP1.X = udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = 0.0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.0
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Depth
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'sub front
        gActiveCAD.SetLayer(-1, SF)
        gActiveCAD.SetColor(-1, colUSFront)

        'Draw Bottom Panel
        dpP0.X = 0.0
        dpP0.Y = 0
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.0
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Width
        dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width
        dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Width
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' lining front
        gActiveCAD.SetLayer(-1, LF)
        gActiveCAD.SetColor(-1, colLFront)
        'Draw Side with pockets
        dpP0.X = 0.0
        dpP0.Y = 0
        ' The pocket piece is 1.5 times Depth wide, so Depth 4 gives a 6-wide piece against the
        ' 4-wide side panel.
        dpP1.X = udtAccess.Depth * 1.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.0
        dpP0.Y = 0
        dpP1.X = 0
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0.0
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth * 1.5
        dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Depth * 1.5
        dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth * 1.5
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' strap
        gActiveCAD.SetLayer(-1, S)
        gActiveCAD.SetColor(-1, colStraps)
        'draw straps
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 2
        dpP1.X = 20 : dpP1.Y = 2
        AddLineBP(dpP0, dpP1)

        ' The fold line runs from 2 + SeamAll down to -SeamAll, reaching past both long edges by
        ' the seam allowance; with SeamAll 0.5 it spans y = 2.5 to -0.5. SetMirrorLineXData then
        ' tags that line by handle.
        dpP0.X = 20 : dpP0.Y = 2 + udtSetting.SeamAll
        dpP1.X = 20 : dpP1.Y = -(udtSetting.SeamAll)
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 20 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' The strap label goes through AddTextBP at the fixed point (6, 0.5) inside the strap.
        ' gsPieceName is assigned first because it is the value passed in.
        dpP0.X = 6 : dpP0.Y = 0.5
        gsPieceName = "Strap On Fold"
        AddTextBP(dpP0, gsPieceName)

        ' Seams are added per layer only when SeamAll is positive; with 0 or a negative value the
        ' pieces keep only their cut lines. The trailing True is the same in every AddSeams call
        ' in this module.
        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(SF, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(LF, colLFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(W, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(S, colStraps, True)

        'draw text
        'put text in the middle of front
        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Bag Front/Back"
        DrawText(dpP0, F)

        dpP0.X = udtAccess.Width / 6 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Bag Side"
        DrawText(dpP0, W)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Depth / 2
        gsPieceName = "Bag Bottom"
        DrawText(dpP0, SF)

        dpP0.X = udtAccess.Width / 4 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Bag Side Pockets"
        DrawText(dpP0, LF)

        'Separate pieces for laying out
        dpP0.X = udtAccess.Width + 3 : dpP0.Y = 0
        SeparatePieces(W, dpP0)
        dpP0.X = udtAccess.Width * 2 : dpP0.Y = 3
        SeparatePieces(SF, dpP0)
        dpP0.X = udtAccess.Width * 2 : dpP0.Y = -7
        SeparatePieces(LF, dpP0)
        dpP0.X = 0 : dpP0.Y = -5
        SeparatePieces(S, dpP0)
    End Sub

    ''' <summary>
    ''' Draws three pieces: a Width by Height rectangle, one strip Height * 2 + Width long and Depth
    ''' high that spans both sides and the bottom, and a fixed 26 by 2 strap. For Height 14, Width
    ''' 12 and Depth 4 the strip is 40 by 4.
    ''' </summary>
    Friend Sub ToteBag()
        'draw front
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        ' The rectangle gets circle marks at its bottom corners and rectangle marks at its top
        ' corners. The strip below repeats rectangle marks at its ends and circle marks one Height
        ' in from each end, the same length as the rectangle's sides.
        CircleMarking(dpP0)
        RectangleMarking(dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP1)
        RectangleMarking(dpP0)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Tote Bag Side"
        DrawText(dpP0, F)

        'draw back
        gActiveCAD.SetLayer(-1, W)
        gActiveCAD.SetColor(-1, colUBack)
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        RectangleMarking(dpP0)
        RectangleMarking(dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Height * 2 + udtAccess.Width : dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Height * 2 + udtAccess.Width : dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Height * 2 + udtAccess.Width : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        RectangleMarking(dpP0)
        RectangleMarking(dpP1)

        dpP0.X = udtAccess.Height * 2 + udtAccess.Width : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The four circle marks divide the strip into Height, Width and Height. With Height 14 and
        ' Width 12 they fall at x = 14 and x = 26 on both long edges.
        dpP0.X = udtAccess.Height
        dpP0.Y = 0
        CircleMarking(dpP0)

        dpP0.X = udtAccess.Height + udtAccess.Width
        dpP0.Y = 0
        CircleMarking(dpP0)

        dpP0.X = udtAccess.Height
        dpP0.Y = udtAccess.Depth
        CircleMarking(dpP0)

        dpP0.X = udtAccess.Height + udtAccess.Width
        dpP0.Y = udtAccess.Depth
        CircleMarking(dpP0)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Depth / 2
        gsPieceName = "Tote Bag Bottom and Side Panel"
        DrawText(dpP0, W)

        'draw straps
        gActiveCAD.SetLayer(-1, S)
        gActiveCAD.SetColor(-1, colStraps)
        ' The strap has a fixed size and lies between y = -1 and y = -3, below the other two
        ' pieces, which sit at y = 0 and up.
        dpP0.X = 0 : dpP0.Y = -1
        dpP1.X = 0 : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = -1
        dpP1.X = 26 : dpP1.Y = -1
        AddLineBP(dpP0, dpP1)

        dpP0.X = 26 : dpP0.Y = -1
        dpP1.X = 26 : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)

        dpP0.X = 26 : dpP0.Y = -3
        dpP1.X = 0 : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)
        dpP0.X = 13 : dpP0.Y = -2
        gsPieceName = "Tote Bag Straps"
        DrawText(dpP0, S)

        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(W, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(S, colStraps, True)

        ' Only the strip and the strap are moved; the rectangle stays at the origin. Depth 4 sends
        ' the strip to y = -8 and the strap a further 4 below, to y = -12.
        dpP0.X = 0 : dpP0.Y = -(udtAccess.Depth * 2)
        SeparatePieces(W, dpP0)

        dpP0.X = 0 : dpP0.Y = -(udtAccess.Depth * 3)
        SeparatePieces(S, dpP0)
    End Sub

    ''' <summary>
    ''' Draws four pieces: a rectangle with rounded top corners, a strip as long as that outline
    ''' minus its bottom edge, a Width by Depth rectangle and a 26 by 2 strap. The strip length uses
    ''' the arc length measured while the first piece is drawn, so the first piece must be drawn
    ''' before the strip.
    ''' </summary>
    Friend Sub GymBag()
        'draw front
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtAccess.Height - 3
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        ' The top edge stops 3 short of each corner. Arcs from (0, Height - 3) to (3, Height), and
        ' the mirrored one on the right, close the gaps, so each corner is rounded over 3 units in
        ' both directions.
        dpP0.X = 3 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width - 3 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        FilledRectangleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height - 3
        dpP1.X = 0 : dpP1.Y = udtAccess.Height - 2.75
        ' The middle point (0, Height - 2.75) lies just above the arc start on the same vertical
        ' line. The arc therefore leaves the side edge almost straight up before it turns to meet
        ' the top edge.
        dpP2.X = 3 : dpP2.Y = udtAccess.Height
        AddArcBP(dpP0, dpP1, dpP2)
        ' LegLength keeps the measured length of the left arc. The right arc mirrors it, and Temp
        ' counts LegLength twice.
        LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height - 3
        dpP1.X = udtAccess.Width : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP1)

        dpP0.X = udtAccess.Width - 3 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width - 2.75 : dpP1.Y = udtAccess.Height
        dpP2.X = udtAccess.Width : dpP2.Y = udtAccess.Height - 3
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        Dim Temp As Double
        ' Temp is the length of the two sides, both corner arcs and the top edge: (Height - 3) * 2
        ' + LegLength * 2 + (Width - 6). For Height 12 and Width 18 it is 18 + 12 + 2 * LegLength
        ' = 30 + 2 * LegLength.
        Temp = (udtAccess.Height - 3) * 2 + LegLength * 2 + (udtAccess.Width - 6)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Gym Bag Side"
        DrawText(dpP0, F)

        'sub front
        gActiveCAD.SetLayer(-1, SF)
        gActiveCAD.SetColor(-1, colUSFront)
        ' The strip is Temp long and Depth / 2 high; Depth 10 gives a strip 5 high. Each
        ' CircleMarking call follows a line and marks that line's start point, so all four corners
        ' are marked.
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtAccess.Depth / 2
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        dpP0.X = 0 : dpP0.Y = udtAccess.Depth / 2
        dpP1.X = Temp : dpP1.Y = udtAccess.Depth / 2
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        dpP0.X = Temp : dpP0.Y = udtAccess.Depth / 2
        dpP1.X = Temp : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        dpP0.X = Temp : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        ' The filled rectangle marks are Width - 6 apart and centred on the strip at Temp / 2.
        ' That spacing equals the distance between the filled marks at the ends of the first
        ' piece's straight top edge.
        dpP0.X = Temp / 2 - (udtAccess.Width / 2 - 3) : dpP0.Y = udtAccess.Depth / 2
        dpP1.X = Temp / 2 + (udtAccess.Width / 2 - 3) : dpP1.Y = udtAccess.Depth / 2
        FilledRectangleMarking(dpP0)
        FilledRectangleMarking(dpP1)

        ' The Zipper Placement label starts at the left filled mark's x and sits just above the
        ' strip's bottom edge, at y = 0.125.
        dpP0.X = Temp / 2 - (udtAccess.Width / 2 - 3) : dpP0.Y = 0.125
        gsPieceName = "Zipper Placement"
        DrawText(dpP0, SF)

        ' Depth / 2 / 2 places the label at half the height of the Depth / 2 strip.
        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Depth / 2 / 2
        gsPieceName = "Gym Bag Top and Side Panel"
        DrawText(dpP0, SF)

        'lining back
        gActiveCAD.SetLayer(-1, W)
        gActiveCAD.SetColor(-1, colUBack)
        ' The bottom panel is a Width by Depth rectangle. As on the strip, each circle mark goes
        ' on the start point of the line before it, which covers all four corners.
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        dpP0.X = 0 : dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Depth
        dpP1.X = udtAccess.Width : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)

        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Depth / 2
        gsPieceName = "Gym Bag Bottom"
        DrawText(dpP0, W)

        'draw straps
        gActiveCAD.SetLayer(-1, S)
        gActiveCAD.SetColor(-1, colStraps)
        dpP0.X = 0 : dpP0.Y = -1
        dpP1.X = 0 : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = -1
        dpP1.X = 26 : dpP1.Y = -1
        AddLineBP(dpP0, dpP1)

        dpP0.X = 26 : dpP0.Y = -1
        dpP1.X = 26 : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)

        dpP0.X = 26 : dpP0.Y = -3
        dpP1.X = 0 : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)
        dpP0.X = 13 : dpP0.Y = -2
        gsPieceName = "Gym Bag Straps"
        DrawText(dpP0, S)


        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(SF, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(W, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(S, colStraps, True)

        ' The strip moves down by Depth, the bottom by 2.5 Depth and the strap by 3 Depth; with
        ' Depth 10 that is y = -10, -25 and -30. The rounded piece stays at the origin.
        dpP0.X = 0 : dpP0.Y = -udtAccess.Depth
        SeparatePieces(SF, dpP0)

        dpP0.X = 0 : dpP0.Y = -(udtAccess.Depth * 2.5)
        SeparatePieces(W, dpP0)

        dpP0.X = 0 : dpP0.Y = -(udtAccess.Depth * 3)
        SeparatePieces(S, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a rectangle Diameter wide and Height + 1.125 tall, with two marking lines across it
    ''' near the top, plus a Diameter by 2 ruffle strip below the origin. For Height 10 the top edge
    ''' is at 11.125 and the marking lines are at 10 and 10.5.
    ''' </summary>
    Friend Sub DisposalCover()
        'draw front
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)
        dpP0.X = 0 : dpP0.Y = udtAccess.Height + 1.125
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        ' The left edge is passed by handle to SetDoNotCopyXData; it is the only entity of this
        ' piece with that tag.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height + 1.125
        dpP1.X = udtAccess.Diameter : dpP1.Y = udtAccess.Height + 1.125
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Diameter : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Diameter : dpP0.Y = 0
        dpP1.X = udtAccess.Diameter : dpP1.Y = udtAccess.Height + 1.125
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Diameter : dpP1.Y = udtAccess.Height
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height + 0.5
        dpP1.X = udtAccess.Diameter : dpP1.Y = udtAccess.Height + 0.5
        DrawMarkings(dpP0, dpP1)

        dpP0.X = udtAccess.Diameter / 2 : dpP0.Y = 2
        gsPieceName = "Disposal Cover"
        DrawText(dpP0, F)

        'draw straps
        gActiveCAD.SetLayer(-1, S)
        gActiveCAD.SetColor(-1, colStraps)
        dpP0.X = 0 : dpP0.Y = -1
        dpP1.X = 0 : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)
        ' The ruffle's first edge is passed to SetNumCopiesXData with 3, the same value used on
        ' the first diaper bag panels.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 3)

        dpP0.X = 0 : dpP0.Y = -1
        dpP1.X = udtAccess.Diameter : dpP1.Y = -1
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Diameter : dpP0.Y = -1
        dpP1.X = udtAccess.Diameter : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Diameter : dpP0.Y = -3
        dpP1.X = 0 : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Diameter / 2 : dpP0.Y = -1.5
        gsPieceName = "Ruffle"
        DrawText(dpP0, S)

        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(S, colStraps, True)

        ' Only the ruffle moves, a further 3 down; the cover stays at the origin.
        dpP0.X = 0 : dpP0.Y = -3
        SeparatePieces(S, dpP0)
    End Sub
    Friend Sub DrawstringBag()
        'draw front
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)
        dpP0.X = 0 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Only dpP1 is set here because CircleMarking takes a single point. dpP0 keeps its old
        ' value until the DrawMarkings calls below overwrite it.
        dpP1.X = 0 : dpP1.Y = udtAccess.Height - 1
        CircleMarking(dpP1)

        dpP1.X = 0 : dpP1.Y = udtAccess.Height - 1.5
        CircleMarking(dpP1)

        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height - 1
        CircleMarking(dpP1)

        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height - 1.5
        CircleMarking(dpP1)

        ' The two DrawMarkings lines run the full width at Height - 1 and Height - 1.5. They end
        ' on the four circle marks just placed, so both ends of each line are also marked on the
        ' side edges.
        dpP0.X = 0 : dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height - 1
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height - 1.5
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height - 1.5
        DrawMarkings(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Drawstring Bag"
        DrawText(dpP0, F)
        ' back
        gActiveCAD.SetLayer(-1, W)
        gActiveCAD.SetColor(-1, colUBack)
        'Draw Back Panel
        dpP0.X = 0 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'text
        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Drawstring Bag Lining"
        DrawText(dpP0, W)
        ' casing
        gActiveCAD.SetLayer(-1, C)
        gActiveCAD.SetColor(-1, colUCFront)
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0.75
        dpP1.X = udtAccess.Width * 2 : dpP1.Y = 0.75
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width * 2 : dpP0.Y = 0.75
        dpP1.X = udtAccess.Width * 2 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Width * 2 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0.5
        gsPieceName = "Drawstring"
        DrawText(dpP0, C)

        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(W, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(C, colUCFront, True)

        ' The casing goes 3 below the origin and the lining moves Width + 4 to the right, so for
        ' Width 10 the lining's left edge lands at x = 14.
        dpP0.X = 0
        dpP0.Y = -3
        SeparatePieces(C, dpP0)

        dpP0.X = udtAccess.Width + 4
        dpP0.Y = 0
        SeparatePieces(W, dpP0)

    End Sub

    ''' <summary>
    ''' Draws a tapered body whose sides lean in by 1.5 at the top and whose bottom is three scallop
    ''' arcs. Two more tiers with the same scallops are cut off at Height / 3 and Height * 0.67. It
    ''' also draws a plain lining, a facing for the lowest tier, a fixed-size coin purse and a strap
    ''' built by GeneralFacing. Each scallop is Width / 3 wide and dips 1 below its base line.
    ''' </summary>
    Friend Sub TieredScallopsPurse()
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)
        '        -8-9---10---11--16---12---4
        '         1.5---------------------1.5        
        '11-0-2_0-_1
        'default
        'front large
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = 0    '1
        AddLineBP(dpP0, dpP1)
        ' Locate receives the bottom and top ends of this side and the distance Height / 3, and
        ' returns P10 for the small rectangle mark. The lower facing later calls Locate with the
        ' same ends in the same order and the same distance, so its top corners fall on these
        ' marks.
        Locate(dpP1, dpP0, udtAccess.Height / 3, P10)
        SmallRectangleMarking(P10)


        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, udtAccess.Height / 3, P10)
        SmallRectangleMarking(P10)

        ' The scallops step by Width / 3. For Width 12 they span 0 to 4, 12 to 8 and 4 to 8, each
        ' passing 1 below y = 0 at x = 2, 10 and 6.
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 3 / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - udtAccess.Width / 3 / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        ' The grainline is vertical at Width / 3 and runs from 1 below the top to 1 above the
        ' base.
        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Tiered Scallops Bag - Lower Section"
        ' Only the main body label goes through DrawStyleText; the other pieces in this routine
        ' use DrawText.
        DrawStyleText(dpP0, F)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gActiveCAD.SetLayer(-1, SF)
        gActiveCAD.SetColor(-1, colUSFront)
        'small facing
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        ' The middle tier's sides run from the top corners down to its base at y = Height / 3,
        ' meeting x = 0 and x = Width there. Its scallops therefore start from the same x values
        ' as the lowest piece's, raised by Height / 3.
        dpP1.X = 0 : dpP1.Y = udtAccess.Height / 3
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height / 3
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'arcs
        dpP0.X = 0 : dpP0.Y = udtAccess.Height / 3
        dpP1.X = udtAccess.Width / 3 / 2 : dpP1.Y = udtAccess.Height / 3 - 1
        dpP2.X = udtAccess.Width / 3 : dpP2.Y = udtAccess.Height / 3
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height / 3
        dpP1.X = udtAccess.Width - udtAccess.Width / 3 / 2 : dpP1.Y = udtAccess.Height / 3 - 1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = udtAccess.Height / 3
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height / 3
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = udtAccess.Height / 3 - 1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = udtAccess.Height / 3
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = udtAccess.Height / 3 + 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Tiered Scallops Bag - Middle Section"
        DrawText(dpP0, SF)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gActiveCAD.SetLayer(-1, C)
        gActiveCAD.SetColor(-1, colUCFront)
        ' The upper tier's sides end at x = 0.5 and Width - 0.5 at Height * 0.67; for Height 9
        ' that base is at 6.03. Its outer scallops start from those inset points rather than from
        ' the full width.
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0.5 : dpP1.Y = udtAccess.Height * 0.67
        AddLineBP(dpP0, dpP1)

        'large facing
        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)

        dpP0.X = udtAccess.Width - 0.5 : dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        'arcs
        dpP0.X = 0.5 : dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = udtAccess.Width / 3 / 2 : dpP1.Y = udtAccess.Height * 0.67 - 1
        dpP2.X = udtAccess.Width / 3 : dpP2.Y = udtAccess.Height * 0.67
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width - 0.5 : dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = udtAccess.Width - udtAccess.Width / 3 / 2 : dpP1.Y = udtAccess.Height * 0.67 - 1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = udtAccess.Height * 0.67
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height * 0.67
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = udtAccess.Height * 0.67 - 1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = udtAccess.Height * 0.67
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 0.25
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = udtAccess.Height * 0.67 + 0.25
        DrawGrainline(dpP0, dpP1)

        ' At Height / 2 this label would fall outside the tier, which only covers Height * 0.67 to
        ' Height, so it sits 2 above the scallop base instead.
        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height * 0.67 + 2
        gsPieceName = "Tiered Scallops Bag - Upper Section"
        DrawText(dpP0, C)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gActiveCAD.SetLayer(-1, W)
        gActiveCAD.SetColor(-1, colUBack)
        ' The lining repeats the tapered sides and top edge of the body but closes the bottom with
        ' a straight line instead of scallops.
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        SmallCircleMarking(dpP0)
        SmallCircleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Width : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Tiered Scallops Bag - Lining"
        DrawText(dpP0, W)
        ' lower section facing
        gActiveCAD.SetLayer(-1, Z)
        gActiveCAD.SetColor(-1, colUSBack)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        ' Locate is called with the same bottom and top ends and Height / 3 as for the lowest
        ' tier's rectangle marks, so P0 and P1 coincide with those marks. The top edge P0 to P1
        ' runs between them, and they get the same marks.
        Locate(dpP0, dpP1, udtAccess.Height / 3, P0)      '1
        AddLineBP(dpP0, P0)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        Locate(dpP0, dpP1, udtAccess.Height / 3, P1)
        AddLineBP(dpP0, P1)
        AddLineBP(P0, P1)
        SmallRectangleMarking(P0)
        SmallRectangleMarking(P1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 3 / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - udtAccess.Width / 3 / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = -1
        dpP2.X = udtAccess.Width - udtAccess.Width / 3 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height / 3 - 0.25
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = 0.25
        DrawGrainline(dpP0, dpP1)

        ' The label is placed 2 below the facing's top edge, read from P0.Y, so it follows the
        ' computed height rather than a fixed value.
        dpP0.X = udtAccess.Width / 2 : dpP0.Y = P0.Y - 2
        gsPieceName = "Tiered Scallops Bag - Lower Section Facing"
        DrawText(dpP0, Z)
        ' small lower back
        gActiveCAD.SetLayer(-1, P)
        gActiveCAD.SetColor(-1, colUCBack)
        ' The coin purse does not use udtAccess. Its outline is 7 by 4, with a straight left side,
        ' top and bottom arcs bowing 0.25 toward the centre, and a right arc bulging out to x = 8.
        dpP0.X = 0 : dpP0.Y = 4
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 4
        dpP1.X = 3.5 : dpP1.Y = 3.75
        dpP2.X = 7 : dpP2.Y = 4
        AddArcBP(dpP0, dpP1, dpP2)
        ' LocateMidArc returns a point on the top arc in P0 and, after the bottom arc is drawn,
        ' one on the bottom arc in P1. DrawMarkings then joins the two, so both arcs must be drawn
        ' first.
        LocateMidArc(dpP0, dpP1, dpP2, P0)         '3

        dpP0.X = 7 : dpP0.Y = 4
        dpP1.X = 8 : dpP1.Y = 2
        dpP2.X = 7 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 3.5 : dpP1.Y = 0.25
        dpP2.X = 7 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)
        LocateMidArc(dpP0, dpP1, dpP2, P1)         '4
        DrawMarkings(P0, P1)

        dpP0.X = 1 : dpP0.Y = 2
        dpP1.X = 7 : dpP1.Y = 2
        DrawGrainline(dpP0, dpP1)

        dpP0.X = 4 : dpP0.Y = 2
        gsPieceName = "Coin Purse"
        DrawText(dpP0, P)

        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(SF, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(C, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(W, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(Z, colUSBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(P, colUCBack, True)

        ' GeneralFacing is called right after gdFacingLength, gdFacingWidth and gsPieceName are
        ' set to 20, 2 and Strap. Keep the assignments before the call if these values change.
        gdFacingLength = 20
        gdFacingWidth = 2
        gsPieceName = "Strap"
        GeneralFacing(True, False)

        ' The literal 129 is passed as the layer to move 5 to the left. For Width 12 and Height 9,
        ' the other offsets put the lining at (15, 0), the lower facing at (15, 13.5), the middle
        ' tier at (0, 12), the upper tier at (0, 21) and the coin purse at (15, 21).
        dpP0.X = -5
        dpP0.Y = 0
        SeparatePieces(129, dpP0)

        dpP0.X = udtAccess.Width + 3
        dpP0.Y = udtAccess.Height * 1.5
        SeparatePieces(Z, dpP0)

        dpP0.X = udtAccess.Width + 3
        dpP0.Y = 0
        SeparatePieces(W, dpP0)

        dpP0.X = 0
        dpP0.Y = udtAccess.Height * 2 + 3
        SeparatePieces(C, dpP0)

        dpP0.X = 0
        dpP0.Y = udtAccess.Height + 3
        SeparatePieces(SF, dpP0)

        dpP0.X = udtAccess.Width + 3
        dpP0.Y = udtAccess.Height * 2 + 3
        SeparatePieces(P, dpP0)


    End Sub
    ''' <summary>
    ''' Draws a side piece and a centre-and-bottom piece, each as a half against a DrawCF line at x
    ''' = 0. Both have a slightly bowed edge from (Width / 2, Height) to (Width / 2, 0) and a
    ''' slanted edge down to (0, -Width / 2).
    ''' </summary>
    Friend Sub LunchBag()
        'facing
        gActiveCAD.SetLayer(-1, SF)
        gActiveCAD.SetColor(-1, colUSFront)
        dpP0.X = 0 : dpP0.Y = udtAccess.Height + (udtAccess.Width / 2)
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = udtAccess.Height
        dpP2.X = udtAccess.Width / 2 : dpP2.Y = 0
        ' LocatePtArc receives three outline points, (0, Height + Width / 2), (Width / 2, Height)
        ' and (Width / 2, 0), with the distance Width / 4, and returns P0, which anchors the
        ' handle edges drawn next. For Width 10 and Height 12 the points are (0, 17), (5, 12) and
        ' (5, 0) and the distance is 2.5.
        LocatePtArc(dpP0, dpP1, dpP2, udtAccess.Width / 4, P0)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height
        AddLineBP(P0, dpP0)

        ' The side edge bows out by 0.5 at y = 1 near its bottom end. The centre piece below uses
        ' the same three points, so both edges have the same shape.
        dpP1.X = udtAccess.Width / 2 + 0.5 : dpP1.Y = 1
        dpP2.X = udtAccess.Width / 2 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        ' The handle edge leaves P0 almost straight up, through P0 + (0, 0.5), and ends 0.5 to the
        ' right of P0 and Height / 3 above it. A horizontal line then returns to x = 0 at that
        ' height.
        dpP1.X = P0.X
        dpP1.Y = P0.Y + 0.5
        dpP2.X = P0.X + 0.5
        dpP2.Y = P0.Y + udtAccess.Height / 3
        AddArcBP(P0, dpP1, dpP2)

        dpP0.X = P0.X + 0.5
        dpP0.Y = P0.Y + udtAccess.Height / 3
        dpP1.X = 0
        dpP1.Y = P0.Y + udtAccess.Height / 3
        AddLineBP(dpP0, dpP1)

        ' The fold line runs from the top of the handle edge down to the bottom tip at -Width / 2,
        ' covering the full height of the piece.
        dpP0.X = 0
        dpP0.Y = P0.Y + udtAccess.Height / 3
        dpP1.X = 0
        dpP1.Y = -(udtAccess.Width / 2)
        DrawCF(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = -(udtAccess.Width / 2)
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Side"
        DrawText(dpP0, SF)
        dpP0.X = udtAccess.Width / 2
        ' dpP0.Y still holds Height / 2 from the line above, so the Cut Two label lands 0.375
        ' below the piece name.
        dpP0.Y = dpP0.Y - 0.375
        gsPieceName = "Cut Two"
        DrawText(dpP0, SF)

        ' The side piece is moved Width to the right before the centre piece is drawn. Both are
        ' drawn from the same origin, and the centre piece is never moved.
        dpP0.X = udtAccess.Width
        dpP0.Y = 0
        SeparatePieces(SF, dpP0)

        'front
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)
        ' In place of the side piece's handle edges, the centre piece has a straight slant from
        ' (0, Height + Width / 2) to (Width / 2, Height). Its other edges repeat the side piece's.
        dpP0.X = 0 : dpP0.Y = udtAccess.Height + (udtAccess.Width / 2)
        dpP1.X = 0 : dpP1.Y = -(udtAccess.Width / 2)
        DrawCF(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = udtAccess.Height + (udtAccess.Width / 2)
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width / 2 + 0.5 : dpP1.Y = 1
        dpP2.X = udtAccess.Width / 2 : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = -(udtAccess.Width / 2)
        AddLineBP(dpP0, dpP1)
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Center and Bottom"
        DrawText(dpP0, F)
        dpP0.X = udtAccess.Width / 2
        dpP0.Y = dpP0.Y - 0.375
        gsPieceName = "Cut Two"
        DrawText(dpP0, F)
    End Sub

    ''' <summary>
    ''' Draws four pieces: a half body against a fold line, a small six-sided handle, a 24-long bow
    ''' strip with one slanted end, and a 2 by 3.5 knot rectangle. Only the body depends on
    ''' udtAccess; the other three have fixed sizes.
    ''' </summary>
    Friend Sub TieTopBag()
        ' 2____1
        ' \1____3\1   
        ' 3/.4.....\3
        'front
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)
        ' The fold line extends SeamAll beyond the top and bottom edges; for Height 10 and SeamAll
        ' 0.5 it runs from y = 10.5 to y = -0.5. SetMirrorLineXData then tags it by handle.
        dpP0.X = 0 : dpP0.Y = udtAccess.Height + udtSetting.SeamAll
        dpP1.X = 0 : dpP1.Y = -(udtSetting.SeamAll)
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        dpP0.X = 0.25 : dpP0.Y = udtAccess.Height / 2
        ' DrawFoldlineText gets a point 0.25 to the right of the fold, at mid-height.
        DrawFoldlineText(dpP0)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        ' The top edge is passed to SetNumCopiesXData with 1, where other pieces in this module
        ' use 3.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetNumCopiesXData(glEHandle0, 1)

        ' Two X marks sit on the top edge, at Width / 2 - 1 and at Width / 2 * 0.67; for Width 20
        ' they fall at x = 9 and x = 6.7.
        dpP0.X = udtAccess.Width / 2 - 1 : dpP0.Y = udtAccess.Height
        XMarking(dpP0)

        dpP0.X = udtAccess.Width / 2 * 0.67 : dpP0.Y = udtAccess.Height
        XMarking(dpP0)

        ' top short facing
        dpP0.X = udtAccess.Width / 2 : dpP0.Y = 3
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        ' Locate is given the side edge's lower end (Width / 2, 3), then its upper end, and 1.125,
        ' and RightNotch marks the returned point.
        Locate(dpP0, dpP1, 1.125, P10)
        RightNotch(P10)


        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2 - 3 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The corner arc joins the end of the bottom edge at (Width / 2 - 3, 0) to the lower end
        ' of the side at (Width / 2, 3). It passes through a point only 0.25 further along the
        ' bottom, so it leaves the bottom edge nearly level.
        dpP0.X = udtAccess.Width / 2 - 3 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2 - 3 + 0.25 : dpP1.Y = 0
        dpP2.X = udtAccess.Width / 2 : dpP2.Y = 3
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 4 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Bow Top Bag - Bag Body"
        DrawText(dpP0, F)
        ' sub front
        gActiveCAD.SetLayer(-1, SF)
        gActiveCAD.SetColor(-1, colUSFront)
        ' The handle outline is a hexagon. Its bottom and top edges are 2 wide at y = 0 and y = 2,
        ' and both are joined to side points at (-1, 0.5) and (3, 0.5). Four of its edges get a
        ' mark at a point Locate returns for 1.125: an X on the bottom, a circle on the top and
        ' notches on the two upper slanted edges.
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 2 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, 1.125, P10)     '5
        XMarking(P10)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = -1 : dpP1.Y = 0.5
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2 : dpP0.Y = 0
        dpP1.X = 3 : dpP1.Y = 0.5
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 2
        dpP1.X = 2 : dpP1.Y = 2
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, 1.125, P10)
        CircleMarking(P10)

        dpP0.X = 0 : dpP0.Y = 2
        dpP1.X = -1 : dpP1.Y = 0.5
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, 1.125, P10)       '4
        LeftNotch(P10)

        dpP0.X = 2 : dpP0.Y = 2
        dpP1.X = 3 : dpP1.Y = 0.5
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, 1.125, P10)       '3
        RightNotch(P10)

        dpP0.X = 1 : dpP0.Y = 1.75
        dpP1.X = 1 : dpP1.Y = 0.25
        DrawGrainline(dpP0, dpP1)

        dpP0.X = 0.25 : dpP0.Y = 1
        gsPieceName = "Bow Top Bag - Handle"
        DrawText(dpP0, SF)

        gActiveCAD.SetLayer(-1, C)
        gActiveCAD.SetColor(-1, colUCFront)
        ' The bow is 22 along the bottom and 24 along the top and 2 high, with a square left end
        ' and a slanted right end from (22, 0) to (24, 2).
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 22 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 22 : dpP0.Y = 0
        dpP1.X = 24 : dpP1.Y = 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 2
        dpP1.X = 24 : dpP1.Y = 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = 4 : dpP0.Y = 1
        dpP1.X = 20 : dpP1.Y = 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = 2 : dpP0.Y = 1
        gsPieceName = "Bow Top Bag - Bow"
        DrawText(dpP0, C)

        gActiveCAD.SetLayer(-1, W)
        gActiveCAD.SetColor(-1, colUBack)
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 2 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 3.5
        AddLineBP(dpP0, dpP1)

        dpP0.X = 2 : dpP0.Y = 0
        dpP1.X = 2 : dpP1.Y = 3.5
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 3.5
        dpP1.X = 2 : dpP1.Y = 3.5
        AddLineBP(dpP0, dpP1)

        dpP0.X = 1 : dpP0.Y = 3
        dpP1.X = 1 : dpP1.Y = 0.5
        DrawGrainline(dpP0, dpP1)

        dpP0.X = 0.5 : dpP0.Y = 1
        gsPieceName = "Bow Top Bag - Knot"
        DrawText(dpP0, W)

        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(W, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(C, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(SF, colUSFront, True)

        ' The handle moves to (2, -5), the knot to (8, -5) and the bow to (0, -10); the body stays
        ' at the origin.
        dpP0.X = 2
        dpP0.Y = -5
        SeparatePieces(SF, dpP0)

        dpP0.X = 0
        dpP0.Y = -10
        SeparatePieces(C, dpP0)

        dpP0.X = 8
        dpP0.Y = -5
        SeparatePieces(W, dpP0)
    End Sub

    ''' <summary>
    ''' Draws a tapered body whose bottom arc dips 2 below the base, a top facing that ends Height *
    ''' 0.33 down its sides, and a pocket whose top edge lies Height * 0.25 below the top. The
    ''' circle marks placed Height * 0.125 from the bottom of each body side are placed again on the
    ''' pocket at the same points.
    ''' </summary>
    Friend Sub MuffReticule()
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)
        '        -8-9---10---11--16---12---4
        '         1.5---------------------1.5
        '12-0-1_0-_1_1-11
        'default
        'front large
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = 0    '1
        AddLineBP(dpP0, dpP1)
        ' Each sloped side gets two circle marks, one Height * 0.125 from each end. The first
        ' Locate call is given the top end first and the second the bottom end first; for Height
        ' 16 both offsets are 2.
        Locate(dpP0, dpP1, udtAccess.Height * 0.125, P2)      '8
        Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)      '12
        SmallCircleMarking(P2)
        SmallCircleMarking(P3)

        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        RectangleMarking(dpP0)
        RectangleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        Locate(dpP0, dpP1, udtAccess.Height * 0.125, P2)      '9
        Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)      '11
        SmallCircleMarking(P2)
        SmallCircleMarking(P3)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = -2
        dpP2.X = udtAccess.Width : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 1
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = -1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Muff Reticule"
        DrawStyleText(dpP0, F)
        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gActiveCAD.SetLayer(-1, SF)
        gActiveCAD.SetColor(-1, colUSFront)
        'large facing
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = 0                         '1
        ' Both facing sides call Locate with the top end first and Height * 0.33. The arc from P0
        ' to P1 dips 2 below P0.Y at mid-width, the same dip as the body's bottom arc.
        Locate(dpP0, dpP1, udtAccess.Height * 0.33, P0)  '2
        AddLineBP(dpP0, P0)

        dpP0.X = udtAccess.Width - 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 1.5 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)
        RectangleMarking(dpP0)
        RectangleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height
        Locate(dpP1, dpP0, udtAccess.Height * 0.33, P1) '3
        AddLineBP(P1, dpP1)

        dpP1.X = udtAccess.Width / 2 : dpP1.Y = P0.Y - 2  '4
        AddArcBP(P0, dpP1, P1)

        dpP0.X = udtAccess.Width / 3 : dpP0.Y = udtAccess.Height - 0.5
        ' The grainline ends 1 above P0.Y, so its length follows the facing's computed depth when
        ' Height changes.
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = P0.Y - 1
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height - 2
        gsPieceName = "Muff Reticule"
        DrawText(dpP0, SF)

        ''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''''
        gActiveCAD.SetLayer(-1, C)
        gActiveCAD.SetColor(-1, colUCFront)
        'add small facing
        dpP0.X = 1.5 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = 0                             '1
        ' On the left side, P2 is the pocket's top corner, Height * 0.25 from the top, and P3 is a
        ' circle mark Height * 0.125 from the bottom, from the same call as the body's lower left
        ' mark. The circle is drawn before P3 is reused for the right top corner, so this order
        ' must stay.
        Locate(dpP0, dpP1, udtAccess.Height * 0.25, P2)     '6
        Locate(dpP1, dpP0, udtAccess.Height * 0.125, P3)    '7
        SmallCircleMarking(P3)
        AddLineBP(P2, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        ' The left pocket edge is passed to SetDoNotCopyXData, as the disposal cover's left edge
        ' is.
        SetDoNotCopyXData(glEHandle0)

        dpP0.X = udtAccess.Width : dpP0.Y = 0 '2
        dpP1.X = udtAccess.Width - 1.5 : dpP1.Y = udtAccess.Height   '3
        ' P4 repeats the body's lower right mark at Height * 0.125 from the bottom. P3 now becomes
        ' the right top corner, Height * 0.25 below the top, and the edge from P2 to P3 closes the
        ' pocket.
        Locate(dpP0, dpP1, udtAccess.Height * 0.125, P4)     '14
        Locate(dpP1, dpP0, udtAccess.Height * 0.25, P3)      '13
        SmallCircleMarking(P4)
        AddLineBP(dpP0, P3)
        AddLineBP(P2, P3)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = udtAccess.Width / 2 : dpP1.Y = -2
        dpP2.X = udtAccess.Width : dpP2.Y = 0
        AddArcBP(dpP0, dpP1, dpP2)

        ' The grainline starts 1 below the pocket's top corner height P2.Y and ends at -1, above
        ' the lowest point of the bottom arc at -2.
        dpP0.X = udtAccess.Width / 3 : dpP0.Y = P2.Y - 1
        dpP1.X = udtAccess.Width / 3 : dpP1.Y = -1             '5
        DrawGrainline(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Muff Reticule - Pocket"
        DrawText(dpP0, C)

        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(C, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(SF, colUSFront, True)

        ' The facing moves up by Height + 3 and the pocket moves right by Width + 3; for Height 16
        ' and Width 12 that is y = 19 and x = 15.
        dpP0.X = 0
        dpP0.Y = udtAccess.Height + 3
        SeparatePieces(SF, dpP0)

        dpP0.X = udtAccess.Width + 3
        dpP0.Y = 0
        SeparatePieces(C, dpP0)

    End Sub

    ''' <summary>
    ''' Draws four pieces. The body is Height * 2 + Depth tall, and its sides step inward by Depth /
    ''' 2 between y = Height and Height + Depth. The others are a flap Height * 0.75 + Depth tall, a
    ''' fixed 26 by 2 strap and a 1 by 3 belt loop. For Width 8, Height 5 and Depth 2 the body is 8
    ''' by 12 with 1-wide steps from y = 5 to 7.
    ''' </summary>
    Friend Sub CameraCase()
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)

        'draw front
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height + udtAccess.Depth
        dpP1.X = 0 : dpP1.Y = udtAccess.Height * 2 + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Depth / 2 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Depth / 2 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth / 2 : dpP1.Y = udtAccess.Height + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height + udtAccess.Depth
        dpP1.X = udtAccess.Depth / 2 : dpP1.Y = udtAccess.Height + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height * 2 + udtAccess.Depth
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height * 2 + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        ' dpP0 and dpP1 still hold the two top corners from the line just drawn, so these circle
        ' marks land on those corners.
        CircleMarking(dpP0)
        CircleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height * 2 + udtAccess.Depth
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width - udtAccess.Depth / 2 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width - udtAccess.Depth / 2 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width - udtAccess.Depth / 2 : dpP1.Y = udtAccess.Height + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height + udtAccess.Depth
        dpP1.X = udtAccess.Width - udtAccess.Depth / 2 : dpP1.Y = udtAccess.Height + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The line across the stepped band at Height + Depth / 2 is drawn in colSloper with
        ' ltCenter. Colour and linetype are set back to colUFront and ltByLayer right after, so
        ' the remaining edges of this piece are drawn in those.
        gActiveCAD.SetColor(-1, colSloper)
        gActiveCAD.SetLineType(-1, ltCenter)
        dpP0.X = udtAccess.Width - udtAccess.Depth / 2 : dpP0.Y = udtAccess.Height + udtAccess.Depth / 2
        dpP1.X = udtAccess.Depth / 2 : dpP1.Y = udtAccess.Height + udtAccess.Depth / 2
        AddLineBP(dpP0, dpP1)
        gActiveCAD.SetColor(-1, colUFront)
        gActiveCAD.SetLineType(-1, ltByLayer)

        dpP0.X = udtAccess.Width / 4 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Camera Case"
        DrawStyleText(dpP0, F)

        ' front lining
        gActiveCAD.SetLayer(-1, SF)
        gActiveCAD.SetColor(-1, colUSFront)
        dpP0.X = 0 : dpP0.Y = 0
        ' The flap is Width wide and Height * 0.75 + Depth tall, with circle marks at both top
        ' corners; for Height 5 and Depth 2 its top is at y = 5.75.
        dpP1.X = 0 : dpP1.Y = udtAccess.Height * 0.75 + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height * 0.75 + udtAccess.Depth
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height * 0.75 + udtAccess.Depth
        AddLineBP(dpP0, dpP1)
        CircleMarking(dpP0)
        CircleMarking(dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height * 0.75 + udtAccess.Depth
        dpP1.X = udtAccess.Width : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width * 0.25 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Camera Case Flap"
        DrawText(dpP0, SF)

        gActiveCAD.SetLayer(-1, S)
        gActiveCAD.SetColor(-1, colStraps)
        dpP0.X = 0 : dpP0.Y = -1
        dpP1.X = 0 : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = -1
        dpP1.X = 26 : dpP1.Y = -1
        AddLineBP(dpP0, dpP1)

        dpP0.X = 26 : dpP0.Y = -1
        dpP1.X = 26 : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)

        dpP0.X = 26 : dpP0.Y = -3
        dpP1.X = 0 : dpP1.Y = -3
        AddLineBP(dpP0, dpP1)
        dpP0.X = 13 : dpP0.Y = -2
        gsPieceName = "Strap"
        DrawText(dpP0, S)

        gActiveCAD.SetLayer(-1, C)
        gActiveCAD.SetColor(-1, colUCFront)
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 3
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0 : dpP0.Y = 3
        dpP1.X = 1 : dpP1.Y = 3
        AddLineBP(dpP0, dpP1)
        dpP0.X = 1 : dpP0.Y = 3
        dpP1.X = 1 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 1 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 0.125 : dpP0.Y = 1.5
        gsPieceName = "Belt Loop"
        DrawText(dpP0, C)

        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(SF, colUSFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(S, colStraps, True)
        If udtSetting.SeamAll > 0 Then AddSeams(C, colUCFront, True)

        ' The flap moves to x = Width * 1.5, the strap down by Depth, and the belt loop to (Width
        ' * 1.5, Height * 1.5). For Width 8, Height 5 and Depth 2 those are x = 12, y = -2 and
        ' (12, 7.5).
        dpP0.X = udtAccess.Width * 1.5 : dpP0.Y = 0
        SeparatePieces(SF, dpP0)

        dpP0.X = 0 : dpP0.Y = -(udtAccess.Depth * 1)
        SeparatePieces(S, dpP0)

        dpP0.X = udtAccess.Width * 1.5 : dpP0.Y = udtAccess.Height * 1.5
        SeparatePieces(C, dpP0)

    End Sub

    ''' <summary>
    ''' Draws the same stepped body as CameraCase with a centred OpenWidth by OpenHeight window in
    ''' its lower half, a facing made of that window outline alone, and an armband strip Circum / 2
    ''' + 2 long and Height high.
    ''' </summary>
    Friend Sub ArmbandCase()
        gActiveCAD.SetLayer(-1, F)
        gActiveCAD.SetColor(-1, colUFront)

        'draw front
        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height + udtAccess.Depth
        dpP1.X = 0 : dpP1.Y = udtAccess.Height * 2 + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Depth / 2 : dpP0.Y = udtAccess.Height
        dpP1.X = 0 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Depth / 2 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Depth / 2 : dpP1.Y = udtAccess.Height + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height + udtAccess.Depth
        dpP1.X = udtAccess.Depth / 2 : dpP1.Y = udtAccess.Height + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height * 2 + udtAccess.Depth
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height * 2 + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height * 2 + udtAccess.Depth
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width - udtAccess.Depth / 2 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width - udtAccess.Depth / 2 : dpP0.Y = udtAccess.Height
        dpP1.X = udtAccess.Width - udtAccess.Depth / 2 : dpP1.Y = udtAccess.Height + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = udtAccess.Height + udtAccess.Depth
        dpP1.X = udtAccess.Width - udtAccess.Depth / 2 : dpP1.Y = udtAccess.Height + udtAccess.Depth
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetLineType(-1, ltByLayer)
        ' The window corners are the centre point (Width / 2, Height / 2) minus and plus half of
        ' OpenWidth and OpenHeight. For Width 10, Height 8, OpenWidth 6 and OpenHeight 4 they are
        ' (2, 2) and (8, 6).
        dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2 : dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
        dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2 : dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2 : dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
        dpP1.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2 : dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2 : dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
        dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2 : dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2 : dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
        dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2 : dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
        AddLineBP(dpP0, dpP1)

        gActiveCAD.SetColor(-1, colUFront)
        gActiveCAD.SetLineType(-1, ltByLayer)
        ' The centre line across the stepped band is drawn with ltCenter, and ltByLayer is set
        ' again right after it.
        gActiveCAD.SetLineType(-1, ltCenter)
        dpP0.X = udtAccess.Width - udtAccess.Depth / 2 : dpP0.Y = udtAccess.Height + udtAccess.Depth / 2
        dpP1.X = udtAccess.Depth / 2 : dpP1.Y = udtAccess.Height + udtAccess.Depth / 2
        AddLineBP(dpP0, dpP1)
        gActiveCAD.SetColor(-1, colUFront)
        gActiveCAD.SetLineType(-1, ltByLayer)


        dpP0.X = udtAccess.Width / 4 : dpP0.Y = udtAccess.Height / 2
        gsPieceName = "Armband Case"
        DrawText(dpP0, F)

        ' front lining
        gActiveCAD.SetLayer(-1, SF)
        gActiveCAD.SetColor(-1, colUSFront)
        ' The facing repeats the body's window coordinates expression by expression. A change to
        ' one copy has to be made to the other to keep both windows the same.
        dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2 : dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
        dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2 : dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2 : dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
        dpP1.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2 : dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 2 : dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
        dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2 : dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2 : dpP0.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2
        dpP1.X = udtAccess.Width / 2 + udtAccess.OpenWidth / 2 : dpP1.Y = udtAccess.Height / 2 - udtAccess.OpenHeight / 2 + udtAccess.OpenHeight
        AddLineBP(dpP0, dpP1)

        dpP0.X = udtAccess.Width / 2 - udtAccess.OpenWidth / 3 : dpP0.Y = 1.5
        gsPieceName = "Facing"
        DrawText(dpP0, SF)

        gActiveCAD.SetLayer(-1, C)
        gActiveCAD.SetColor(-1, colUCFront)
        Dim dWidth As Double = 2
        Dim dLength As Double = 0
        ' dLength adds dWidth (2) to half of Circum, so Circum 14 gives a strip 9 long; the
        ' strip's height is Height.
        dLength = udtAccess.Circum / 2 + dWidth

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 0 : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = udtAccess.Height
        dpP1.X = dLength : dpP1.Y = udtAccess.Height
        AddLineBP(dpP0, dpP1)

        dpP0.X = dLength : dpP0.Y = udtAccess.Height
        dpP1.X = dLength : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = dLength : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' The marked line runs the full strip length at half its height.
        dpP0.X = 0 : dpP0.Y = udtAccess.Height / 2
        dpP1.X = dLength : dpP1.Y = udtAccess.Height / 2
        DrawMarkings(dpP0, dpP1)

        dpP0.X = 1 : dpP0.Y = 1.5
        gsPieceName = "Armband"
        DrawText(dpP0, C)


        If udtSetting.SeamAll > 0 Then AddSeams(F, colUFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(C, colUCFront, True)
        If udtSetting.SeamAll > 0 Then AddSeams(SF, colUSFront, True)

        ' The armband goes to (Width * 1.5, Height * 1.5) and the facing to (Width * 1.5, 0); the
        ' body stays at the origin.
        dpP0.X = udtAccess.Width * 1.5 : dpP0.Y = udtAccess.Height * 1.5
        SeparatePieces(C, dpP0)

        dpP0.X = udtAccess.Width * 1.5 : dpP0.Y = 0
        SeparatePieces(SF, dpP0)
    End Sub
End Module
