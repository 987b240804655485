' Drafts maillot bodysuit pieces and a tank shelf bra by computing points from the body
' measurements in udtMeas and the settings in udtSetting, then drawing lines, arcs, notches and
' text onto numbered layers of the active CAD document. Each maillot front routine sets its layer
' and colour, reads the chest, waist and hip halves through GetChest, GetWaist and GetHip, and
' builds neck, shoulder, armhole, side seam and hip curve. It then adds seams when SeamAll is
' positive, separates the pieces and calls its back routine last. The fronts place the waist at y
' = 0 and centre front at x = 0, with the side at negative x. The module-level points and measures
' are shared scratch state: dpP0 to dpP2 are overwritten again and again, and values such as
' gdFShLth set by a front are read by the back.
Option Strict Off
Option Explicit On
Imports VB = Microsoft.VisualBasic

Module modMaillotStyles
	
    ''' <summary>
    ''' BustAdj is passed to BustCupAdjustment and then handed on to CalcNeckShoulderPoints,
    ''' DrawNecklineFront and, in TankShelfBra, the armhole depth.
    ''' </summary>
    Private BustAdj As Double



    ''' <summary>
    ''' These points keep their values between calls, so each routine assigns every point it reads
    ''' before relying on it.
    ''' </summary>
    Private ShoulderPt As modStructures.Point2d
    Private NeckPt As modStructures.Point2d
    Private MidShlth As modStructures.Point2d
    Private UArmMid As modStructures.Point2d
    Private ArmscyeTop As modStructures.Point2d
    Private LArmMid As modStructures.Point2d
    Private FUDartPoint As modStructures.Point2d
    Private BArmDepth As modStructures.Point2d
    Private FArmDepth As modStructures.Point2d
    Private FSideWaist As modStructures.Point2d
    Private BSideWaist As modStructures.Point2d
    Private P0 As modStructures.Point2d
    Private P1 As modStructures.Point2d
    Private P2 As modStructures.Point2d
    Private P3 As modStructures.Point2d
    ''' <summary>
    ''' LegLength is reused for unrelated lengths: an arc length in the plunge front and two
    ''' different line lengths in the inset bra front.
    ''' </summary>
    Private LegLength As Double
    Private Int1 As modStructures.Point2d
    Private dpP0 As modStructures.Point2d
    Private dpP1 As modStructures.Point2d
    Private dpP2 As modStructures.Point2d
    Private FHip As Double
    Private BHip As Double
    Private FWaist As Double
    Private BWaist As Double
    Private Crotch As Double
    Private FChest As Double
    Private BChest As Double
    Private Depth As Double
    Private FInseam As Double
    ''' <summary>
    ''' MaillotPlungeBack declares a local of the same name, so inside that routine this field is
    ''' hidden.
    ''' </summary>
    Private nHipDepth As Double
    Private dpTNotch As modStructures.Point2d
    Private dpBNotch As modStructures.Point2d
	
    ''' <summary>
    ''' Draws the upper front on layer 100 and a lower front panel on layer 102 that share the same
    ''' side notches, then draws the back through SheathBack.
    ''' </summary>
    Friend Sub MaillotCutOutFront()
        'This is the front of a Maillot Style Bodysuit.
        'This style will have concealed btn lock knickers.

        Dim CrotchWidth As Double
        Dim InseamDepth As Double

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call BustCupAdjustment(BustAdj)

            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Call GetFrontDartPoint(FUDartPoint, dpP0)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            ' Armhole depth is two thirds of udtMeas.Cf here, e.g. 18 gives 12, unlike the plunge
            ' and inset styles, which use half of udtMeas.Cb.
            Depth = (udtMeas.Cf / 3) * 2

            ' Half the crotch length less 1.25, scaled by the stretch reduction. For example, a
            ' length of 26 with reduction 0.9 gives (13 - 1.25) * 0.9 = 10.575, and InseamDepth is
            ' then 10.575 / 2 - 1 = 4.2875.
            Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction

            InseamDepth = (Crotch / 2) - 1

            CrotchWidth = udtSetting.CrotchWidth / 2

            ' The neck and shoulder points read just below come from gdpFNeckPt and gdpFShldPt
            ' after CalcNeckShoulderPoints and this call have run.
            Call DrawNecklineFront(0, FUDartPoint.Y - 1 - udtSetting.SeamAll, BustAdj, 0, 100, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The shoulder point is moved along the neck–shoulder line by the ShoulderLength
            ' setting. gdFShLth keeps the resulting length as the front shoulder length.
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            ' The armhole depth point starts at the chest half-width and the computed depth. It is
            ' then moved with Locate toward the side waist point by the Armdrop setting.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth

            '************************** Midfront style code *******************
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0

            Call Locate(FArmDepth, FSideWaist, udtSetting.Armdrop, FArmDepth)

            UArmMid.X = ShoulderPt.X + 0.125
            UArmMid.Y = ShoulderPt.Y - 0.75

            ArmscyeTop.X = UArmMid.X + 0.25 - udtSetting.FChestWidth
            ' The armscye guide sits halfway between the shoulder and armhole-depth heights, plus
            ' FChestLevel. With a shoulder at y = 16 and an armhole depth at y = 8 this gives 12 +
            ' FChestLevel.
            ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - FArmDepth.Y) / 2) + udtSetting.FChestLevel

            ' Layer 100 and its colour are set again after DrawNecklineFront, which, as noted in
            ' TankShelfBra, may change the active layer.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call AddLineBP(NeckPt, ShoulderPt)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UArmMid, ArmscyeTop, ArmscyeTop)

            dpP1.X = -FWaist
            dpP1.Y = 0
            ' The top notch is placed with Locate from the side waist point, using FArmDepth as
            ' the second point and a distance of 1.
            Call Locate(dpP1, FArmDepth, 1, dpTNotch)

            Call AddLineBP(FArmDepth, dpTNotch)
            ' P0, found 2 from FArmDepth toward the notch, is where the upper and lower front
            ' meet. The same P0 is computed again on layer 102 so both pieces use one join point.
            Call Locate(FArmDepth, dpTNotch, 2, P0)
            Call CircleMarking(P0)

            dpP0.X = -FWaist
            dpP0.Y = 0

            ' The side curve runs from the side waist through two points at hip width, 0.5 and
            ' 0.125 short of the inseam depth.
            dpP1.X = -FHip
            dpP1.Y = -(InseamDepth - 0.5)

            dpP2.X = -FHip
            dpP2.Y = -(InseamDepth - 0.125)
            ' dpBNotch and a point at 0.75 are taken from this waist-to-hip arc. dpP0 is
            ' overwritten with the second result so the side arc can pass from dpTNotch through it
            ' to dpBNotch.
            Call LocatePtArc(dpP0, dpP1, dpP2, 1, dpBNotch)

            Call LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(dpTNotch, dpP0, dpBNotch)

            Call CircleMarking(dpBNotch)

            ' The cut-out edge runs from centre front 3 below the dart point to the bottom side
            ' notch. Its length is kept in gdFWaistLength.
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y - 3

            dpP1.X = -0.25
            dpP1.Y = FUDartPoint.Y - 3

            Call AddArcBP(dpP0, dpP1, dpBNotch)

            gdFWaistLength = LENGTHOFARC(dpP0, dpP1, dpBNotch)

            dpP0.X = -(FWaist / 2)
            dpP0.Y = FUDartPoint.Y + 1

            dpP1.X = -(FWaist / 2)
            dpP1.Y = FUDartPoint.Y - 3

            Call DrawDOGS(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The lower front on layer 102 starts at the same join point P0 and runs its top edge
            ' to centre front at y = -2. That arc's length is stored in gdBWaistLength.
            Call Locate(FArmDepth, dpTNotch, 2, P0)
            Call AddLineBP(P0, dpTNotch)

            dpP0.X = 0
            dpP0.Y = -2

            dpP1.X = -0.25
            dpP1.Y = -1.9

            Call AddArcBP(dpP0, dpP1, P0)

            gdBWaistLength = LENGTHOFARC(dpP0, dpP1, P0)

            Call CircleMarking(P0)

            dpP0.X = -FWaist
            dpP0.Y = 0

            dpP1.X = -FHip
            dpP1.Y = -(InseamDepth - 0.5)

            dpP2.X = -FHip
            dpP2.Y = -(InseamDepth - 0.125)

            ' dpBNotch still holds the upper front's value here, so both pieces end their side
            ' seam at the same notch.
            Call LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(dpTNotch, dpP0, dpBNotch)
            Call CircleMarking(dpBNotch)

            dpP0.X = -(FWaist - 1)
            dpP0.Y = -3

            dpP1.X = -(FWaist - 1)
            dpP1.Y = 2

            Call DrawDOGS(dpP0, dpP1)

            dpP0.X = 0 : dpP0.Y = 0
            ' The leg opening is drawn from the bottom side notch to the centre front waist at the
            ' origin on layer 102.
            FrontPanelLegCut(dpBNotch, dpP0, 102, colUSFront)

            dpP0.X = -4 : dpP0.Y = FUDartPoint.Y + 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            dpP0.X = -(FWaist - 3) : dpP0.Y = -2
            gsPieceName = "Lower Front"
            Call DrawText(dpP0, 102)

            ' Seam allowances are added per layer only when SeamAll is positive; otherwise the
            ' pieces stay at net size.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront)

            dpP0.X = 0 : dpP0.Y = 10
            Call SeparatePieces(100, dpP0)

            ' SheathBack runs last, inside the Try, so an error while drawing the front also skips
            ' the back.
            Call SheathBack()

        Catch ex As Exception

            ' Any exception is reported with this method's name instead of being rethrown.
            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws a plunge front whose neckline dips to centre front 4 below the dart point, all on
    ''' layer 100, then draws the matching back.
    ''' </summary>
    Friend Sub MaillotPlungeFront()
        'This is the front of a Maillot Style Bodysuit.
        'This style will have concealed btn lock knickers.

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call BustCupAdjustment(BustAdj)

            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            Call GetFrontDartPoint(FUDartPoint, dpP0)

            Depth = udtMeas.Cb / 2

            Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction

            nHipDepth = (Crotch / 2) - 1

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth

            '************************** Midfront style code *******************
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0

            Call Locate(FArmDepth, FSideWaist, udtSetting.Armdrop, FArmDepth)
            ' Moving the armhole depth 0.5 toward centre front narrows the armhole. The back does
            ' the same with -0.5 on its mirrored side.
            FArmDepth.X = FArmDepth.X + 0.5

            ' The centre front line runs only from the bottom of the plunge down to the waist, and
            ' a rectangle marks the plunge point.
            dpP0.X = 0 : dpP0.Y = FUDartPoint.Y - 4
            dpP1.X = 0 : dpP1.Y = 0

            Call AddLineBP(dpP0, dpP1)

            Call SmallRectangleMarking(dpP0)

            ' The plunge curve rises from centre front to (-2, dart + 3). Its length is kept so
            ' the neck length can include it.
            dpP0.X = 0 : dpP0.Y = FUDartPoint.Y - 4
            dpP1.X = 0 : dpP1.Y = FUDartPoint.Y - 2.75
            dpP2.X = -2 : dpP2.Y = FUDartPoint.Y + 3

            Call AddArcBP(dpP0, dpP1, dpP2)

            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP1.X = -2.5 : dpP1.Y = FUDartPoint.Y + 4
            dpP2.X = -2 : dpP2.Y = FUDartPoint.Y + 3
            Call AddArcBP(NeckPt, dpP1, dpP2)

            ' The front neck length is the neck arc plus the plunge arc; arcs of 6.3 and 5.2 would
            ' give 11.5.
            gdFNeckLength = LENGTHOFARC(NeckPt, dpP1, dpP2) + LegLength

            Call AddLineBP(ShoulderPt, NeckPt)
            gdFShLth = LINELENGTH(ShoulderPt, NeckPt)

            dpP1.X = -FWaist
            dpP1.Y = 0
            ' The top notch sits 3 from the side waist toward FArmDepth and is shifted 0.5 toward
            ' centre front so it meets the narrowed armhole.
            Call Locate(dpP1, FArmDepth, 3, dpTNotch)
            dpTNotch.X = dpTNotch.X + 0.5

            ' The armhole is a single arc through a point 0.25 in and 2 below the shoulder. Its
            ' length goes to gdFArmLength.
            dpP0.X = ShoulderPt.X + 0.25
            dpP0.Y = ShoulderPt.Y - 2
            Call AddArcBP(ShoulderPt, dpP0, dpTNotch)
            gdFArmLength = LENGTHOFARC(ShoulderPt, dpP0, dpTNotch)

            dpP0.X = -FWaist
            dpP0.Y = 0

            dpP1.X = -FHip
            dpP1.Y = -(nHipDepth - 0.5)

            dpP2.X = -FHip
            dpP2.Y = -(nHipDepth - 0.125)
            Call LocatePtArc(dpP0, dpP1, dpP2, 1, dpBNotch)

            Call LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(dpTNotch, dpP0, dpBNotch)

            dpP0.X = -(FWaist / 2)
            dpP0.Y = -3
            dpP1.X = -(FWaist / 2)
            dpP1.Y = 3

            Call DrawDOGS(dpP0, dpP1)

            dpP0.X = 0 : dpP0.Y = 0
            FrontPanelLegCut(dpBNotch, dpP0, 100, colUFront)

            dpP0.X = -3 : dpP0.Y = 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront)

            ' The back is drawn inside this Try, so its exceptions are reported under this
            ' method's name.
            Call MaillotPlungeBack()

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

    ''' <summary>
    ''' Draws the plunge back on layer 104. It reads the module fields left by the front, chiefly
    ''' gdFShLth, so it should run after MaillotPlungeFront.
    ''' </summary>
    Friend Sub MaillotPlungeBack()

        Dim nHipDepth As Double
        Dim CrotchWidth As Double

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        Depth = udtMeas.Cb / 2

        Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction

        nHipDepth = (Crotch / 2) - 1
        CrotchWidth = udtSetting.CrotchWidth / 2

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        ' The back is laid out from gdBodyWidth, so widths are measured inward from x =
        ' -gdBodyWidth. With gdBodyWidth 20 and BChest 9 the armhole depth sits at x = -11.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0

        Call Locate(BArmDepth, BSideWaist, udtSetting.Armdrop, BArmDepth)
        BArmDepth.X = BArmDepth.X - 0.5
        ' The back shoulder is set to the front shoulder length so the two seams match.
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)

        ' As on the front, the top notch is 3 from the side waist. The 0.5 shift goes the other
        ' way because the back is mirrored.
        Call Locate(BSideWaist, BArmDepth, 3, dpTNotch)

        dpTNotch.X = dpTNotch.X - 0.5

        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(nHipDepth - 0.5)

        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(nHipDepth - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 1, dpBNotch)

        UArmMid.X = ShoulderPt.X - 0.125
        UArmMid.Y = ShoulderPt.Y - 0.75

        ArmscyeTop.X = UArmMid.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = ShoulderPt.Y - ((ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        ' The back neck curves from the neck point down to the centre back at waist level, inset
        ' by gdCbIndent. Its length goes to gdBNeckLength, and the centre back point is marked.
        dpP1.X = -(gdBodyWidth - 1.1)
        dpP1.Y = 0.25
        dpP2.X = -(gdBodyWidth - gdCbIndent)
        dpP2.Y = 0
        Call AddArcBP(NeckPt, dpP1, dpP2)
        gdBNeckLength = LENGTHOFARC(NeckPt, dpP1, dpP2)
        Call SmallRectangleMarking(dpP2)

        Call AddLineBP(NeckPt, ShoulderPt)

        dpP1.X = ShoulderPt.X - 0.25
        dpP1.Y = ShoulderPt.Y - 2
        Call AddArcBP(ShoulderPt, dpP1, dpTNotch)
        gdBArmLength = LENGTHOFARC(ShoulderPt, dpP1, dpTNotch)

        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(nHipDepth - 0.5)

        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(nHipDepth - 0.125)
        ' dpP1 is overwritten with the 0.75 point of the hip arc so the side seam can be drawn
        ' through it.
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)

        Call AddArcBP(dpTNotch, dpP1, dpBNotch)

        dpP0.X = -(gdBodyWidth - (BWaist / 2))
        dpP0.Y = -3
        dpP1.X = -(gdBodyWidth - (BWaist / 2))
        dpP1.Y = 3

        Call DrawDOGS(dpP0, dpP1)

        ' The back leg cut runs from the bottom side notch to the indented centre back waist.
        dpP0.X = -(gdBodyWidth - gdCbIndent) : dpP0.Y = 0
        Call BackPanelLegCut(dpBNotch, dpP0, 104, colUBack)

        dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack)

        ' The back's separation offset comes from GetSeparatePiecesBackOffset rather than fixed
        ' numbers.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)

    End Sub
	
	
    ''' <summary>
    ''' Draws an inset bra front across four layers: the body on 100, a strap on 101, a bra cup on
    ''' 102 and a small 1.5 by 3 piece on 131. Each layer gets its own seams and offset before the
    ''' back is drawn.
    ''' </summary>
    Friend Sub MaillotInsetBraFront()
        'This is the front of a Maillot Style Bodysuit.
        'This style will have concealed btn lock knickers.

        Dim pP0 As modStructures.Point2d
        Dim pP1 As modStructures.Point2d

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call BustCupAdjustment(BustAdj)

            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Call CalcNeckline()
            Call CalcNeckShoulderPoints(BustAdj)

            Call GetFrontDartPoint(FUDartPoint, dpP0)

            Depth = udtMeas.Cb / 2

            Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction

            nHipDepth = (Crotch / 2) - 1
            FInseam = udtSetting.CrotchWidth / 2

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            ' The neck and shoulder points become the two edges of a strap centred on the shoulder
            ' midpoint, each StrapWidth / 2 away horizontally. A StrapWidth of 1 puts them 0.5
            ' either side, and the neck edge is raised 0.25.
            Call LocateMid(NeckPt, ShoulderPt, MidShlth)
            dpP0.X = MidShlth.X + 1
            dpP0.Y = MidShlth.Y
            Call Locate(MidShlth, dpP0, udtSetting.StrapWidth / 2, NeckPt)
            NeckPt.Y = NeckPt.Y + 0.25
            dpP0.X = MidShlth.X - 1
            dpP0.Y = MidShlth.Y
            Call Locate(MidShlth, dpP0, udtSetting.StrapWidth / 2, ShoulderPt)

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth

            '************************** Midfront style code *******************
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0

            ' The armhole depth here drops by a fixed 2.5 and moves 1.25 toward centre front. pP1
            ' lies StrapWidth further toward the side waist, giving the strap's base.
            Call Locate(FArmDepth, FSideWaist, 2.5, FArmDepth)
            FArmDepth.X = FArmDepth.X + 1.25
            pP0.X = FArmDepth.X
            pP0.Y = FArmDepth.Y
            Call Locate(FArmDepth, FSideWaist, udtSetting.StrapWidth, pP1)

            ' Layer 131 holds a 1.5 by 3 rectangle at the origin, marked along its centre line at
            ' x = 0.75.
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            dpP0.X = 0 : dpP0.Y = 0
            dpP1.X = 1.5 : dpP1.Y = 0
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = 0 : dpP0.Y = 0
            dpP1.X = 0 : dpP1.Y = 3
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = 0 : dpP0.Y = 3
            dpP1.X = 1.5 : dpP1.Y = 3
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = 1.5 : dpP0.Y = 0
            dpP1.X = 1.5 : dpP1.Y = 3
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = 0.75 : dpP0.Y = 0
            dpP1.X = 0.75 : dpP1.Y = 3
            Call DrawMarkings(dpP0, dpP1)

            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            Call AddLineBP(pP0, pP1)
            ' LegLength here is the distance from a point half a bust radius in from the dart
            ' point and one radius up, to the front neck point. The strap runs 12 beyond that
            ' length from pP1.
            dpP1.X = FUDartPoint.X - (udtMeas.BustRadius / 2)
            dpP1.Y = FUDartPoint.Y + udtMeas.BustRadius
            LegLength = LINELENGTH(dpP1, gdpFNeckPt)
            Call Locate(pP1, dpP1, LegLength + 12, P0)
            Call AddLineBP(pP1, P0)
            ' The strap end is squared off: P1 is rebuilt with LinePt from P0 using StrapWidth and
            ' -gdRAngle, and the outline closes back to pP0.
            Call Locate(P0, pP1, 0.75, P1)
            Call LinePt(P0, P1, udtSetting.StrapWidth, -gdRAngle, P1)

            Call AddLineBP(P0, P1)
            Call AddLineBP(P1, pP0)


            dpP0.X = 0 : dpP0.Y = pP1.Y + 1
            dpP1.X = FUDartPoint.X : dpP1.Y = pP1.Y + 1
            Call FindInt(pP1, P0, dpP0, dpP1, Int1)
            LegLength = LINELENGTH(dpP1, Int1)
            dpP0.X = 0 : dpP0.Y = FUDartPoint.Y + (udtMeas.BustRadius / 2)
            dpP1.X = FUDartPoint.X : dpP1.Y = FUDartPoint.Y + (udtMeas.BustRadius / 2)
            Call FindInt(pP1, P0, dpP0, dpP1, Int1)
            Call CircleMarking(Int1)

            dpP1.X = 0 : dpP1.Y = pP1.Y
            ' The strap layer is aligned using pP1 and P0 with a target on centre front at pP1's
            ' height.
            Call AlignPieces(101, pP1, P0, pP1, dpP1)

            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The cup's lower edge curves from Int1 to the dart column at LegLength below the dart
            ' point, then runs straight to centre front.
            dpP1.X = Int1.X
            dpP1.Y = Int1.Y - 0.25
            dpP2.X = FUDartPoint.X
            dpP2.Y = FUDartPoint.Y - LegLength
            Call AddArcBP(Int1, dpP1, dpP2)
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y - LegLength
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y - LegLength
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = Int1.X - udtSetting.SeamAll
            dpP0.Y = FUDartPoint.Y + ((udtMeas.BustRadius / 2) + 1.5)
            dpP1.X = udtSetting.SeamAll
            dpP1.Y = FUDartPoint.Y + ((udtMeas.BustRadius / 2) + 1.5)
            Call DrawMarkings(dpP0, dpP1)

            dpP0.X = FUDartPoint.X
            dpP0.Y = FUDartPoint.Y + ((udtMeas.BustRadius / 2) + 1.375)
            gsPieceName = "Place on Fold"
            Call AddTextBP(dpP0, gsPieceName)

            dpP0.X = Int1.X
            dpP0.Y = FUDartPoint.Y + ((udtMeas.BustRadius / 2) + 1.5)
            Call AddLineBP(dpP0, Int1)
            dpP0.X = Int1.X
            dpP0.Y = FUDartPoint.Y + ((udtMeas.BustRadius / 2) + 1.5)
            Call CircleMarking(dpP0)

            dpP0.X = FUDartPoint.X - 0.25 : dpP0.Y = FUDartPoint.Y - LegLength
            Call CircleMarking(dpP0)

            Call CircleMarking(Int1)

            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y - LegLength
            dpP1.X = 0 : dpP1.Y = FUDartPoint.Y + ((udtMeas.BustRadius / 2) + 1.5)
            ' The cup is mirrored about centre front (x = 0), from its lower edge to its top,
            ' which is why it is labelled to be placed on the fold.
            Call MirrorPiece(102, dpP0, dpP1)

            dpP0.X = FUDartPoint.X + 3 : dpP0.Y = FUDartPoint.Y + 3
            dpP1.X = FUDartPoint.X + 3 : dpP1.Y = FUDartPoint.Y - 2
            Call DrawDOGS(dpP0, dpP1)

            dpP0.X = FUDartPoint.X : dpP0.Y = FUDartPoint.Y + 3
            Call DrawText(dpP0, 102)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)


            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y - LegLength + udtSetting.SeamAll
            dpP1.X = 0 : dpP1.Y = 0
            ' LeotardLegStyle 5 gives a plain centre front line; every other value draws it with
            ' DrawCF.
            Select Case udtStyle.LeotardLegStyle
                Case 5
                    Call AddLineBP(dpP0, dpP1)
                Case Else
                    Call DrawCF(dpP0, dpP1) ' Front CF

            End Select

            ' The body on layer 100 repeats the cup's lower line and arc so the two pieces share
            ' the same seam.
            dpP0.X = 0
            dpP0.Y = FUDartPoint.Y - LegLength
            dpP1.X = FUDartPoint.X
            dpP1.Y = FUDartPoint.Y - LegLength
            Call AddLineBP(dpP0, dpP1)
            dpP1.X = Int1.X
            dpP1.Y = Int1.Y - 0.25
            dpP2.X = FUDartPoint.X
            dpP2.Y = FUDartPoint.Y - LegLength
            Call AddArcBP(Int1, dpP1, dpP2)

            dpP0.X = FUDartPoint.X - 0.25
            dpP0.Y = FUDartPoint.Y - LegLength
            Call CircleMarking(dpP0)

            Call AddLineBP(pP1, Int1)
            Call CircleMarking(Int1)


            dpP1.X = -FWaist
            dpP1.Y = 0
            ' Here the top notch is only 1 from the side waist, and the strap base pP1 joins it
            ' directly as the front armhole side.
            Call Locate(dpP1, FArmDepth, 1, dpTNotch)
            Call AddLineBP(pP1, dpTNotch)

            dpP0.X = -FWaist
            dpP0.Y = 0

            dpP1.X = -FHip
            dpP1.Y = -(nHipDepth - 0.5)

            dpP2.X = -FHip
            dpP2.Y = -(nHipDepth - 0.125)
            Call LocatePtArc(dpP0, dpP1, dpP2, 1, dpBNotch)

            Call LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(dpTNotch, dpP0, dpBNotch)

            dpP0.X = -(FWaist / 2)
            dpP0.Y = -5
            dpP1.X = -(FWaist / 2)
            dpP1.Y = 1

            Call DrawDOGS(dpP0, dpP1)

            dpP0.X = 0 : dpP0.Y = 0
            FrontPanelLegCut(dpBNotch, dpP0, 100, colUFront)

            dpP0.X = -3 : dpP0.Y = 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)

            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront)
            If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront)
            If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront)

            ' Each extra layer is moved by a fixed offset: the strap to (-15, 17), the cup to (-3,
            ' 8) and the small piece to (4, 0).
            dpP0.x = -15 : dpP0.y = 17
            SeparatePieces(101, dpP0)
            dpP0.x = -3 : dpP0.y = 8
            SeparatePieces(102, dpP0)
            dpP0.x = 4 : dpP0.y = 0
            SeparatePieces(131, dpP0)

            MaillotInsetBraBack()

        Catch ex As Exception

            GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Draws the inset bra back on layer 104 with a low back neckline. It has no handler of its
    ''' own, so errors go to the caller's Catch when called from MaillotInsetBraFront.
    ''' </summary>
    Friend Sub MaillotInsetBraBack()

        Dim CrotchWidth As Double

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction

        CrotchWidth = udtSetting.CrotchWidth / 2

        Depth = udtMeas.Cb / 2

        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0

        '************************** Midback style code *******************
        Call Locate(BArmDepth, BSideWaist, 2, BArmDepth)
        BArmDepth.X = BArmDepth.X - 0.5

        Call Locate(BSideWaist, BArmDepth, 1, dpTNotch)

        dpP1.X = -(gdBodyWidth - BHip)
        ' The hip curve depth comes straight from udtSetting.HipDepth rather than from the crotch
        ' length as in the other routines.
        dpP1.Y = -(udtSetting.HipDepth - 0.5)

        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(udtSetting.HipDepth - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 1, dpBNotch)

        ' The armhole is a short arc from the lowered armhole depth down to the top notch. Its
        ' length goes to gdBArmLength.
        dpP1.X = BArmDepth.X - 0.25
        dpP1.Y = BArmDepth.Y - 1
        Call AddArcBP(BArmDepth, dpP1, dpTNotch)
        gdBArmLength = LENGTHOFARC(BArmDepth, dpP1, dpTNotch)

        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(udtSetting.HipDepth - 0.5)

        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(udtSetting.HipDepth - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)

        Call AddArcBP(dpTNotch, dpP1, dpBNotch)

        ' The back neckline runs from centre back, 2 below the armhole depth, up to BArmDepth. Its
        ' length is stored as gdBNeckLength, and the centre back line then drops to the indented
        ' waist.
        dpP0.X = -gdBodyWidth : dpP0.Y = BArmDepth.Y - 2
        dpP1.X = -(gdBodyWidth - 0.25) : dpP1.Y = BArmDepth.Y - 2
        Call AddArcBP(dpP0, dpP1, BArmDepth)
        gdBNeckLength = LENGTHOFARC(dpP0, dpP1, BArmDepth)

        dpP0.X = -gdBodyWidth
        dpP0.Y = BArmDepth.Y - 2
        dpP1.X = -(gdBodyWidth - gdCbIndent)
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - (BWaist / 2))
        dpP0.Y = -3
        dpP1.X = -(gdBodyWidth - (BWaist / 2))
        dpP1.Y = 3

        Call DrawDOGS(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - gdCbIndent) : dpP0.Y = 0
        Call BackPanelLegCut(dpBNotch, dpP0, 104, colUBack)

        dpP0.X = -(gdBodyWidth - 2) : dpP0.Y = 4
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack)

        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)

    End Sub
	
	
    ''' <summary>
    ''' Draws only a front shelf bra piece on layer 101: neckline, shoulder, armhole and a straight
    ''' lower edge. It has no back call.
    ''' </summary>
    Friend Sub TankShelfBra()
        Dim Neckline As Double
        Dim pP0 As modStructures.Point2d
        Dim pP1 As modStructures.Point2d
        Dim pP2 As modStructures.Point2d

        Try

            giFBodySide = 0

            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            '======================== Front ========================================
            Call BustCupAdjustment(BustAdj)

            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)

            Depth = udtMeas.Cb / 2

            FArmDepth.X = -FChest
            ' The armhole depth is lowered by Armdrop and raised by twice the bust adjustment.
            ' With Cb 16, Armdrop 1 and BustAdj 0.25 the result is 8 - 1 + 0.5 = 7.5.
            FArmDepth.Y = Depth - udtSetting.Armdrop + (BustAdj * 2)

            ' This level is used as the height passed to DrawNecklineFront and as the shelf's
            ' lower edge. For example, Cb 16, BustDepth 9 and BustRadius 3 give 17 - 9 - 3 = 5.
            Neckline = (udtMeas.Cb + 1) - udtMeas.BustDepth - udtMeas.BustRadius
            Call DrawNecklineFront(0, Neckline, BustAdj, udtSetting.SeamAll, 101, colUCFront)

            ' DrawNecklineFront may change the active layer, so the shelf bra's layer 101 and colour are
            ' set again before drawing continues.
            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' A positive ShoulderLength raises the shoulder point 0.25 before it is moved along
            ' the shoulder line.
            If udtSetting.ShoulderLength > 0 Then ShoulderPt.Y = gdpFShldPt.Y + 0.25
            Call Locate(ShoulderPt, NeckPt, -udtSetting.ShoulderLength, ShoulderPt)
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Call DrawFrontShoulderLine(NeckPt, ShoulderPt, pP2, pP1)

            Call DrawFrontArmhole(NeckPt, ShoulderPt, FChest, FArmDepth, UArmMid, ArmscyeTop, ArmscyeTop)

            ' The side runs from the armhole depth out to 2 beyond the chest width at the lower
            ' edge height. The lower edge then joins it straight from centre front.
            FSideWaist.X = -(FChest + 2)
            FSideWaist.Y = Neckline

            Call AddLineBP(FArmDepth, FSideWaist)

            dpP0.X = 0
            dpP0.Y = Neckline
            Call AddLineBP(dpP0, FSideWaist)

            If udtSetting.SeamAll > 0 Then AddSeams(101, colUCFront)

            dpP0.X = FArmDepth.X + 4 : dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            DrawText(dpP0, 101)

            gActiveCAD.SetLayer(-1, 101)
            gActiveCAD.SetColor(-1, colUCFront)

            ' The piece is moved by its chest width plus 5 along x.
            dpP0.X = FChest + 5 : dpP0.Y = 0
            Call SeparatePieces(101, dpP0)

        Catch ex As Exception

            Call GeneralError(System.Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub
End Module
