' Drafts a bikini tank top as front and back halves on mirror lines, plus a straight strap piece.
' BikiniTankFront sets up the neckline and builds the front from swimwear chest and waist values.
' It records the armhole, neck, side seam and waist lengths in globals, then calls BikiniTankBack
' inside its own Try, so errors in the back are reported under the front's method name. The back
' reuses gdFSideseamLength from the front to make its side seam match. Both shoulder edges are cut
' down to StrapWidth, centred on the shoulder midpoint. Straps runs independently and takes the
' vertical offset for its piece.
Option Strict Off
Option Explicit On

Imports System.Math
Imports CADEngine.CAD
Friend Module modBikiniStyles
#Region "Variables"
    Private NeckPt As Point2d,
        ShoulderPt As Point2d,
        ArmscyeTop As Point2d,
        BSideWaist As Point2d,
        HemAllowance As Double
    Dim bReturnVal As Boolean = False,
        CfWaistPt As Point2d,
        CbWaistPt As Point2d,
        CfNeckPt As Point2d,
        CbNeckPt As Point2d,
        BArmDepth As Point2d,
        FArmDepth As Point2d,
        FSideWaist As Point2d,
        FChest, BChest As Double,
        dpP0 As Point2d,
        dpP1 As Point2d,
        dpP2 As Point2d,
        FSw As Double,
        Depth As Double,
        FWaist As Double,
        LegLength As Double,
        Cb As Double,
        P0 As Point2d,
        FHip As Double,
        BHip As Double,
        BWaist As Double
