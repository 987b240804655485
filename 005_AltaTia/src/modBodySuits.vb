''' <summary>
''' Drafts stretch bodysuit and leggings pattern pieces as lines and arcs in the active CAD drawing:
''' the bodysuit front on layer 100, the bodysuit back on layer 104 and the leggings on layer 108.
''' Waist level is Y 0 and body levels lie below it at negative Y. The front has centre front at X 0
''' and its side toward negative X. The back is offset by gdBodyWidth. BodysuitFront computes its
''' widths, draws the piece and then calls BodysuitBack, which needs the front's shoulder length in
''' gdFShLth. Every routine shares and overwrites the module-level points and measurements, so none
''' of them can rely on values left by another except where it is noted.
''' </summary>
Module modBodySuits

    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private NeckPt As Point2d
    Private ShoulderPt As Point2d
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private FSideHip As Point2d
    Private BSideHip As Point2d
    Private CfWaistPt As Point2d
    Private CbWaistPt As Point2d
    Private dpTNotch As Point2d
    Private dpBNotch As Point2d
    Private ArmscyeTop As Point2d
    Private FlaredSs As Point2d
    Private FlaredInseam As Point2d
    Private dAngle As Double
    Private Distance As Double
    Private FArmDepth As Point2d
    Private BArmDepth As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P3 As Point2d
    Private LegLength As Double
    Private Int1, Int2 As Point2d
    ''' <summary>
    ''' Scratch points that each step sets before use. Some helper calls write their result back
    ''' into one of their own inputs.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As Point2d
    Private FHip, FCrotchExt As Double
    Private BHip, BCrotchExt As Double
    Private FWaist, BWaist As Double
    Private KneeDepth As Double
    Private FGrain, BGrain As Double
    Private Crotch, FHem, BHem As Double
    Private FChest, BChest As Double
    ''' <summary>
    ''' Hem end points at the inseam and at the side seam. The pant-length routines fill them before
    ''' any leg is drawn.
    ''' </summary>
    Private Inseam As Point2d
    Private Depth, nSideseam As Double
    Private FArmTop, BArmTop, FArmBot, BArmBot As Double
    Private Ss As Point2d

    Friend Sub BodysuitFront()

        'calculate body depth
        Try
            Call GetSwimwearChest(FChest, BChest)
            Call GetSwimwearWaist(FWaist, BWaist)
            Call GetSwimwearHip(FHip, BHip)
            ' This is the chest level above the waist, 44% of udtMeas.Cb. For example, a Cb of 16
            ' gives 7.04.
            Depth = udtMeas.Cb * 0.44
            ' The crotch tip extends to the right of centre front by a third of the front hip,
            ' scaled by StretchReduction. For example, FHip 9 with a reduction of 0.9 gives 2.7.
            FCrotchExt = (FHip / 3) * udtSetting.StretchReduction
            ' The leg centre X is -(FHip - FGrain), which is the midpoint between the side hip at
            ' -FHip and the crotch tip at FCrotchExt. With FHip 9 and FCrotchExt 2.7, FGrain is
            ' 5.85 and the centre is at X -3.15. The knee points lie at this centre plus or minus
            ' (FHem/2 + KneeCir).
            FGrain = (FHip + FCrotchExt) / 2
            Crotch = gdCrotchDepth * udtSetting.StretchReduction
            KneeDepth = (udtSetting.KneeDepth) * udtSetting.StretchReduction
            ' The front hem width takes 0.25 off the half hem circumference and the back adds
            ' 0.25, so the front ends up 0.5 narrower than the back before scaling.
            FHem = ((udtSetting.PantHemCir / 2) - 0.25) * udtSetting.StretchReduction
            nSideseam = gdSideseam - 2

            'Front, Plot the top
            'Find the armscye top at the waist measurement
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FWaist
            dpP1.Y = 0
            ' The armhole bottom is placed by Locate on the line from the chest-level side point
            ' to the side waist, using Armdrop as the distance.
            Call Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)

            'Side Waist point
            dpP0.X = -FHip
            dpP0.Y = -udtSetting.HipDepth
            dpP1.X = -FWaist
            dpP1.Y = 0
            Call Locate(dpP1, dpP0, 2, FSideWaist)

            dpP0.X = -FHip
            dpP0.Y = -udtSetting.HipDepth
            dpP1.X = -(FHip - FGrain + ((FHem / 2) + udtSetting.KneeCir))
            dpP1.Y = -(KneeDepth)
            ' FSideHip is placed 2 units from the side hip toward the outer knee point. It starts
            ' the leg side seam in both leg branches below.
            Call Locate(dpP0, dpP1, 2, FSideHip)

            'call the front neckline
            gdFShLth = LINELENGTH(gdpFNeckPt, gdpFShldPt)
            Call DrawNecklineFront(0, 0, 100, colUFront)
            'End neck shape

            'PantLength calculation starts here
            Call BodysuitFrontPantLength(Ss, Inseam)

            ' The neckline routine receives its own layer and colour, so layer 100 and the front
            ' colour are selected again for the lines added next.
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            ' The armhole control point is built in three steps. First it goes from the shoulder
            ' toward the neck by half the vertical drop to the armhole bottom. It is then rotated
            ' by -gdRAngle at the same length. Finally its X is forced to 0.125 to the right of
            ' the shoulder. For example, a shoulder at Y 15 and an armhole bottom at Y 5 give a
            ' length of 5.
            Call Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - FArmDepth.Y) / 2, ArmscyeTop)
            Call LinePt(ShoulderPt, ArmscyeTop, (ShoulderPt.Y - FArmDepth.Y) / 2, -gdRAngle, ArmscyeTop)
            ArmscyeTop.X = ShoulderPt.X + 0.125

            Call AddLineBP(NeckPt, ShoulderPt)
            'add the neckshoulder length
            gdFShLth = LINELENGTH(NeckPt, ShoulderPt)

            Call AddArcBP(ShoulderPt, ArmscyeTop, FArmDepth)
            gdFArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, FArmDepth)

            dpP1.X = -FWaist
            dpP1.Y = 0
            ' dpTNotch sits 1 unit up from the side waist toward the armhole bottom. The straight
            ' side seam ends there and the side curve starts there.
            Call Locate(dpP1, FArmDepth, 1, dpTNotch)
            Call AddLineBP(FArmDepth, dpTNotch)

            dpP0.X = -FWaist
            dpP0.Y = 0
            dpP1.X = -FHip
            dpP1.Y = -(udtSetting.HipDepth - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(udtSetting.HipDepth - 0.125)
            ' Both points lie on the arc from the side waist to just above hip depth. The bottom
            ' notch (parameter 1) has to be taken first, because the 0.75 call overwrites dpP0,
            ' which is also its first input.
            Call LocatePtArc(dpP0, dpP1, dpP2, 1, dpBNotch)
            Call LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(dpTNotch, dpP0, dpBNotch)

            dpP0.X = -FHip
            dpP0.Y = -udtSetting.HipDepth
            Call AddArcBP(dpBNotch, dpP0, FSideHip)

            'Draw the crotch curve
            dpP0.X = 0
            dpP0.Y = 0

            dpP1.X = 0
            dpP1.Y = -Crotch + FCrotchExt
            Call AddLineBP(dpP0, dpP1)

            dpP0.X = 0
            dpP0.Y = -Crotch + FCrotchExt
            dpP1.X = 0
            dpP1.Y = -Crotch + (FCrotchExt - 0.25)
            dpP2.X = FCrotchExt
            dpP2.Y = -Crotch
            Call AddArcBP(dpP0, dpP1, dpP2)

            'draw the horizontal and vertical legs
            If udtSetting.PantsFinLength > KneeDepth - Crotch Then
                dpP1.X = -(FHip - FGrain + ((FHem / 2) + udtSetting.KneeCir))
                dpP1.Y = -KneeDepth
                Call AddLineBP(FSideHip, dpP1)

                ' The inner leg curve runs from the inseam knee point up to the crotch tip, with
                ' its control point 0.25 above the knee.
                dpP0.X = -(FHip - FGrain - ((FHem / 2) + udtSetting.KneeCir))
                dpP0.Y = -KneeDepth
                dpP1.X = -(FHip - FGrain - ((FHem / 2) + udtSetting.KneeCir))
                dpP1.Y = -KneeDepth + 0.25
                dpP2.X = FCrotchExt
                dpP2.Y = -Crotch
                Call AddArcBP(dpP0, dpP1, dpP2)

                dpP0.X = -(FHip - FGrain + ((FHem / 2) + udtSetting.KneeCir))
                dpP0.Y = -KneeDepth
                dpP1.X = -(FHip - FGrain - ((FHem / 2) + udtSetting.KneeCir))
                dpP1.Y = -KneeDepth
                Call DrawKneeline(dpP0, dpP1)

                Select Case udtStyle.PantLegStyle
                    Case Is = 3                    'Flare
                        dpP0.X = -(FHip - FGrain - ((FHem / 2) + udtSetting.KneeCir))
                        dpP0.Y = -KneeDepth
                        ' For a flare, half the flare width is turned into an angle at each knee
                        ' point. The knee-to-hem line keeps its length and is rotated by that
                        ' angle, with opposite signs on the inseam and side so both hem ends move
                        ' outward.
                        dAngle = INCHtoRAD(dpP0, Inseam, ((udtSetting.PantFlare) / 2))
                        LegLength = LINELENGTH(dpP0, Inseam)
                        Call LinePt(dpP0, Inseam, LegLength, dAngle, FlaredInseam)
                        Call AddLineBP(dpP0, FlaredInseam)

                        dpP0.X = -(FHip - FGrain + ((FHem / 2) + udtSetting.KneeCir))
                        dpP0.Y = -KneeDepth
                        dAngle = INCHtoRAD(dpP0, Ss, ((udtSetting.PantFlare) / 2))
                        LegLength = LINELENGTH(dpP0, Ss)
                        Call LinePt(dpP0, Ss, LegLength, -dAngle, FlaredSs)
                        Call AddLineBP(dpP0, FlaredSs)

                        dpP1.X = FlaredInseam.X - 1
                        dpP1.Y = FlaredInseam.Y - 0.25
                        ' The flared hem is curved, with its control point 1 unit to the left of
                        ' and 0.25 below the flared inseam end.
                        Call AddArcBP(FlaredSs, dpP1, FlaredInseam)

                    Case Else                    'Regular, Slim, Bootleg
                        dpP0.X = -(FHip - FGrain + ((FHem / 2) + udtSetting.KneeCir))
                        dpP0.Y = -KneeDepth
                        Call AddLineBP(dpP0, Ss)

                        dpP1.X = -(FHip - FGrain - ((FHem / 2) + udtSetting.KneeCir))
                        dpP1.Y = -KneeDepth
                        Call AddLineBP(Inseam, dpP1)

                        ' A value of 0 closes the hem with a straight line here. A value of 1
                        ' leaves the hem open for the stirrups drawn after the leg.
                        If udtStyle.PantsHemline = 0 Then
                            Call AddLineBP(Ss, Inseam)
                        End If

                End Select

            Else
                dpP1.X = -(FHip - FGrain + ((FHem / 2) + udtSetting.KneeCir))
                dpP1.Y = -KneeDepth
                ' In the short-leg branch the side runs straight from FSideHip to the hem. The hem
                ' line below is drawn whatever PantsHemline is.
                Call AddLineBP(FSideHip, Ss)

                dpP0.X = FCrotchExt
                dpP0.Y = -Crotch
                dpP1.X = Inseam.X
                dpP1.Y = Inseam.Y + 0.25
                ' The inseam curves from the crotch tip to the inseam hem, with its control point
                ' 0.25 above the hem end.
                Call AddArcBP(dpP0, dpP1, Inseam)
                Call AddLineBP(Ss, Inseam)

            End If

            dpP0.X = 0
            dpP0.Y = 0
            dpP1.X = -1
            dpP1.Y = 0
            Call DrawWaistline(dpP0, dpP1)

            If udtStyle.PantsHemline = 1 Then
                dpP0.X = -(FHip - FGrain + ((FHem / 2) + udtSetting.KneeCir))
                dpP0.Y = -KneeDepth
                dpP1.X = -(FHip - FGrain - ((FHem / 2) + udtSetting.KneeCir))
                dpP1.Y = -KneeDepth
                ' The knee points are passed inseam side first and outer side second. The back
                ' call uses the same order.
                Call StirrupsFront(Ss, Inseam, dpP1, dpP0)
            End If

            ' The hem midpoint and a point straight above it at Y 1 are passed together, so the
            ' line between them is vertical.
            Call LocateMid(Ss, Inseam, P0)
            dpP0.X = P0.X
            dpP0.Y = 1
            Call DrawDOGS(P0, dpP0)

            ' Seam allowance is added only when SeamAll is positive, and only to layer 100.
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

            dpP0.X = gdpFShldPt.X + 1
            dpP0.Y = Depth
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)
            gdSloperYOffset = gdSideseam

            ' The back is drawn inside this Try, so errors in it are reported under this method's
            ' name.
            Call BodysuitBack()

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the back as a mirror of the front. Widths are measured from -gdBodyWidth, so the side
    ''' lies at -(gdBodyWidth - width) and the crotch extends further left. This routine has no
    ''' error handler of its own.
    ''' </summary>
    Friend Sub BodysuitBack()

        'calculate body depth

        Call GetSwimwearChest(FChest, BChest)
        Call GetSwimwearWaist(FWaist, BWaist)
        Call GetSwimwearHip(FHip, BHip)
        Depth = udtMeas.Cb * 0.44
        ' The back crotch extension gets 0.75 more than the front before scaling. For example,
        ' BHip 9 with a reduction of 0.9 gives (3 + 0.75) × 0.9 = 3.375.
        BCrotchExt = ((BHip / 3) + 0.75) * udtSetting.StretchReduction  'Subject
        ' gdBodyWidth cancels out, leaving two thirds of BHip, with no StretchReduction applied.
        ' For example, BHip 9 gives 6.
        BGrain = ((gdBodyWidth + (BHip / 3)) - (gdBodyWidth - BHip)) / 2  'Subject
        Crotch = gdCrotchDepth * udtSetting.StretchReduction
        KneeDepth = (udtSetting.KneeDepth) * udtSetting.StretchReduction
        BHem = ((udtSetting.PantHemCir / 2) + 0.25) * udtSetting.StretchReduction  'Subject
        nSideseam = gdSideseam - 2

        'Back, Create the top portion
        'Find the armscye top at the waist measurement

        'call the back neckline
        Call DrawNecklineBack(BackFinLength, 0, 104, colUBack)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        dpP0.X = -(gdBodyWidth - (BChest))
        dpP0.Y = Depth
        BSideWaist.X = -(gdBodyWidth - (BWaist))
        BSideWaist.Y = 0

        ' The back armhole bottom is placed the same way as the front one, on the line from the
        ' chest-level side to the side waist.
        Call Locate(dpP0, BSideWaist, udtSetting.Armdrop, BArmDepth)

        BSideWaist.X = -(gdBodyWidth - (BWaist))
        BSideWaist.Y = 0
        Call Locate(BSideWaist, BArmDepth, 1, dpTNotch)

        dpP1.X = -(gdBodyWidth - (FHip))
        dpP1.Y = -(udtSetting.HipDepth - 0.5)
        dpP2.X = -(gdBodyWidth - (FHip))
        dpP2.Y = -(udtSetting.HipDepth - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 1, dpBNotch)

        dpP0.X = -(gdBodyWidth - (BHip))
        dpP0.Y = -udtSetting.HipDepth
        dpP1.X = -(gdBodyWidth - (BHip) + BGrain - BHem / 2 - (udtSetting.KneeCir))
        dpP1.Y = -(KneeDepth)
        Call Locate(dpP0, dpP1, 2, BSideHip)

        Call Locate(gdpBShldPt, gdpBNeckPt, (gdpBShldPt.Y - BArmDepth.Y) / 2, ArmscyeTop)
        Call LinePt(gdpBShldPt, ArmscyeTop, (gdpBShldPt.Y - BArmDepth.Y) / 2, gdRAngle, ArmscyeTop)
        ArmscyeTop.X = ArmscyeTop.X + 0.5 + udtSetting.BChestWidth
        ArmscyeTop.Y = ArmscyeTop.Y + udtSetting.BChestLevel

        ' This overwrites the front's Ss and Inseam with the back hem ends.
        Call BodysuitBackPantLength(Ss, Inseam)

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' The back shoulder point is moved along the neck-to-shoulder line to gdFShLth from the
        ' neck, so the back shoulder seam matches the front. That value is only correct after
        ' BodysuitFront has run.
        Call Locate(NeckPt, ShoulderPt, gdFShLth, ShoulderPt)
        ' This repeats the front armhole construction but rotates by +gdRAngle and sets X 0.125 to
        ' the left of the shoulder, because the back is mirrored.
        Call Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - BArmDepth.Y) / 2, ArmscyeTop)
        Call LinePt(ShoulderPt, ArmscyeTop, (ShoulderPt.Y - BArmDepth.Y) / 2, gdRAngle, ArmscyeTop)
        ArmscyeTop.X = ShoulderPt.X - 0.125

        Call AddLineBP(NeckPt, ShoulderPt)

        Call AddArcBP(ShoulderPt, ArmscyeTop, BArmDepth)
        gdBArmLength = LENGTHOFARC(ShoulderPt, ArmscyeTop, BArmDepth)

        Call AddLineBP(BArmDepth, dpTNotch)

        dpP0.X = -(gdBodyWidth - (BWaist))
        dpP0.Y = 0
        Call AddLineBP(dpP0, BSideWaist)

        dpP1.X = -(gdBodyWidth - (FHip))
        dpP1.Y = -(udtSetting.HipDepth - 0.5)
        dpP2.X = -(gdBodyWidth - (FHip))
        dpP2.Y = -(udtSetting.HipDepth - 0.125)
        ' The 0.75 point overwrites dpP1, which is also an input to the call. The bottom notch on
        ' the same arc was already found above.
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)
        Call AddArcBP(dpTNotch, dpP1, dpBNotch)

        ' The hip control point sits 0.2 in from the side hip line, toward centre back.
        dpP0.X = -(gdBodyWidth - (BHip - 0.2))
        dpP0.Y = -udtSetting.HipDepth
        Call AddArcBP(dpBNotch, dpP0, BSideHip)

        ' The centre back seam starts 1 unit inside -gdBodyWidth at the waist and slants out to
        ' -gdBodyWidth at the crotch extension height.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = 0
        dpP1.X = -(gdBodyWidth)
        dpP1.Y = -Crotch + BCrotchExt
        Call AddLineBP(dpP0, dpP1)

        'draw the back crotch curve
        dpP0.X = -(gdBodyWidth)
        dpP0.Y = -Crotch + BCrotchExt
        dpP1.X = -(gdBodyWidth + ((BCrotchExt) - 0.25))
        dpP1.Y = -(Crotch - 0.01)
        dpP2.X = -(gdBodyWidth + (BCrotchExt))
        dpP2.Y = -Crotch
        ' For hips over 44, the control point moves from 0.01 above crotch depth to 0.05 below it,
        ' which deepens the back crotch curve.
        If udtMeas.HipCir > 44 Then
            dpP1.Y = -(Crotch + 0.05)
        End If
        Call AddArcBP(dpP0, dpP1, dpP2)

        'hip curve
        If udtSetting.PantsFinLength > KneeDepth - Crotch Then
            dpP1.X = -(gdBodyWidth - (BHip) + BGrain - BHem / 2 - (udtSetting.KneeCir))
            dpP1.Y = -KneeDepth
            Call AddLineBP(BSideHip, dpP1)

            dpP0.X = -(gdBodyWidth + (BCrotchExt))
            dpP0.Y = -Crotch
            dpP1.X = -(gdBodyWidth - (BHip) + BGrain + BHem / 2 + (udtSetting.KneeCir))
            dpP1.Y = -KneeDepth + 0.25
            dpP2.X = -(gdBodyWidth - (BHip) + BGrain + BHem / 2 + (udtSetting.KneeCir))
            dpP2.Y = -KneeDepth
            Call AddArcBP(dpP0, dpP1, dpP2)

            dpP0.X = -(gdBodyWidth - (BHip) + BGrain + BHem / 2 + (udtSetting.KneeCir))
            dpP0.Y = -KneeDepth
            dpP1.X = -(gdBodyWidth - (BHip) + BGrain - BHem / 2 - (udtSetting.KneeCir))
            dpP1.Y = -KneeDepth
            Call DrawKneeline(dpP0, dpP1)

            'draw legline
            Select Case udtStyle.PantLegStyle
                Case Is = 3                    'Flare

                    dpP0.X = -(gdBodyWidth - (BHip) + BGrain + BHem / 2 + (udtSetting.KneeCir))
                    dpP0.Y = -KneeDepth
                    ' The flare signs are the reverse of the front because the back is mirrored.
                    dAngle = INCHtoRAD(dpP0, Inseam, ((udtSetting.PantFlare) / 2))
                    LegLength = LINELENGTH(dpP0, Inseam)
                    Call LinePt(dpP0, Inseam, LegLength, -dAngle, FlaredInseam)
                    Call AddLineBP(dpP0, FlaredInseam)

                    dpP0.X = -(gdBodyWidth - (BHip) + BGrain - BHem / 2 - (udtSetting.KneeCir))
                    dpP0.Y = -KneeDepth
                    dAngle = INCHtoRAD(dpP0, Ss, ((udtSetting.PantFlare) / 2))
                    LegLength = LINELENGTH(dpP0, Ss)
                    Call LinePt(dpP0, Ss, LegLength, dAngle, FlaredSs)
                    Call AddLineBP(dpP0, FlaredSs)

                    ' The back hem control point is 1 unit to the right of the flared inseam end,
                    ' where the front used the left.
                    dpP1.X = FlaredInseam.X + 1
                    dpP1.Y = FlaredInseam.Y - 0.25
                    Call AddArcBP(FlaredSs, dpP1, FlaredInseam)

                Case Else                    'Regular, Slim, Bootleg
                    dpP0.X = -(gdBodyWidth - (BHip) + BGrain - BHem / 2 - (udtSetting.KneeCir))
                    dpP0.Y = -KneeDepth
                    Call AddLineBP(dpP0, Ss)

                    dpP0.X = -(gdBodyWidth - (BHip) + BGrain + BHem / 2 + (udtSetting.KneeCir))
                    dpP0.Y = -KneeDepth
                    Call AddLineBP(dpP0, Inseam)

                    If udtStyle.PantsHemline = 0 Then
                        Call AddLineBP(Ss, Inseam)
                    End If

            End Select

        Else

            Call AddLineBP(BSideHip, Ss)

            dpP0.X = -(gdBodyWidth + (BCrotchExt))
            dpP0.Y = -Crotch
            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + 0.25
            dpP2.X = -(gdBodyWidth - (BHip) + BGrain + BHem / 2 + (udtSetting.KneeCir))
            dpP2.Y = -KneeDepth
            Call AddArcBP(dpP0, dpP1, Inseam)
            Call AddLineBP(Ss, Inseam)

        End If

        If udtStyle.PantsHemline = 1 Then
            dpP0.X = -(gdBodyWidth - (BHip) + BGrain + BHem / 2 + (udtSetting.KneeCir))
            dpP0.Y = -KneeDepth
            dpP1.X = -(gdBodyWidth - (BHip) + BGrain - BHem / 2 - (udtSetting.KneeCir))
            dpP1.Y = -KneeDepth
            Call StirrupsBack(Ss, Inseam, dpP0, dpP1)
        End If

        Call LocateMid(Ss, Inseam, P0)
        dpP0.X = P0.X
        dpP0.Y = 1
        Call DrawDOGS(P0, dpP0)

        ' The label sits 2 units beyond centre back at chest level.
        dpP0.X = -(gdBodyWidth + 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If

        ' The back is moved only after seams are added, so the allowance on layer 104 moves with
        ' it.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)
        gdSloperYOffset = gdSideseam

    End Sub

    ''' <summary>
    ''' Draws the leggings as one piece, with front and back joined along the side line at X -FHip.
    ''' The waist comes from LowWaist and the hips from a quarter of HipCir each. The piece also
    ''' records the waist, crotch and hem lengths in globals.
    ''' </summary>
    Friend Sub TightsFront()

        Try

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            FWaist = (udtSetting.LowWaist / 4) * udtSetting.StretchReduction
            BWaist = (udtSetting.LowWaist / 4) * udtSetting.StretchReduction
            FHip = (udtMeas.HipCir / 4) * udtSetting.StretchReduction  'Subject
            FCrotchExt = (FHip / 3) * udtSetting.StretchReduction  'Subject
            FGrain = ((FHip + FCrotchExt) / 2) * udtSetting.StretchReduction

            Crotch = gdCrotchDepth * udtSetting.StretchReduction  'Subject

            FHem = (udtSetting.PantHemCir / 2) * udtSetting.StretchReduction 'Subject
            BHip = (udtMeas.HipCir / 4) * udtSetting.StretchReduction  'Subject
            BCrotchExt = ((BHip / 3) + 0.75) * udtSetting.StretchReduction  'Subject
            BGrain = (((gdBodyWidth + (BHip / 3)) - (gdBodyWidth - BHip)) / 2) * udtSetting.StretchReduction  'Subject
            BHem = (udtSetting.PantHemCir / 2) * udtSetting.StretchReduction 'Subject

            'Front, plot the waist points
            CfWaistPt.X = -(FHip - FWaist)
            CfWaistPt.Y = 0

            CbWaistPt.X = (-(FHip + BWaist))
            CbWaistPt.Y = 2

            'Side Waist point
            FSideWaist.X = -FHip
            FSideWaist.Y = 0

            ' Only the Y values from the front pant length are kept. The hem ends are set FHem to
            ' the right and BHem to the left of the side line, so the hem is centred on it. For
            ' example, PantHemCir 10 with a reduction of 0.9 gives a hem 9 wide.
            Call BodysuitFrontPantLength(Ss, Inseam)
            Inseam.X = (FSideWaist.X + FHem)
            Ss.X = (FSideWaist.X - BHem)

            dpP1.X = -FHip
            dpP1.Y = Inseam.Y
            ' The markings run down the side line from the waist to hem level.
            Call DrawMarkings(FSideWaist, dpP1)

            dpP1.X = -FHip
            dpP1.Y = 0
            Call AddArcBP(CfWaistPt, dpP1, CbWaistPt)
            gdFWaistLength = LENGTHOFARC(CfWaistPt, dpP1, CbWaistPt)

            dpP1.X = 0
            dpP1.Y = -Crotch + FCrotchExt
            Call AddLineBP(CfWaistPt, dpP1)
            ' The front crotch length adds the straight centre front line to the crotch arc. The
            ' back length is built the same way below.
            gdFCrotchLength = LINELENGTH(CfWaistPt, dpP1)

            dpP0.X = 0
            dpP0.Y = -Crotch + FCrotchExt
            dpP1.X = 0.1
            dpP1.Y = -Crotch + (FCrotchExt - 0.25)
            dpP2.X = FCrotchExt
            dpP2.Y = -Crotch
            Call AddArcBP(dpP0, dpP1, dpP2)
            gdFCrotchLength += LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP1.X = -(gdBodyWidth)
            dpP1.Y = -Crotch + BCrotchExt
            Call AddLineBP(CbWaistPt, dpP1)
            gdBCrotchLength = LINELENGTH(CbWaistPt, dpP1)

            dpP0.X = -(gdBodyWidth)
            dpP0.Y = -Crotch + BCrotchExt
            dpP1.X = -(gdBodyWidth + ((BCrotchExt) - 0.25))
            dpP1.Y = -(Crotch - 0.1)
            dpP2.X = -(gdBodyWidth + (BCrotchExt))
            dpP2.Y = -Crotch
            Call AddArcBP(dpP0, dpP1, dpP2)
            gdBCrotchLength += LENGTHOFARC(dpP0, dpP1, dpP2)

            'draw the front crotch curve
            dpP0.X = FCrotchExt
            dpP0.Y = -Crotch
            dpP1.X = Inseam.X
            dpP1.Y = Inseam.Y + 0.25
            Call AddArcBP(dpP0, dpP1, Inseam)

            ' This test and the knee line use the unscaled KneeDepth and crotch depth. The knee
            ' line spans 4 units either side of the side line.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP0.X = -(FHip + 4)
                dpP0.Y = -udtSetting.KneeDepth
                dpP1.X = -(FHip - 4)
                dpP1.Y = -udtSetting.KneeDepth
                Call DrawKneeline(dpP0, dpP1)
            End If

            'draw the straight seam
            dpP0.X = -(gdBodyWidth + BCrotchExt)
            dpP0.Y = -Crotch
            dpP1.X = Ss.X
            dpP1.Y = Ss.Y + 0.25
            Call AddArcBP(dpP0, dpP1, Ss)
            Call AddLineBP(Ss, Inseam)
            gdFHemline = LINELENGTH(Ss, Inseam)

            If udtSetting.SeamAll > 0 Then
                Call AddSeams(108, colLFront, True)
            End If

            Call LocateMid(Ss, Inseam, P0)
            dpP0.X = P0.X
            dpP0.Y = -3
            ' The grain line runs from 1 + GodetHeight above the hem midpoint to Y -3 at the same
            ' X.
            P0.Y = P0.Y + 1.0 + udtSetting.GodetHeight
            Call DrawDOGS(P0, dpP0)

            dpP0.X = -4
            dpP0.Y = -4
            gsPieceName = "Leggings"
            Call DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, ex)
        End Try

    End Sub

End Module
