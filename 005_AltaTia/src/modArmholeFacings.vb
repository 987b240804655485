' Draws armhole finishing pieces for a sleeveless bodice: a straight bias binding strip, and
' shaped front and back armhole facings. The binding's length is gdFArmLength plus gdBArmLength,
' so those globals must already hold the front and back armhole lengths when BoundArmholeFacing
' runs. SheathArmholeFacingFront rebuilds the front armhole from the body measurements and
' outlines a band FacingWidth wide inside it. It then calls SheathArmholeBackFacing, which does
' the same on the back layer and moves the back piece aside. Both subs share the module's point
' fields, so the back call overwrites the front's working points.
Option Strict Off
Option Explicit On

Imports DevExpress.XtraRichEdit.Import.OpenXml
Imports System.Math
Imports CADEngine.CAD
Friend Module modArmholeFacings
#Region "Variables"
    Private BArmDepth As Point2d, NeckPt As Point2d, ShoulderPt As Point2d, UarmMid As Point2d, ArmscyeTop As Point2d, LArmMid As Point2d, FArmDepth As Point2d
    Private FHip As Double, BHip As Double, BChest As Double, BSideWaist As Point2d, dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, FChest As Double, Depth As Double, _
    FWaist As Double, FSideWaist As Point2d, Int1 As Point2d, Int2 As Point2d, P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, P4 As Point2d, BWaist As Double