#End Region
    Friend Sub BikiniTankFront()
        Try
            gActiveCAD.SetLayer(-1, LayerConstants.FrontLayer)
            gActiveCAD.SetColor(-1, colUFront)

            GetSwimwearChest(FChest, BChest)
            GetSwimwearWaist(FWaist, BWaist)
            CalcNeckline()
            CalcNeckShoulderPoints()

            Depth = udtMeas.Cb * 0.44 '8.8
            HemAllowance = udtSetting.SeamAll

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FWaist
            dpP1.Y = 0
            ' The underarm point is 1 along the line from the chest point at height Depth toward
            ' the side waist.
            Locate(dpP0, dpP1, 1, FArmDepth)
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0
            ' The side seam is then fixed at BustRadius - 1/2 from the underarm, and FSideWaist
            ' moves to that point. For example, a radius of 3 gives a 2.5 side seam.
            Locate(FArmDepth, FSideWaist, (udtMeas.BustRadius - 1 / 2), FSideWaist)

            CfNeckPt.X = 0 : CfNeckPt.Y = udtMeas.Cf - udtSetting.FNeckDepth
            ' The centre-front waist takes the shortened side point's height, so the waist edge
            ' stays level.
            CfWaistPt.X = 0 : CfWaistPt.Y = FSideWaist.Y
            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y

            ' The strap is centred on the shoulder midpoint. The neck and shoulder points are each
            ' pulled to StrapWidth/2 from it, so a 1-wide strap leaves a 1-wide shoulder edge.
            LocateMid(NeckPt, ShoulderPt, P0)

            Locate(P0, NeckPt, udtSetting.StrapWidth / 2, NeckPt)
            Locate(P0, ShoulderPt, udtSetting.StrapWidth / 2, ShoulderPt)

            DrawCF(CfNeckPt, CfWaistPt)
            ' Last reads the handle of the entity most recently drawn. It must come directly after
            ' DrawCF so that the centre-front line is the one tagged as the mirror line.
            bReturnVal = gActiveCAD.Last(glEHandle0)
            SetMirrorLineXData(glEHandle0)

            ' When there is a seam allowance, a marking extends the centre front above the neck by
            ' that allowance.
            If udtSetting.SeamAll > 0 Then
                dpP1.X = CfNeckPt.X : dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                DrawMarkings(CfNeckPt, dpP1)
            End If

            dpP0.X = 0 : dpP0.Y = CfNeckPt.Y
            dpP1.X = -1 / 4 : dpP1.Y = CfNeckPt.Y
            ' dpP2 is the neckline's outer end near the strap. The arc runs from it, through a
            ' point 1/4 off centre front, to the centre-front neck. Its length plus the straight
            ' run to NeckPt gives gdFNeckLength.
            dpP2.X = NeckPt.X + 11 / 16 + udtSetting.FNeckWidth
            dpP2.Y = CfNeckPt.Y + 1 + 13 / 16 + udtSetting.FNeckHeight

            AddArcBP(dpP2, dpP1, dpP0)

            ' LegLength holds the neck arc length here.
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP1.X = NeckPt.X + 11 / 16 + udtSetting.FNeckWidth
            dpP1.Y = CfNeckPt.Y + 1 + 13 / 16 + udtSetting.FNeckHeight
            AddLineBP(NeckPt, dpP1)
            gdFNeckLength = LINELENGTH(NeckPt, dpP1) + LegLength

            AddLineBP(NeckPt, ShoulderPt)

            Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - FArmDepth.Y) / 2, P0)
            ' Only the Y from LinePt is kept. The X is replaced by the shoulder X plus 1/4 plus
            ' FChestWidth, and FChestLevel shifts the height.
            LinePt(ShoulderPt, P0, (ShoulderPt.Y - FArmDepth.Y) / 2, -gdRAngle, ArmscyeTop)
            ArmscyeTop.X = ShoulderPt.X + 1 / 4 + udtSetting.FChestWidth
            ArmscyeTop.Y = ArmscyeTop.Y + udtSetting.FChestLevel
            AddLineBP(ShoulderPt, ArmscyeTop)
            gdFArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)
            dpP1.X = ArmscyeTop.X : dpP1.Y = ArmscyeTop.Y - 1 / 4
            AddArcBP(ArmscyeTop, dpP1, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, dpP1, FArmDepth)
            ' The front armhole length is the straight top segment plus the lower arc; the armhole
            ' binding reads this value.
            gdFArmLength = gdFArmTop + gdFArmBot

            ' The front shoulder length equals the strap width, and the back armhole facing reads
            ' it as its shoulder length.
            gdFShLth = udtSetting.StrapWidth
            AddLineBP(FArmDepth, FSideWaist)
            ' Stored before the back is drafted, because the back reuses it as its side seam
            ' length.
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            dpP0.X = 0 : dpP0.Y = FSideWaist.Y
            AddLineBP(dpP0, FSideWaist)
            gdUFWaistLength = LINELENGTH(dpP0, FSideWaist)

            dpP0.X = FSideWaist.X + 1 : dpP0.Y = FSideWaist.Y + 1
            dpP1.X = -1 : dpP1.Y = FSideWaist.Y + 1
            DrawDOGS(dpP0, dpP1)

            dpP0.X = FSideWaist.X / 2 : dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawStyleText(dpP0, LayerConstants.FrontLayer)
            If udtSetting.SeamAll > 0 Then AddSeams(LayerConstants.FrontLayer, colUFront, True)

            ' Called last so that every front global the back depends on is already set.
            BikiniTankBack()
        Catch ex As Exception
            Dim CurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(CurrentMethod, ex)
        End Try
    End Sub

    Friend Sub BikiniTankBack()
        gActiveCAD.SetLayer(-1, LayerConstants.BackLayer)
        gActiveCAD.SetColor(-1, colUBack)

        GetSwimwearChest(FChest, BChest)
        GetSwimwearWaist(FWaist, BWaist)

        ' The back neck reference height is Cb less 1.5, while Depth below still uses the full Cb.
        Cb = udtMeas.Cb - 1 / 2 - 1
        Depth = udtMeas.Cb * 0.44 '8.8

        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - BChest)
        dpP1.Y = 0
        Locate(dpP0, dpP1, 1, BArmDepth)
        ' The back underarm is 1 down from the chest point at x = -(gdBodyWidth - BChest), then
        ' moved 1/2 further left. For example, a width of 10 and BChest of 4.5 give x = -6.
        BArmDepth.X = BArmDepth.X - 1 / 2

        NeckPt.X = gdpBNeckPt.X : NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y

        LocateMid(NeckPt, ShoulderPt, P0)

        Locate(P0, NeckPt, udtSetting.StrapWidth / 2, NeckPt)
        Locate(P0, ShoulderPt, udtSetting.StrapWidth / 2, ShoulderPt)

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        ' The back side seam is set to the front's side seam length along the line toward the back
        ' waist, so the front must have stored gdFSideseamLength first.
        Locate(BArmDepth, BSideWaist, gdFSideseamLength, BSideWaist)

        CbNeckPt.X = -gdBodyWidth : CbNeckPt.Y = Cb - udtSetting.BNeckDepth
        CbWaistPt.X = -gdBodyWidth : CbWaistPt.Y = BSideWaist.Y

        Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - BArmDepth.Y) / 2, ArmscyeTop)
        LinePt(ShoulderPt, ArmscyeTop, (ShoulderPt.Y - BArmDepth.Y) / 2, gdRAngle, ArmscyeTop)
        ArmscyeTop.X = ShoulderPt.X - 1 / 4 + udtSetting.BChestWidth
        ' The notch sits halfway between the shoulder and underarm heights, moved by the back
        ' chest width and chest level.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        dpP1.X = CbNeckPt.X + 1 / 4
        dpP1.Y = CbNeckPt.Y
        dpP2.X = NeckPt.X - 11 / 16 + udtSetting.BNeckWidth
        dpP2.Y = CbNeckPt.Y + 1 + 13 / 16 + udtSetting.BNeckHeight
        AddArcBP(dpP2, dpP1, CbNeckPt)
        LegLength = LENGTHOFARC(CbNeckPt, dpP1, dpP2)

        dpP0.X = NeckPt.X - 11 / 16 + udtSetting.BNeckWidth
        dpP0.Y = CbNeckPt.Y + 1 + 13 / 16 + udtSetting.BNeckHeight
        AddLineBP(dpP0, NeckPt)
        gdBNeckLength = LegLength + LINELENGTH(dpP0, NeckPt)

        DrawCB(CbNeckPt, CbWaistPt)
        ' As on the front, this must directly follow DrawCB so that the centre-back line is tagged
        ' as the mirror line.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        ' When there is a seam allowance, short centre-back extensions of SeamAll are drawn above
        ' the neck and below the waist.
        If udtSetting.SeamAll > 0 Then
            dpP1.X = CbNeckPt.X : dpP1.Y = CbNeckPt.Y + udtSetting.SeamAll
            DrawCB(CbNeckPt, dpP1)

            dpP1.X = CbWaistPt.X : dpP1.Y = CbWaistPt.Y - udtSetting.SeamAll
            DrawCB(CbWaistPt, dpP1)
        End If

        AddLineBP(NeckPt, ShoulderPt)
        AddLineBP(ShoulderPt, ArmscyeTop)
        gdBArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)
        dpP1.X = ArmscyeTop.X : dpP1.Y = ArmscyeTop.Y - 1 / 4
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = -gdBodyWidth : dpP0.Y = BSideWaist.Y
        AddLineBP(dpP0, BSideWaist)
        gdUBWaistLength = LINELENGTH(dpP0, BSideWaist)

        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = BSideWaist.Y + 1
        dpP1.X = BSideWaist.X - 2 : dpP1.Y = BSideWaist.Y + 1
        DrawDOGS(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 1) : dpP0.Y = BArmDepth.Y
        gsPieceName = "Back"
        DrawText(dpP0, LayerConstants.BackLayer)
        If udtSetting.SeamAll > 0 Then AddSeams(LayerConstants.BackLayer, colUBack, True)

        ' GetSeparatePiecesBackOffset supplies the shift that moves the back piece, and its X is
        ' kept in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(LayerConstants.BackLayer, dpP0)
        gdBackXOffset = dpP0.X
    End Sub
    ''' <summary>
    ''' Outlines a strip 25 long and StrapWidth wide, from x = -25 to 0. It labels the strip below
    ''' its centre, then shifts the piece vertically by yOffset.
    ''' </summary>
    Friend Sub Straps(ByVal yOffset As Double)
        gActiveCAD.SetLayer(-1, LayerConstants.StrapsLayer)
        gActiveCAD.SetColor(-1, colStraps)

        Dim P0 As Point2d, P1 As Point2d, Length As Double, Width As Double

        Length = 25
        Width = udtSetting.StrapWidth

        P0.X = 0
        P0.Y = 0
        P1.X = 0
        P1.Y = Width
        AddLineBP(P0, P1)

        P0.X = -Length
        P0.Y = 0
        P1.X = -Length
        P1.Y = Width
        AddLineBP(P0, P1)

        P0.X = 0
        P0.Y = 0
        P1.X = -Length
        P1.Y = 0
        AddLineBP(P0, P1)

        P0.X = 0
        P0.Y = Width
        P1.X = -Length
        P1.Y = Width
        AddLineBP(P0, P1)

        If udtSetting.SeamAll > 0 Then AddSeams(LayerConstants.StrapsLayer, colStraps, False)

        P0.X = -Length / 2
        P0.Y = -(Width / 2)
        gsPieceName = "Straps"
        DrawText(P0, LayerConstants.StrapsLayer)

        P0.X = 0
        P0.Y = yOffset
        SeparatePieces(LayerConstants.StrapsLayer, P0)

    End Sub
End Module
