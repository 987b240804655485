' Draws the alternative front neckline shapes for the bodice, one routine per style, each building
' its outline from straight segments passed to AddLineBP and arcs passed to AddArcBP. Every
' routine first fills the module-level CfNeckPt with GetCfNeckPoint, then places its shape points
' as offsets from that point, from the stored gdpFNeckPt or from udtMeas.Cf, moved by
' udtSetting.FNeckWidth, FNeckHeight and FNeckDepth. Results that later drawing reads are written
' to gdFNeckLength, gdpFNeckPt and gdpCfWaistPt. Styles that open down the centre front pick
' between a plain line and DrawCF plus a triangle button extension from udtStyle.UClosure, and
' several styles mirror their points by negating X when giFBodySide is 1.
Imports System.Math
Imports DevExpress.LookAndFeel
Imports CyriLia.modStructures
Imports CyriLia.modCalculations
Imports CyriLia.modFunctionCalls
Imports CyriLia.modGlobals
Imports CyriLia.modEnumeratedTypes
Imports CyriLia.modDimensions
Imports CyriLia.modFlatPatternTranslations
Imports CyriLia.modNecklineCalculations
Imports CyriLia.modMarkings

Module modNecklineFrontStyles

    ''' <summary>
    ''' Scratch points shared by all the routines; each routine sets, or receives from a
    ''' Locate-style call, every one of these it reads before reading it, so no value is carried
    ''' from one call to the next.
    ''' </summary>
    Private dpP0 As New Point2d, dpP1 As New Point2d, dpP2 As New Point2d

    Private P0 As New Point2d, P1 As New Point2d, P2 As New Point2d, P3 As New Point2d

    Private BustAdj As Double

    ''' <summary>
    ''' Top of a shaped opening on the centre-front line, placed below CfNeckPt by the styles that
    ''' cut down the front.
    ''' </summary>
    Private CenterTop As New Point2d

    ''' <summary>
    ''' Only the double-pointed style uses this; it is the inner point where the second point turns
    ''' back toward the centre front.
    ''' </summary>
    Private CenterBottom As New Point2d

    Private FNeckPt As New Point2d

    Private FExtension As Double

    Private BExtension As Double

    ''' <summary>
    ''' Holds whichever length the current routine needs next: a horizontal span, a chord or an arc
    ''' length, always assigned just before it is read.
    ''' </summary>
    Private LegLength As Double

    Private CfNeckPt As New Point2d

    ''' <summary>
    ''' Lower end of a centre-front opening; every routine that sets it also copies it into
    ''' gdpCfWaistPt.
    ''' </summary>
    Private CfWaistPt As New Point2d

    ''' <summary>
    ''' Draws a bell as three arcs joined end to end: FNeckPt up to P0, P0 down to dpP0, and dpP0 to
    ''' CfNeckPt. With FNeckWidth and FNeckHeight at 0, P0 sits 0.5 toward +X of the stored
    ''' gdpFNeckPt and 2 above CfNeckPt, so the bell rises above the centre-front neck level before
    ''' the last two arcs bring it back down.
    ''' </summary>
    Friend Sub DrawFrontBellNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)

        ' P0 is placed from the global gdpFNeckPt, while the first arc starts at the FNeckPt
        ' argument, so the bell's width follows the stored point.
        P0.X = gdpFNeckPt.X + 0.5 - udtSetting.FNeckWidth
        P0.Y = CfNeckPt.Y + 2 + udtSetting.FNeckHeight
        dpP1.X = gdpFNeckPt.X + 0.625 - udtSetting.FNeckWidth
        dpP1.Y = P0.Y + 1
        AddArcBP(FNeckPt, dpP1, P0)
        ' dpP0 is 0.5 toward -X of and 1 above CfNeckPt; the middle arc's guide point sits a
        ' further 0.5 toward -X at that same height.
        dpP0.X = CfNeckPt.X - 0.5
        dpP0.Y = CfNeckPt.Y + 1
        dpP1.X = CfNeckPt.X - 1
        dpP1.Y = dpP0.Y
        AddArcBP(dpP0, dpP1, P0)
        dpP1.X = CfNeckPt.X - 0.25
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, dpP0)
    End Sub

    ''' <summary>
    ''' Draws two points with four straight lines: FNeckPt to CenterTop, CenterTop back to dpP1,
    ''' dpP1 down to CenterBottom, and CenterBottom across to CfWaistPt on the centre-front line.
    ''' With width and height 0 and FNeckDepth 6, CenterTop is 1 toward -X of gdpFNeckPt at
    ''' CfNeckPt's height, CenterBottom is 1 toward +X of CenterTop and 3 lower, and CfWaistPt is at
    ''' CfNeckPt.X on that lower level.
    ''' </summary>
    Friend Sub DrawFrontDoublePointedNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        CenterTop.X = gdpFNeckPt.X - 1 - udtSetting.FNeckWidth
        CenterTop.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CenterTop.Y
        CenterBottom.X = CenterTop.X + 1
        ' Only half of FNeckDepth is used, so the opening ends halfway down the set depth.
        CenterBottom.Y = CenterTop.Y - (udtSetting.FNeckDepth / 2)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterBottom.Y
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        AddLineBP(FNeckPt, CenterTop)
        AddLineBP(dpP1, CenterTop)
        AddLineBP(dpP1, CenterBottom)
        AddLineBP(CfWaistPt, CenterBottom)
    End Sub

    ''' <summary>
    ''' Draws a heart-shaped opening with fixed sizes rather than depth settings: CenterTop is 3
    ''' below CfNeckPt, CfWaistPt 9 below it and dpCenterBottom midway between them at 6 below. The
    ''' neck itself is an arc from CfNeckPt to FNeckPt whose length becomes gdFNeckLength; the lobe
    ''' is an arc from CenterTop to P2, 3 toward -X at dpCenterBottom's level, closed by a straight
    ''' line from P2 back to CfWaistPt.
    ''' </summary>
    Friend Sub DrawFrontHeartNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)

        Const dPsize As Double = 3
        Dim dpCenterBottom As New Point2d

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)
        CenterTop.X = CfNeckPt.X
        CenterTop.Y = CfNeckPt.Y - 3
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - 6
        LocateMid(CenterTop, CfWaistPt, dpCenterBottom)
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        ' UClosure 0 or 4 draws a plain centre-front line; any other value draws it with DrawCF
        ' and later adds the triangle button extension, and the two Select blocks test the same
        ' values so a closure gets both or neither.
        Select Case udtStyle.UClosure
            Case 0, 4
                AddLineBP(CfNeckPt, CenterTop)
            Case Else
                DrawCF(CfNeckPt, CenterTop)
        End Select
        ' P1 is the lobe arc's guide point, 0.25 toward -X of the centre line and 0.25 above
        ' CenterTop.
        P1.X = CfNeckPt.X - 0.25
        P1.Y = CenterTop.Y + 0.25
        P2.X = CfNeckPt.X - dPsize
        P2.Y = dpCenterBottom.Y
        AddArcBP(CenterTop, P1, P2)
        AddLineBP(CfWaistPt, P2)
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select


    End Sub

    ''' <summary>
    ''' Draws a triangular opening: the centre-front line runs down to CenterTop, a straight edge
    ''' goes 3 toward -X to P1, and a second edge returns to CfWaistPt on the centre line FNeckDepth
    ''' lower. Its top is placed from udtMeas.Cf, not from CfNeckPt.
    ''' </summary>
    Friend Sub DrawFrontInvertedTriangleNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpMidNeckline As New Point2d, dpMidCFNeck As New Point2d
        Const dSpacing As Double = 3
        Const dAdj As Double = 0

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        CenterTop.X = CfNeckPt.X
        ' Example: with Cf 15, BustAdj 0 and ButtonWidth 0.5, CenterTop.Y is 15 - 0.5 - 1.5 = 13,
        ' and with FNeckDepth 4 CfWaistPt.Y is 9.
        CenterTop.Y = udtMeas.Cf - 0.5 + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        ' The neck arc uses a guide 0.5 toward -X of CfNeckPt on its level; its length becomes
        ' gdFNeckLength.
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
                AddLineBP(CfNeckPt, CenterTop)
            Case Else ' add triangle neck extension to CF 
                DrawCF(CfNeckPt, CenterTop)
        End Select
        P1.X = CfNeckPt.X - dSpacing
        P1.Y = CenterTop.Y
        AddLineBP(CenterTop, P1)
        AddLineBP(CfWaistPt, P1)
        
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select
    End Sub

    ''' <summary>
    ''' Draws a square neck with a notch: a line from FNeckPt to corner dpV, a line across to
    ''' dpMid2, and a line back to CfNeckPt.
    ''' </summary>
    Friend Sub DrawFrontNotchedSquareNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpMid2 As New Point2d, dpV As New Point2d
        Dim dWidth As Double = 2 + udtSetting.FNeckWidth
        Dim dDepth As Double = 3 + udtSetting.FNeckHeight

        GetCfNeckPoint(CfNeckPt)
        ' dpV starts 1 toward +X of gdpFNeckPt at CfNeckPt's height plus FNeckHeight.
        dpV.X = gdpFNeckPt.X + 1 + udtSetting.FNeckWidth
        dpV.Y = CfNeckPt.Y + udtSetting.FNeckHeight
        ' dpV is both start and result here: it is moved dDepth along its line toward FNeckPt.
        Locate(dpV, FNeckPt, dDepth, dpV)
        dpP0.X = CfNeckPt.X
        dpP0.Y = dpV.Y
        ' LegLength is the horizontal span from the centre line to dpV; dpMid2 goes half of it
        ' toward -X of CfNeckPt at dpV's level, so a span of 4 puts dpMid2 2 from the centre line.
        LegLength = LINELENGTH(dpP0, dpV)
        dpMid2.X = CfNeckPt.X - (LegLength / 2)
        dpMid2.Y = dpV.Y

        ' For the mirrored side the corner is rebuilt from -FNeckPt.X and only two lines are
        ' drawn, then the routine returns, leaving gdFNeckLength and gdpFNeckPt as they were.
        Select Case giFBodySide
            Case 1
                dpP0.X = -FNeckPt.X
                dpP0.Y = FNeckPt.Y
                dpV.X = -FNeckPt.X - 1 - udtSetting.FNeckWidth
                dpV.Y = CfNeckPt.Y + udtSetting.FNeckHeight
                AddLineBP(dpP0, dpV)
                AddLineBP(CfNeckPt, dpV)
                Exit Sub
        End Select

        AddLineBP(FNeckPt, dpV)
        ' Only the first segment, FNeckPt to the corner, is counted in gdFNeckLength.
        gdFNeckLength = LINELENGTH(FNeckPt, dpV)
        AddLineBP(dpV, dpMid2)
        AddLineBP(CfNeckPt, dpMid2)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub

    ''' <summary>
    ''' Draws a V notch partway along the straight neck line: FNeckPt to dpMid1, in to the notch
    ''' point dpV, out to dpMid2, then to dpOffset and CfNeckPt.
    ''' </summary>
    Friend Sub DrawFrontNotchedVeeNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpMid As New Point2d, dpMid1 As New Point2d, dpMid2 As New Point2d, dpV As New Point2d
        Dim dDepth As Double = 1 + udtSetting.FNeckHeight
        Dim dWidth As Double = 2 + udtSetting.FNeckWidth
        Dim dpOffset As New Point2d

        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        ' P0 is the midpoint of the chord from FNeckPt to CfNeckPt; dpMid1 and dpMid2 sit dDepth/2
        ' either side of it along that chord, so with FNeckHeight 0 the notch mouth is 1 wide.
        LocateMid(FNeckPt, CfNeckPt, P0)  ' halfway between FNP and CF neck lines
        Locate(P0, CfNeckPt, dWidth, dpV)  ' point shifted out to left for 
        ' dpV is first dWidth along the chord from P0, then replaced by the point dWidth from P0
        ' at -gdRAngle to that line, which sets the notch's point off the chord.
        LinePt(P0, dpV, dWidth, -gdRAngle, dpV) 'cf inward adjustment 
        Locate(P0, FNeckPt, dDepth / 2, dpMid1)
        Locate(P0, CfNeckPt, dDepth / 2, dpMid2)
        dpOffset.X = CfNeckPt.X - 0.5
        dpOffset.Y = CfNeckPt.Y

        ' When giFBodySide is 1 all points except CfNeckPt have their X negated, mirroring the
        ' notch for the other side.
        Select Case giFBodySide
            Case 1
                FNeckPt.X = -FNeckPt.X
                dpMid1.X = -dpMid1.X
                dpMid2.X = -dpMid2.X
                dpV.X = -dpV.X
                dpOffset.X = -dpOffset.X
        End Select

        AddLineBP(FNeckPt, dpMid1)
        AddLineBP(dpMid1, dpV)
        AddLineBP(dpMid2, dpV)
        AddLineBP(dpMid2, dpOffset)
        AddLineBP(dpOffset, CfNeckPt)
        ' gdFNeckLength is the straight chord from CfNeckPt to FNeckPt, not the length of the five
        ' drawn segments.
        gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub

    ''' <summary>
    ''' Draws a rectangular opening below the neck: the centre-front line down to CenterTop, across
    ''' to P1, down to P2, and back to CfWaistPt.
    ''' </summary>
    Friend Sub DrawFrontOpenSquareNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        'draws square necklines 
        Dim dpCenterMidNeckline As New Point2d
        Dim dWidth As Double = 4 + udtSetting.FNeckWidth

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        CenterTop.X = CfNeckPt.X
        ' CenterTop drops ButtonWidth + 1 below CfNeckPt (with BustAdj 0), and CfWaistPt is
        ' FNeckDepth below that.
        CenterTop.Y = CfNeckPt.Y + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        LocateMid(CenterTop, CfWaistPt, dpCenterMidNeckline)
        ' The sides sit half of dWidth toward -X; with FNeckWidth 0 that is 2, so an FNeckDepth of
        ' 5 gives a 2 by 5 rectangle.
        P1.X = CfNeckPt.X - (dWidth / 2)
        P1.Y = CenterTop.Y
        P2.X = CfNeckPt.X - (dWidth / 2)
        P2.Y = CfWaistPt.Y
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
                AddLineBP(CfNeckPt, CenterTop)
            Case Else ' add triangle neck extension to CF 
                DrawCF(CfNeckPt, CenterTop)
        End Select
        AddLineBP(CenterTop, P1)
        AddLineBP(P1, P2)
        AddLineBP(CfWaistPt, P2)
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select
    End Sub

    ''' <summary>
    ''' Draws an oval opening as two arcs meeting at dpWaist, one from dpCenterTop and one from
    ''' dpCenterBottom. With ButtonWidth 0.5 and FNeckDepth 4, the top is 1.5 below CfNeckPt, the
    ''' bottom 5.5 below, and dpWaist is 4 toward -X and 3.5 below, halfway down the oval.
    ''' </summary>
    Friend Sub DrawFrontOvalNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpCenterBottom As New Point2d, dpWaist As New Point2d, dpCenterTop As New Point2d
        Dim dNeckDepth As Double
        dNeckDepth = udtSetting.FNeckDepth

        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        dpCenterTop.X = CfNeckPt.X
        dpCenterTop.Y = CfNeckPt.Y - (udtSetting.ButtonWidth + 1)
        dpCenterBottom.X = CfNeckPt.X
        dpCenterBottom.Y = dpCenterTop.Y - dNeckDepth
        dpWaist.X = CfNeckPt.X - dNeckDepth
        dpWaist.Y = dpCenterTop.Y - (dNeckDepth / 2)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = dpCenterBottom.Y
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
                AddLineBP(CfNeckPt, dpCenterTop)
            Case Else ' add triangle neck extension to CF 
                DrawCF(CfNeckPt, dpCenterTop)
        End Select
        ' dpP1 is reset before each arc, so every arc gets its own guide 0.5 toward -X of its
        ' start.
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = dpCenterTop.Y
        AddArcBP(dpCenterTop, dpP1, dpWaist)
        dpP1.X = dpCenterBottom.X - 0.5
        dpP1.Y = dpCenterBottom.Y
        AddArcBP(dpCenterBottom, dpP1, dpWaist)
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select

    End Sub

    ''' <summary>
    ''' Draws a petal below the neck: the neck arc is redrawn from 1 unit along it (dpP4) to
    ''' FNeckPt, two arcs from dpP4 and dpP3 meet at the tip P2, and a last arc joins CfWaistPt to
    ''' dpP3.
    ''' </summary>
    Friend Sub DrawFrontPetalNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        'draws petal neckline
        Dim dpP3 As New Point2d, dpP4 As New Point2d
        Dim dpMid As New Point2d
        Const dAdj As Double = 3

        ' ULength 0, 1 or 3 sets FrontFinLength to 0, so CfWaistPt lands halfway between CfNeckPt
        ' and Y = 0: a neck at Y 16 gives CfWaistPt.Y 8, and dpMid, a quarter of that 8 below the
        ' neck, is at Y 14.
        Select Case udtStyle.ULength
            Case 0, 1, 3
                FrontFinLength = 0
            Case Else
        End Select
        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        LegLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        ' dpP4 and P1 are 1 and 1.25 along the neck arc from CfNeckPt, so the first unit of
        ' neckline at the centre front is left for the petal.
        LocatePtArc(CfNeckPt, dpP1, FNeckPt, 1, dpP4)
        LocatePtArc(CfNeckPt, dpP1, FNeckPt, 1.25, P1)
        ' The length runs along the drawn arc from dpP4 through P1 to FNeckPt.
        gdFNeckLength = LENGTHOFARC(dpP4, P1, FNeckPt)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = FrontFinLength
        LocateMid(CfNeckPt, CfWaistPt, CfWaistPt)
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        LegLength = LINELENGTH(CfNeckPt, CfWaistPt)
        Locate(CfNeckPt, CfWaistPt, LegLength / 4, dpMid)
        dpP3.X = CfNeckPt.X - 0.25
        dpP3.Y = dpMid.Y
        LocateMid(dpP4, dpP3, P0)
        ' P2 is first dAdj along P0 to dpP4, then replaced by the point dAdj from P0 at gdRAngle
        ' to that line, giving the petal's tip.
        Locate(P0, dpP4, dAdj, P2)
        LinePt(P0, P2, dAdj, gdRAngle, P2)
        AddArcBP(dpP4, P1, FNeckPt)
        dpP1.X = CfWaistPt.X - 0.25
        dpP1.Y = CfWaistPt.Y + 0.25
        AddArcBP(CfWaistPt, dpP1, dpP3)
        dpP1.X = dpP4.X - 1
        dpP1.Y = dpP4.Y - 0.25
        AddArcBP(dpP4, dpP1, P2)
        dpP1.X = dpP3.X - 1
        dpP1.Y = dpP3.Y - 0.25
        AddArcBP(dpP3, dpP1, P2)
    End Sub

    ''' <summary>
    ''' Draws a single point: straight lines from FNeckPt and from CfNeckPt meet at dpP1, which with
    ''' width and height 0 is 0.5 toward -X of gdpFNeckPt and 1 above CfNeckPt; no neck length is
    ''' recorded.
    ''' </summary>
    Friend Sub DrawFrontPointedNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        dpP1.X = gdpFNeckPt.X - 0.5 + udtSetting.FNeckWidth
        dpP1.Y = CfNeckPt.Y + 1 + udtSetting.FNeckHeight
        AddLineBP(FNeckPt, dpP1)
        AddLineBP(CfNeckPt, dpP1)
    End Sub

    ''' <summary>
    ''' Draws a pointed sweetheart: straight lines FNeckPt to dpMid to the bump point dpP4 to dpP3,
    ''' then an arc from dpP3 to the centre-front neck point.
    ''' </summary>
    Friend Sub DrawFrontPointedSweetheartNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpCfNeck As New Point2d, dpP3 As New Point2d, dpP4 As New Point2d, dpMid As New Point2d
        Const dExtend As Double = 1.5

        GetCfNeckPoint(dpCfNeck)
        dpP3.X = gdpFNeckPt.X + 0.5 + udtSetting.FNeckWidth
        ' dpP3's height comes from udtMeas.Cf: with Cf 15, FNeckDepth 4 and FNeckHeight 0 it is
        ' 13.
        dpP3.Y = udtMeas.Cf - udtSetting.FNeckDepth + 2 + udtSetting.FNeckHeight
        LocateMid(dpP3, FNeckPt, dpMid)
        ' dpP4 starts three quarters of the way from FNeckPt to dpP3, then moves 1.5 toward +X and
        ' 0.5 up to form the bump.
        LocateMid(dpMid, dpP3, dpP4)
        dpP4.X = dpP4.X + dExtend
        dpP4.Y = dpP4.Y + 0.5
        P1.X = dpP3.X + 0.25
        P1.Y = dpP3.Y

        Select Case giFBodySide
            Case 1
                FNeckPt.X = -FNeckPt.X
                dpP3.X = -dpP3.X
                dpMid.X = -dpMid.X
                dpP4.X = -dpP4.X
                ' After negation P1 is set 0.25 toward -X of the mirrored dpP3, which is the
                ' mirror of its first position 0.25 toward +X.
                P1.X = dpP3.X - 0.25
        End Select
        AddLineBP(FNeckPt, dpMid)
        AddLineBP(dpMid, dpP4)
        AddLineBP(dpP4, dpP3)
        AddArcBP(dpP3, P1, dpCfNeck)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub

    ''' <summary>
    ''' Draws a point as two straight lines, FNeckPt to dpOffset and dpOffset to CfNeckPt, with
    ''' dpOffset dWidth toward +X of FNeckPt and dDepth below CfNeckPt: 1 and 2 with the settings at
    ''' 0.
    ''' </summary>
    Friend Sub DrawFrontPointedUpNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpOffset As New Point2d
        Dim dDepth As Double = 2 + udtSetting.FNeckHeight
        Dim dWidth As Double = 1 + udtSetting.FNeckWidth

        GetCfNeckPoint(CfNeckPt)
        dpOffset.X = FNeckPt.X + dWidth
        dpOffset.Y = CfNeckPt.Y - dDepth
        ' The mirrored branch draws from -FNeckPt.X and returns early, so gdFNeckLength and
        ' gdpFNeckPt keep their earlier values.
        Select Case giFBodySide
            Case 1
                dpP0.X = -FNeckPt.X
                dpP0.Y = FNeckPt.Y
                dpOffset.X = -dpOffset.X
                AddLineBP(dpP0, dpOffset)
                AddLineBP(dpOffset, CfNeckPt)
                Exit Sub
        End Select
        AddLineBP(FNeckPt, dpOffset)
        AddLineBP(dpOffset, CfNeckPt)
        ' gdFNeckLength is the chord from CfNeckPt to FNeckPt, not the two drawn lines.
        gdFNeckLength = LINELENGTH(CfNeckPt, FNeckPt)
        gdpFNeckPt.X = FNeckPt.X
        gdpFNeckPt.Y = FNeckPt.Y
    End Sub

    ''' <summary>
    ''' Draws the open-square opening with its two outer corners rounded by unit-sized arcs.
    ''' </summary>
    Friend Sub DrawFrontRoundedSquareNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpMidSquareNeckline As New Point2d
        dim dWidth As Double=4 + udtSetting.FNeckWidth

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case udtStyle.ULength
            Case 0, 1, 3
                FrontFinLength = 0
            Case Else
        End Select

        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        CenterTop.X = CfNeckPt.X
        CenterTop.Y = CfNeckPt.Y + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        LocateMid(CenterTop, CfWaistPt, dpMidSquareNeckline)
        P1.X = CfNeckPt.X - (dWidth / 2)
        P1.Y = CenterTop.Y
        P2.X = CfNeckPt.X - (dWidth / 2)
        P2.Y = CfWaistPt.Y
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
                AddLineBP(CfNeckPt, CenterTop)
            Case Else ' add triangle neck extension to CF 
                DrawCF(CfNeckPt, CenterTop)
        End Select
        ' Top corner: the edge from CenterTop stops 1 short of P1, and an arc turns down to P3, 1
        ' below P1.
        dpP0.X = P1.X + 1
        dpP0.Y = P1.Y
        P3.X = P1.X
        P3.Y = P1.Y - 1
        AddLineBP(CenterTop, dpP0)
        dpP1.X = P3.X
        dpP1.Y = P3.Y + 0.25
        AddArcBP(dpP0, dpP1, P3)
        ' Bottom corner: an arc from 1 toward +X of P2 up to dpP2, 1 above P2; the straight side
        ' runs from P3 to dpP2, so FNeckDepth 5 gives a side of 3, and below 2 P3 lies lower than
        ' dpP2 and the corners overlap.
        dpP0.X = P2.X + 1
        dpP0.Y = P2.Y
        dpP2.X = P2.X
        dpP2.Y = P2.Y + 1
        dpP1.X = dpP0.X - 0.25
        dpP1.Y = dpP0.Y
        AddArcBP(dpP0, dpP1, dpP2)
        AddLineBP(P3, dpP2)
        AddLineBP(CfWaistPt, dpP0)
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select
    End Sub

    ''' <summary>
    ''' Draws three scallops as arcs between CfNeckPt, dp2, dp1 and FNeckPt, which split the neck
    ''' chord into thirds: a chord of 6 puts dp2 2 from CfNeckPt and dp1 2 from FNeckPt.
    ''' </summary>
    Friend Sub DrawFrontScallopedNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dp1 As New Point2d, dp2 As New Point2d
        Const dAdj As Double = 0.25

        GetCfNeckPoint(CfNeckPt)
        LegLength = LINELENGTH(CfNeckPt, FNeckPt)
        Locate(CfNeckPt, FNeckPt, LegLength / 3, dp2)
        Locate(FNeckPt, CfNeckPt, LegLength / 3, dp1)
        ' Each guide point starts 0.25 along its third and is then replaced by the point 0.25 away
        ' at -gdRAngle, which sets how far each scallop bows.
        Locate(CfNeckPt, dp2, dAdj, P0)
        Locate(dp2, dp1, dAdj, P1)
        Locate(dp1, FNeckPt, dAdj, P2)
        LinePt(P0, CfNeckPt, dAdj, -gdRAngle, P0)
        LinePt(P1, dp2, dAdj, -gdRAngle, P1)
        LinePt(P2, dp1, dAdj, -gdRAngle, P2)
        ' Mirroring negates every X except CfNeckPt's.
        Select Case giFBodySide
            Case 1
                FNeckPt.X = -FNeckPt.X
                dp1.X = -dp1.X
                dp2.X = -dp2.X
                P0.X = -P0.X
                P1.X = -P1.X
                P2.X = -P2.X
        End Select
        AddArcBP(CfNeckPt, P0, dp2)
        AddArcBP(dp2, P1, dp1)
        AddArcBP(FNeckPt, P2, dp1)

    End Sub

    ''' <summary>
    ''' Draws a star point with the same construction as the notched vee but a wider mouth, dDepth 2
    ''' at FNeckHeight 0: FNeckPt to dpMid1, out to dpV, back to dpMid4, then to CfNeckPt. It does
    ''' not mirror and records no neck length.
    ''' </summary>
    Friend Sub DrawFrontStarNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        'point a little higher than scallop with to the neckline 
        Dim dpMid As New Point2d, dpMid1 As New Point2d, dpV As New Point2d, dpMid4 As New Point2d
        Dim dDepth As Double = 2 + udtSetting.FNeckHeight
        Dim dWidth As Double = 2 + udtSetting.FNeckWidth

        GetExtensions(FExtension, BExtension)
        GetCfNeckPoint(CfNeckPt)
        LocateMid(FNeckPt, CfNeckPt, P0)  ' halfway between FNP and CF neck lines
        Locate(P0, CfNeckPt, dWidth, dpV)  ' point shifted out to left for 
        LinePt(P0, dpV, dWidth, -gdRAngle, dpV) 'cf inward adjustment 
        Locate(P0, FNeckPt, dDepth / 2, dpMid1)
        Locate(P0, CfNeckPt, dDepth / 2, dpMid4)
        AddLineBP(dpMid1, dpV)
        AddLineBP(dpV, dpMid4)
        AddLineBP(FNeckPt, dpMid1)
        AddLineBP(CfNeckPt, dpMid4)
    End Sub

    ''' <summary>
    ''' Draws a teardrop below the neck: a straight edge from CenterTop to P2, 2 toward -X at the
    ''' opening's mid level, and an arc from CfWaistPt back up to P2. With FNeckDepth 4, P2 is 2
    ''' below CenterTop.
    ''' </summary>
    Friend Sub DrawFrontTeardropNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpMid As New Point2d
        Const dAdj As Double = 2

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)
        Select Case udtStyle.ULength
            Case 0, 1, 3
                FrontFinLength = 0
            Case Else
        End Select
        GetCfNeckPoint(CfNeckPt)
        GetExtensions(FExtension, BExtension)
        CenterTop.X = CfNeckPt.X
        CenterTop.Y = CfNeckPt.Y + (BustAdj * 2) - (udtSetting.ButtonWidth + 1)
        CfWaistPt.X = CfNeckPt.X
        CfWaistPt.Y = CenterTop.Y - udtSetting.FNeckDepth
        'store Cf waist location for extensions 
        gdpCfWaistPt.X = CfWaistPt.X
        gdpCfWaistPt.Y = CfWaistPt.Y
        LocateMid(CenterTop, CfWaistPt, dpMid)
        dpP1.X = CfNeckPt.X - 0.5
        dpP1.Y = CfNeckPt.Y
        AddArcBP(CfNeckPt, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(CfNeckPt, dpP1, FNeckPt)
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
                AddLineBP(CfNeckPt, CenterTop)
            Case Else ' add triangle neck extension to CF 
                DrawCF(CfNeckPt, CenterTop)
        End Select
        P2.X = CfNeckPt.X - dAdj 'this reflects width
        P2.Y = dpMid.Y
        AddLineBP(CenterTop, P2)
        ' The arc's guide lies 0.25 toward -X of CfWaistPt on the same level.
        P1.X = CfWaistPt.X - 0.25
        P1.Y = CfWaistPt.Y
        AddArcBP(CfWaistPt, P1, P2)
        'check for neck button
        Select Case udtStyle.UClosure
            Case 0, 4 ' no closure or zipper, no changes necessary
            Case Else ' add triangle neck extension to CF 
                DrawTriangleNeckButtonExtension(CfNeckPt, BustAdj)
        End Select
    End Sub

    ''' <summary>
    ''' Draws a tunic slit: an arc from dpOffset to FNeckPt forms the neck, and markings run from
    ''' dpOffset to dpP2 to CfNeckPt and up the centre front.
    ''' </summary>
    Friend Sub DrawFrontTunicNeckline(FNeckPt As Point2d, FrontFinLength As Double, iLayerNum As Integer, LayerColor As System.Drawing.Color)
        Dim dpOffset As New Point2d, dpP2 As New Point2d
        Const dDepth As Double = 0.5

        GetCfNeckPoint(CfNeckPt)
        ' dpOffset sits 0.5 toward -X of CfNeckPt plus FNeckWidth, at the udtMeas.Cf level less
        ' 0.5 plus FNeckHeight; dpP2 shares its X and is 0.5 above CfNeckPt.
        dpOffset.X = CfNeckPt.X - dDepth + udtSetting.FNeckWidth
        dpOffset.Y = (udtMeas.Cf) - 0.5 + udtSetting.FNeckHeight
        dpP2.X = dpOffset.X
        dpP2.Y = CfNeckPt.Y + dDepth

        Select Case giFBodySide
            Case 1
                FNeckPt.X = -FNeckPt.X
                Select Case udtStyleText.BodiceStyle
                    Case "Raglan"
                        dpP1.X = dpOffset.X + 0.25
                        dpP1.Y = dpOffset.Y
                    Case Else
                        dpP1.X = FNeckPt.X
                        dpP1.Y = FNeckPt.Y - 0.25
                End Select
                dpOffset.X = -dpOffset.X
                dpP2.X = -dpP2.X
        End Select
        ' This Select runs for both sides after any mirroring and sets the dpP1 the arc uses: for
        ' Raglan a guide 0.25 toward -X of dpOffset, otherwise 0.25 below FNeckPt.
        Select Case udtStyleText.BodiceStyle
            Case "Raglan"
                dpP1.X = dpOffset.X - 0.25
                dpP1.Y = dpOffset.Y
            Case Else
                dpP1.X = FNeckPt.X
                dpP1.Y = FNeckPt.Y - 0.25
        End Select
        AddArcBP(dpOffset, dpP1, FNeckPt)
        gdFNeckLength = LENGTHOFARC(dpOffset, dpP1, FNeckPt)
        DrawMarkings(dpOffset, dpP2)
        DrawMarkings(dpP2, CfNeckPt)
        ' dpP0 is on the centre line at dpOffset's height; the line to it closes the top of the
        ' slit.
        dpP0.X = CfNeckPt.X
        dpP0.Y = dpOffset.Y
        AddLineBP(dpOffset, dpP0)
        DrawMarkings(CfNeckPt, dpP0)
        ' With a seam allowance, a further marking runs from dpP0 up the centre line by SeamAll.
        If udtSetting.SeamAll > 0 Then
            dpP1.X = CfNeckPt.X
            dpP1.Y = dpOffset.Y + udtSetting.SeamAll
            DrawMarkings(dpP0, dpP1)
        End If
    End Sub

End Module