#End Region
    ''' <summary>
    ''' Outlines a rectangle 1 wide, running from y = 0 up to the combined armhole length, and marks
    ''' it with a 45-degree grainline. For example, a front of 9 and a back of 9.5 give an 18.5-long
    ''' strip.
    ''' </summary>
    Friend Sub BoundArmholeFacing()
        gActiveCAD.SetLayer(-1, LayerConstants.UnderlineLayer)
        gActiveCAD.SetColor(-1, colSleeve)

        dpP0.X = 0 : dpP0.Y = 0
        dpP1.X = 1 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = gdFArmLength + gdBArmLength
        dpP1.X = 0 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        dpP0.X = 0 : dpP0.Y = gdFArmLength + gdBArmLength
        dpP1.X = 1 : dpP1.Y = gdFArmLength + gdBArmLength
        AddLineBP(dpP0, dpP1)

        dpP0.X = 1 : dpP0.Y = gdFArmLength + gdBArmLength
        dpP1.X = 1 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'draw bias grainline
        dpP0.X = 0.75 : dpP0.Y = 2
        dpP1.X = 0.75 : dpP1.Y = 3.25
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = 0.25 : dpP0.Y = 1
        gsPieceName = "Armhole Binding"
        DrawText(dpP0, LayerConstants.UnderlineLayer)

        If udtSetting.SeamAll > 0 Then AddSeams(LayerConstants.UnderlineLayer, colSleeve, False)
    End Sub
    Friend Sub SheathArmholeFacingFront()
        gActiveCAD.SetLayer(-1, LayerConstants.UnderlineLayer)
        gActiveCAD.SetColor(-1, colSleeve)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
        Depth = udtMeas.Cb * 0.44 '8.8

        FArmDepth.X = -FChest
        ' The underarm sits Depth plus the arm drop below Cf. With Cf 17 and Armdrop 0.5, that is
        ' 17 - 8.8 - 0.5 = 7.7.
        FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
        ' Measured to the full side-waist point, before FSideWaist is cut back to the facing width
        ' further down.
        gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

        NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
        ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y

        ' When a shoulder length is set, the shoulder point is first raised by 1/4. Locate then
        ' moves it along the neck-to-shoulder line by the negated ShoulderLength.
        If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25

        Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)

        'find upper and lower armhole points
        UarmMid.X = ShoulderPt.X + 0.125 : UarmMid.Y = ShoulderPt.Y - 3 / 4
        ArmscyeTop.X = UarmMid.X + 1 / 4 - udtSetting.FChestWidth
        ' The notch height is halfway between the shoulder and the underarm, plus the chest-level
        ' adjustment. For example, a shoulder at 16 and an underarm at 7.7 give 16 - 4.15 = 11.85.
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
        LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25

        ' P0 is the inner end of the facing's shoulder edge, FacingWidth from the shoulder point
        ' toward the neck.
        Locate(ShoulderPt, NeckPt, udtSetting.FacingWidth, P0)
        AddLineBP(P0, ShoulderPt)

        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

        LinePt(UarmMid, ShoulderPt, 0.25, -gdRAngle, P2)
        Locate(UarmMid, P2, udtSetting.FacingWidth, P2)

        ' P3 is the facing's inner corner opposite the notch. It is found 1/4 along the upper
        ' armhole arc from ArmscyeTop, turned 1/4 at a right angle, then set FacingWidth in from
        ' ArmscyeTop.
        LocatePtArc(ArmscyeTop, UarmMid, ShoulderPt, 1 / 4, P3)
        LinePt(ArmscyeTop, P3, 1 / 4, -gdRAngle, P3)
        Locate(ArmscyeTop, P3, udtSetting.FacingWidth, P3)
        AddLineBP(P3, P0)

        dpP0.X = ArmscyeTop.X + udtSetting.FacingWidth / 2
        dpP0.Y = ArmscyeTop.Y + 2
        dpP1.X = ArmscyeTop.X + udtSetting.FacingWidth / 2
        dpP1.Y = ArmscyeTop.Y - 1
        DrawGrainline(dpP0, dpP1)

        AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
        LinePt(LArmMid, FArmDepth, 0.25, gdRAngle, P2)
        Locate(LArmMid, P2, udtSetting.FacingWidth, P2)

        ' FSideWaist is reused as the facing's lower end, FacingWidth down the side seam from the
        ' underarm. The inner curve runs from there up to P3, using a control point 1/4 to its
        ' right.
        Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)
        P2.X = FSideWaist.X + 0.25
        P2.Y = FSideWaist.Y
        AddArcBP(FSideWaist, P2, P3)
        FilledRectangleMarking(ArmscyeTop)

        AddLineBP(FArmDepth, FSideWaist)

        If udtSetting.SeamAll > 0 Then AddSeams(LayerConstants.UnderlineLayer, colSleeve, True)

        dpP0.X = ShoulderPt.X + 1 / 2
        dpP0.Y = ShoulderPt.Y - 1
        gsPieceName = "Armhole Facing Front"
        DrawText(dpP0, LayerConstants.UnderlineLayer)

        ' The back facing is drawn immediately after the front, and it overwrites the shared
        ' points.
        SheathArmholeBackFacing()
    End Sub

    ''' <summary>
    ''' Mirrors the front construction on the back layer. The back shoulder length comes from
    ''' gdFShLth, so it matches the front shoulder seam.
    ''' </summary>
    Friend Sub SheathArmholeBackFacing()
        gActiveCAD.SetLayer(-1, LayerConstants.OverlineLayer)
        gActiveCAD.SetColor(-1, colUSleeve)

        GetChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)
        GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
        Depth = udtMeas.Cb * 0.44 '8.8

        ' The back is laid out from x = -gdBodyWidth, so its underarm sits BChest in from that
        ' edge.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

        ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
        NeckPt.X = gdpBNeckPt.X : NeckPt.Y = gdpBNeckPt.Y

        If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpBNeckPt.Y - 0.5

        Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        ' NeckPt becomes the facing's inner shoulder corner, FacingWidth from the shoulder point.
        Locate(ShoulderPt, NeckPt, udtSetting.FacingWidth, NeckPt)

        AddLineBP(NeckPt, ShoulderPt)

        'find upper and lower armhole points
        UarmMid.X = ShoulderPt.X - 0.125 : UarmMid.Y = ShoulderPt.Y - 0.75
        ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel

        AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)

        LinePt(UarmMid, ShoulderPt, 0.25, gdRAngle, P2)
        Locate(UarmMid, P2, udtSetting.FacingWidth, P2)

        AddLineBP(NeckPt, P2)

        ' The inner edge joins P2 to a point FacingWidth left of the notch. From there it curves
        ' down to the shortened side point.
        dpP1.X = ArmscyeTop.X - udtSetting.FacingWidth
        dpP1.Y = ArmscyeTop.Y
        AddLineBP(P2, dpP1)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        FilledCircleMarking(ArmscyeTop)

        Locate(BArmDepth, BSideWaist, udtSetting.FacingWidth, BSideWaist)
        AddLineBP(BArmDepth, BSideWaist)

        dpP0.X = ArmscyeTop.X - udtSetting.FacingWidth : dpP0.Y = ArmscyeTop.Y
        dpP1.X = ArmscyeTop.X - udtSetting.FacingWidth : dpP1.Y = ArmscyeTop.Y - 0.25
        AddArcBP(dpP0, dpP1, BSideWaist)

        dpP0.X = ArmscyeTop.X - 1 : dpP0.Y = ArmscyeTop.Y + 1
        dpP1.X = ArmscyeTop.X - 1 : dpP1.Y = ArmscyeTop.Y - 2
        DrawGrainline(dpP0, dpP1)

        If udtSetting.SeamAll > 0 Then AddSeams(LayerConstants.OverlineLayer, colUSleeve, True)

        dpP0.X = UarmMid.X - (udtSetting.FacingWidth - 1 / 2) : dpP0.Y = P2.Y
        gsPieceName = "Armhole Facing Back"
        DrawText(dpP0, LayerConstants.OverlineLayer)

        ' Shifts the finished back facing 4 to the left so it clears the front.
        dpP0.X = -4 : dpP0.Y = 0
        SeparatePieces(LayerConstants.OverlineLayer, dpP0)

    End Sub
End Module
