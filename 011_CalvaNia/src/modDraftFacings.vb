Option Strict Off
Option Explicit On
Imports System.Drawing

''' <summary>
''' Facings the pattern screens call by name. BoundArmholeFacing and SheathArmholeFacingFront with
''' its back are 005's modArmholeFacings. The halter and square armhole facings follow the same
''' draft with the armhole the halter and square sheaths are drafted with: the halter runs from a
''' strap 1.5 along the shoulder down to an armhole depth moved 0.5 in, and its back runs straight
''' across at the armhole depth; the square drops from the shoulder and turns across to the side
''' seam at the armhole depth. The combination facings draw the armhole part of a neckline facing:
''' the armhole from the end of the shoulder line the neckline facing drew, FacingWidth down the
''' side seam, and the lower edge across to the corner at centre front (centre back) where the
''' neckline facing's outside edge ends; both sides repeats it mirrored across centre back. The
''' neckline facing adds the seams. The bindings are bias strips as long as the neckline.
''' </summary>
Module modDraftFacings
    Private BArmDepth As Point2d, NeckPt As Point2d, ShoulderPt As Point2d, UarmMid As Point2d, ArmscyeTop As Point2d, LArmMid As Point2d, FArmDepth As Point2d
    Private FHip As Double, BHip As Double, BChest As Double, BSideWaist As Point2d, dpP0 As Point2d, dpP1 As Point2d, FChest As Double, Depth As Double, _
    FWaist As Double, FSideWaist As Point2d, P0 As Point2d, P2 As Point2d, P3 As Point2d, BWaist As Double
    Private bBothSides As Boolean

    Friend Sub BindingFacing()
        NeckBinding("Binding Facing", 0)
    End Sub

    Friend Sub BindingFacingWithTies()
        ' Each tie is 20 long, as the halter tie is.
        NeckBinding("Binding Facing With Ties", 20)
    End Sub

    ''' <summary>
    ''' Draws the neckline binding as a bias strip 1 wide, 10 to the right of the body pieces. The
    ''' neck part is as long as the whole neckline, twice gdFNeckLength and gdBNeckLength, with
    ''' dTieLength more at each end; rectangles mark the shoulder seams, a circle centre back and
    ''' lines across the strip the neck ends when it has ties.
    ''' </summary>
    Private Sub NeckBinding(ByVal sName As String, ByVal dTieLength As Double)
        Dim dNeck As Double = (gdFNeckLength + gdBNeckLength) * 2
        Dim dLength As Double = dNeck + dTieLength * 2

        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        dpP0.X = 10 : dpP0.Y = 0
        dpP1.X = 11 : dpP1.Y = 0
        AddLineBP(dpP0, dpP1)
        dpP0.X = 11 : dpP0.Y = dLength
        AddLineBP(dpP1, dpP0)
        dpP1.X = 10 : dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = 10 : dpP0.Y = 0
        AddLineBP(dpP1, dpP0)

        dpP0.Y = dTieLength + gdFNeckLength
        FilledRectangleMarking(dpP0)
        dpP0.Y = dTieLength + gdFNeckLength + gdBNeckLength * 2
        FilledRectangleMarking(dpP0)
        dpP0.Y = dTieLength + gdFNeckLength + gdBNeckLength
        FilledCircleMarking(dpP0)
        If dTieLength > 0 Then
            dpP0.Y = dTieLength
            dpP1.X = 11 : dpP1.Y = dTieLength
            DrawMarkings(dpP0, dpP1)
            dpP0.Y = dTieLength + dNeck
            dpP1.Y = dTieLength + dNeck
            DrawMarkings(dpP0, dpP1)
        End If

        'draw bias grainline
        dpP0.X = 10.75 : dpP0.Y = 2
        dpP1.X = 10.75 : dpP1.Y = 3.25
        DrawBiasGrainline(dpP0, dpP1, -gd45Angle)

        dpP0.X = 10.25 : dpP0.Y = 1
        gsPieceName = sName
        DrawText(dpP0, 129)

        If udtSetting.SeamAll > 0 Then AddSeams(129, colFacingFront, False)
    End Sub

    ''' <summary>
    ''' Draws the armhole binding as a strip 1 wide, running from Y 0 up to the combined front and
    ''' back armhole length the bodice draft left in gdFArmLength and gdBArmLength, cut on the bias.
    ''' </summary>
    Friend Sub BoundArmholeFacing()
        gActiveCAD.SetLayer(-1, 119)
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
        DrawText(dpP0, 119)

        If udtSetting.SeamAll > 0 Then AddSeams(119, colSleeve, False)
    End Sub

    ''' <summary>
    ''' The front armhole facing, which always goes on to draft the back facing, so this one call
    ''' produces both pieces.
    ''' </summary>
    Friend Sub SheathArmholeFacingFront()
        ArmholeFacingFront("Sheath", False, 119, colSleeve)
        ArmholeFacingBack("Sheath", False, 120, colUSleeve)
    End Sub

    Friend Sub SheathHalterArmholeFacingFront()
        ArmholeFacingFront("Halter", False, 119, colSleeve)
        ArmholeFacingBack("Halter", False, 120, colUSleeve)
    End Sub

    Friend Sub SheathSquareArmholeFacingFront()
        ArmholeFacingFront("Square", False, 119, colSleeve)
        ArmholeFacingBack("Square", False, 120, colUSleeve)
    End Sub

    Friend Sub ComboSheathArmholeFacingFront(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        ArmholeFacingFront("Sheath", True, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboHalterArmholeFacingFront(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        ArmholeFacingFront("Halter", True, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboSheathSquareArmholeFacingFront(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        ArmholeFacingFront("Square", True, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboSheathArmholeFacingBack(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        ArmholeFacingBack("Sheath", True, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboHalterArmholeFacingBack(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        ArmholeFacingBack("Halter", True, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboSheathSquareArmholeFacingBack(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        ArmholeFacingBack("Square", True, iLayerNum, LayerColor)
    End Sub

    Friend Sub ComboSheathArmholeFacingBackBothSides(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        bBothSides = True
        ArmholeFacingBack("Sheath", True, iLayerNum, LayerColor)
        bBothSides = False
    End Sub

    Friend Sub ComboSheathHalterArmholeFacingBackBothSides(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        bBothSides = True
        ArmholeFacingBack("Halter", True, iLayerNum, LayerColor)
        bBothSides = False
    End Sub

    Friend Sub ComboSheathSquareArmholeFacingBackBothSides(ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        bBothSides = True
        ArmholeFacingBack("Square", True, iLayerNum, LayerColor)
        bBothSides = False
    End Sub

    ''' <summary>
    ''' Drafts the front armhole facing of sShape ("Sheath", "Halter" or "Square") on iLayerNum: the
    ''' armhole, FacingWidth down the side seam and the inner edge FacingWidth in from the armhole up
    ''' to the shoulder. With bCombo it is the armhole part of a combination facing instead: it
    ''' starts where the facing's shoulder line ends and its lower edge runs to the centre front
    ''' corner of the neckline facing; it gets no name, grainline or seams of its own.
    ''' </summary>
    Private Sub ArmholeFacingFront(ByVal sShape As String, ByVal bCombo As Boolean, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim CfNeckPt, GrainPt As Point2d
        Dim dExtend As Double
        Try
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, LayerColor)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetFrontSideWaist(FChest, FWaist, FHip, FSideWaist)
            Depth = udtMeas.Cb * 0.44 '8.8

            FArmDepth.X = -FChest
            FArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop
            If Not bCombo Then gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            NeckPt.X = gdpFNeckPt.X : NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X : ShoulderPt.Y = gdpFShldPt.Y

            If bCombo Then
                ' DrawFacingFrontShoulderLine ends a combination facing's shoulder gdFShLth from
                ' the neck point.
                Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
            Else
                If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
                Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            End If

            Select Case sShape
                Case "Halter"
                    ' The strap is 1.5 along the shoulder from the neck point, and the armhole
                    ' depth moves 0.5 toward the side waist and 0.5 toward centre front.
                    If Not bCombo Then Locate(NeckPt, ShoulderPt, 1.5, ShoulderPt)
                    Locate(FArmDepth, FSideWaist, 0.5, FArmDepth)
                    FArmDepth.X = FArmDepth.X + 0.5
                    UarmMid.X = FArmDepth.X + 0.25 : UarmMid.Y = FArmDepth.Y + 0.1
                    AddArcBP(FArmDepth, UarmMid, ShoulderPt)
                    ' The inner edge passes FacingWidth in from the middle of the armhole.
                    LocatePtArc(FArmDepth, UarmMid, ShoulderPt, LENGTHOFARC(FArmDepth, UarmMid, ShoulderPt) / 2, ArmscyeTop)
                    P3.X = ArmscyeTop.X + udtSetting.FacingWidth * 0.7071
                    P3.Y = ArmscyeTop.Y - udtSetting.FacingWidth * 0.7071
                    GrainPt.X = (ArmscyeTop.X + P3.X) / 2 : GrainPt.Y = (ArmscyeTop.Y + P3.Y) / 2
                Case "Square"
                    ' The armhole drops from the shoulder and turns 1 toward the side at the
                    ' armhole depth, running straight on to the side seam.
                    UarmMid.X = ShoulderPt.X : UarmMid.Y = ShoulderPt.Y - 0.75
                    LArmMid.X = ShoulderPt.X - 1 : LArmMid.Y = FArmDepth.Y
                    AddArcBP(ShoulderPt, UarmMid, LArmMid)
                    AddLineBP(LArmMid, FArmDepth)
                    FilledRectangleMarking(LArmMid)
                    P3.X = LArmMid.X + udtSetting.FacingWidth : P3.Y = FArmDepth.Y - udtSetting.FacingWidth
                    GrainPt.X = LArmMid.X + udtSetting.FacingWidth / 2 : GrainPt.Y = (ShoulderPt.Y + FArmDepth.Y) / 2
                Case Else
                    'find upper and lower armhole points
                    UarmMid.X = ShoulderPt.X + 0.125 : UarmMid.Y = ShoulderPt.Y - 3 / 4
                    ArmscyeTop.X = UarmMid.X + 1 / 4 - udtSetting.FChestWidth
                    ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - FArmDepth.Y) / 2 + udtSetting.FChestLevel
                    LArmMid.X = ArmscyeTop.X : LArmMid.Y = ArmscyeTop.Y - 0.25
                    AddArcBP(ShoulderPt, UarmMid, ArmscyeTop)
                    AddArcBP(ArmscyeTop, LArmMid, FArmDepth)
                    ' The front gets a rectangle marking and the back a circle, so the two facings
                    ' can be told apart at the armscye top.
                    FilledRectangleMarking(ArmscyeTop)
                    ' P3 is the inner point FacingWidth in from the armscye top, square to the arc.
                    LocatePtArc(ArmscyeTop, UarmMid, ShoulderPt, 1 / 4, P3)
                    LinePt(ArmscyeTop, P3, 1 / 4, -gdRAngle, P3)
                    Locate(ArmscyeTop, P3, udtSetting.FacingWidth, P3)
                    GrainPt.X = ArmscyeTop.X + udtSetting.FacingWidth / 2 : GrainPt.Y = ArmscyeTop.Y
            End Select

            ' FSideWaist becomes the facing's lower end on the side seam, FacingWidth from the
            ' armhole depth.
            Locate(FArmDepth, FSideWaist, udtSetting.FacingWidth, FSideWaist)
            AddLineBP(FArmDepth, FSideWaist)

            If bCombo Then
                ' The corner where DrawUpperOutsideEdge and DrawLowerOutsideEdge meet, with their
                ' waist-point substitution and ExtendFacing.
                GetCfNeckPoint(CfNeckPt)
                Select Case udtStyle.FNeckline
                    Case 41, 42, 43, 46, 47, 48, 52, 55
                        CfNeckPt.X = gdpCfWaistPt.X
                        CfNeckPt.Y = gdpCfWaistPt.Y
                End Select
                Select Case udtStyle.FNeckline
                    Case 51
                        dExtend = udtSetting.FacingWidth * 2
                    Case Else
                        dExtend = udtSetting.FacingWidth
                End Select
                dpP0.X = -dExtend : dpP0.Y = CfNeckPt.Y - dExtend
                dpP1.X = (FSideWaist.X + dpP0.X) / 2 : dpP1.Y = (FSideWaist.Y + dpP0.Y) / 2 - 0.5
                AddArcBP(FSideWaist, dpP1, dpP0)
                Exit Sub
            End If

            ' P0 is the inner end of the facing on the shoulder, FacingWidth from ShoulderPt, or the
            ' neck point on a halter strap narrower than that.
            Locate(ShoulderPt, NeckPt, Math.Min(udtSetting.FacingWidth, LINELENGTH(ShoulderPt, NeckPt)), P0)
            AddLineBP(P0, ShoulderPt)

            Select Case sShape
                Case "Halter"
                    AddArcBP(FSideWaist, P3, P0)
                Case "Square"
                    AddLineBP(P0, P3)
                    AddLineBP(P3, FSideWaist)
                Case Else
                    AddLineBP(P3, P0)
                    P2.X = FSideWaist.X + 0.25
                    P2.Y = FSideWaist.Y
                    ' This arc closes the facing's inner edge, from the side seam end up to P3.
                    AddArcBP(FSideWaist, P2, P3)
            End Select

            dpP0.X = GrainPt.X : dpP0.Y = GrainPt.Y + 2
            dpP1.X = GrainPt.X : dpP1.Y = GrainPt.Y - 1
            DrawGrainline(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, LayerColor, True)

            dpP0.X = ShoulderPt.X + 1 / 2
            dpP0.Y = ShoulderPt.Y - 1
            If sShape = "Sheath" Then gsPieceName = "Armhole Facing Front" Else gsPieceName = sShape & " Armhole Facing Front"
            DrawText(dpP0, iLayerNum)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the back armhole facing of sShape on iLayerNum as ArmholeFacingFront does the front;
    ''' the back shoulder takes the front shoulder length gdFShLth so the two shoulder seams match.
    ''' A halter back runs straight across at the armhole depth to centre back. Without bCombo the
    ''' back is moved 4 to the left of the front.
    ''' </summary>
    Private Sub ArmholeFacingBack(ByVal sShape As String, ByVal bCombo As Boolean, ByVal iLayerNum As Integer, ByVal LayerColor As Color)
        Dim CbNeckPt, TextPt As Point2d
        Try
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, LayerColor)

            GetChest(FChest, BChest)
            GetWaist(FWaist, BWaist)
            GetHip(FHip, BHip)
            GetBackSideWaist(BChest, BWaist, BHip, BSideWaist)
            Depth = udtMeas.Cb * 0.44 '8.8

            BArmDepth.X = -(gdBodyWidth - BChest)
            BArmDepth.Y = udtMeas.Cf - Depth - udtSetting.Armdrop

            ShoulderPt.X = gdpBShldPt.X : ShoulderPt.Y = gdpBShldPt.Y
            NeckPt.X = gdpBNeckPt.X : NeckPt.Y = gdpBNeckPt.Y
            Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

            Select Case sShape
                Case "Halter"
                    If bCombo Then
                        FacingLine(ShoulderPt, BArmDepth)
                    Else
                        dpP0.X = -gdBodyWidth : dpP0.Y = BArmDepth.Y
                        AddLineBP(BArmDepth, dpP0)
                        dpP1.X = -gdBodyWidth : dpP1.Y = BArmDepth.Y - udtSetting.FacingWidth
                        AddLineBP(dpP0, dpP1)
                        P3 = dpP1
                    End If
                    TextPt.X = BArmDepth.X - 3 : TextPt.Y = BArmDepth.Y - udtSetting.FacingWidth / 2
                Case "Square"
                    UarmMid.X = ShoulderPt.X : UarmMid.Y = ShoulderPt.Y - 0.75
                    LArmMid.X = ShoulderPt.X + 1 : LArmMid.Y = BArmDepth.Y
                    FacingArc(ShoulderPt, UarmMid, LArmMid)
                    FacingLine(LArmMid, BArmDepth)
                    FilledCircleMarking(LArmMid)
                    P3.X = LArmMid.X - udtSetting.FacingWidth : P3.Y = BArmDepth.Y - udtSetting.FacingWidth
                    TextPt.X = ShoulderPt.X - udtSetting.FacingWidth : TextPt.Y = ShoulderPt.Y - 1
                Case Else
                    'find upper and lower armhole points
                    UarmMid.X = ShoulderPt.X - 0.125 : UarmMid.Y = ShoulderPt.Y - 0.75
                    ArmscyeTop.X = UarmMid.X - 0.25 + udtSetting.BChestWidth
                    ArmscyeTop.Y = ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2 + udtSetting.BChestLevel
                    FacingArc(ShoulderPt, UarmMid, ArmscyeTop)
                    dpP1.X = ArmscyeTop.X
                    dpP1.Y = ArmscyeTop.Y - 0.25
                    FacingArc(ArmscyeTop, dpP1, BArmDepth)
                    FilledCircleMarking(ArmscyeTop)
                    TextPt.X = UarmMid.X - (udtSetting.FacingWidth - 1 / 2) : TextPt.Y = UarmMid.Y - 0.5
            End Select

            ' BSideWaist is moved to FacingWidth down the side seam, the lower end of the back
            ' facing.
            Locate(BArmDepth, BSideWaist, udtSetting.FacingWidth, BSideWaist)
            FacingLine(BArmDepth, BSideWaist)

            If bCombo Then
                ' The lower edge runs to centre back FacingWidth below the back neck point.
                GetCbNeckPoint(CbNeckPt)
                dpP0.X = CbNeckPt.X : dpP0.Y = CbNeckPt.Y - udtSetting.FacingWidth
                dpP1.X = (BSideWaist.X + dpP0.X) / 2 : dpP1.Y = (BSideWaist.Y + dpP0.Y) / 2 - 0.5
                FacingArc(BSideWaist, dpP1, dpP0)
                Exit Sub
            End If

            Select Case sShape
                Case "Halter"
                    dpP1.X = (BSideWaist.X + P3.X) / 2 : dpP1.Y = BSideWaist.Y + 0.125
                    AddArcBP(BSideWaist, dpP1, P3)
                Case "Square"
                    ' NeckPt becomes the inner end of the facing on the shoulder.
                    Locate(ShoulderPt, NeckPt, udtSetting.FacingWidth, NeckPt)
                    AddLineBP(NeckPt, ShoulderPt)
                    AddLineBP(NeckPt, P3)
                    AddLineBP(P3, BSideWaist)
                Case Else
                    Locate(ShoulderPt, NeckPt, udtSetting.FacingWidth, NeckPt)
                    AddLineBP(NeckPt, ShoulderPt)
                    LinePt(UarmMid, ShoulderPt, 0.25, gdRAngle, P2)
                    Locate(UarmMid, P2, udtSetting.FacingWidth, P2)
                    AddLineBP(NeckPt, P2)
                    dpP1.X = ArmscyeTop.X - udtSetting.FacingWidth
                    dpP1.Y = ArmscyeTop.Y
                    AddLineBP(P2, dpP1)
                    dpP0.X = ArmscyeTop.X - udtSetting.FacingWidth : dpP0.Y = ArmscyeTop.Y
                    dpP1.X = ArmscyeTop.X - udtSetting.FacingWidth : dpP1.Y = ArmscyeTop.Y - 0.25
                    AddArcBP(dpP0, dpP1, BSideWaist)
            End Select

            dpP0.X = BArmDepth.X - 1 : dpP0.Y = BArmDepth.Y + 1
            If sShape = "Halter" Then dpP0.Y = BArmDepth.Y
            dpP1.X = BArmDepth.X - 1 : dpP1.Y = BSideWaist.Y
            DrawGrainline(dpP0, dpP1)

            If udtSetting.SeamAll > 0 Then AddSeams(iLayerNum, LayerColor, True)

            If sShape = "Sheath" Then gsPieceName = "Armhole Facing Back" Else gsPieceName = sShape & " Armhole Facing Back"
            DrawText(TextPt, iLayerNum)

            dpP0.X = -4 : dpP0.Y = 0
            SeparatePieces(iLayerNum, dpP0)
        Catch ex As Exception
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Centre back lies at X -gdBodyWidth; a back drafted on both sides repeats each edge mirrored
    ''' across it.
    ''' </summary>
    Private Function CbMirror(ByVal dpPt As Point2d) As Point2d
        dpPt.X = -2 * gdBodyWidth - dpPt.X
        Return dpPt
    End Function

    Private Sub FacingLine(ByVal dpA As Point2d, ByVal dpB As Point2d)
        AddLineBP(dpA, dpB)
        If bBothSides Then AddLineBP(CbMirror(dpA), CbMirror(dpB))
    End Sub

    Private Sub FacingArc(ByVal dpA As Point2d, ByVal dpM As Point2d, ByVal dpB As Point2d)
        AddArcBP(dpA, dpM, dpB)
        If bBothSides Then AddArcBP(CbMirror(dpA), CbMirror(dpM), CbMirror(dpB))
    End Sub

End Module
