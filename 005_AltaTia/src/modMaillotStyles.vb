' Drafts one-piece maillot swimsuit patterns in the active CAD drawing in tank, halter, empire,
' princess-tank and bandeau styles, and also drafts a bra lining for the halter front. Each front
' routine does the same steps in order. It reads the chest, waist and hip figures, draws the front
' on layer 100 (plus a second panel on 102 for empire and princess), and passes the side-seam end
' point to a leg-cut routine. It then adds seams when SeamAll is positive and calls its matching
' back routine. The back routines draw on layer 104 (and 105), placed left by gdBodyWidth, then
' move the pieces apart. Front and back share the module-level points and sizes, and some back
' routines read Crotch or dHipDepth as the front left them, so they must run after it.
Option Explicit On

Module modMaillotStyles
    '****************************************************************
    'Maillot Tank
    '****************************************************************
    Private bReturnVal As Boolean = False
    ''' <summary>
    ''' Working points shared by the routines; each front/back pair overwrites them, and NeckPt and
    ''' ShoulderPt are moved to the strap ends before they are drawn.
    ''' </summary>
    Private NeckPt, ShoulderPt, ArmscyeTop As Point2d
    Private BInseam As Double
    Private LegLength As Double
    Private CfNeckPt, CfWaistPt As Point2d
    Private CbNeckPt, CbWaistPt As Point2d
    Private FSideWaist, BSideWaist As Point2d
    Private FArmDepth, BArmDepth As Point2d
    Private FUDartPoint, BUDartPoint As Point2d
    ''' <summary>
    ''' P0, P1, P2 and Int1 are reused for different jobs inside one routine (strap midpoint,
    ''' armscye helper, princess seam ends, bandeau side top), so a value is only meaningful right
    ''' after it is set.
    ''' </summary>
    Private P0, P1, P2, P3, Int1 As Point2d
    ''' <summary>
    ''' dpP0 to dpP2 are the argument points rebuilt before each drawing call; several calls also
    ''' write their result back into one of them, so each block sets every coordinate it needs
    ''' first.
    ''' </summary>
    Private dpP0, dpP1, dpP2 As Point2d
    ''' <summary>
    ''' Half-body widths are read after GetSwimwearChest, GetSwimwearWaist and GetSwimwearHip are
    ''' called with them; Crotch keeps its last value between a front routine and the back routine
    ''' it calls.
    ''' </summary>
    Private FHip, BHip, FWaist, BWaist, Crotch, FChest, BChest As Double
    Private Inseam As Point2d
    ''' <summary>
    ''' FSw is set only in MaillotHalterFront and is read again by HalterFrontBraLining, which does
    ''' not set it.
    ''' </summary>
    Private FSw, Depth As Double
    Private Chest As Double
    Private Cb As Double
    Private FArmTop, BArmTop As Double
    Private FArmBot, BArmBot As Double
    ''' <summary>
    ''' dHipDepth is set by every front routine and by MaillotBandeauBack; MaillotHalterBack reads
    ''' the value the halter front left.
    ''' </summary>
    Private FInseam, dHipDepth As Double
    ''' <summary>
    ''' dpTNotch is the upper side-seam notch, 1 unit from the side waist toward the arm depth;
    ''' dpBNotch is the lower one on the hip curve and is the start point given to the leg cut.
    ''' </summary>
    Private dpTNotch, dpBNotch As Point2d

    ''' <summary>
    ''' Draws the tank front on layer 100 with CF at x = 0 and the natural waist at y = 0, the body
    ''' extending to negative X, then draws the back through MaillotTankBack inside the same Try.
    ''' </summary>
    Friend Sub MaillotTankFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            GetSwimwearChest(FChest, BChest)
            GetSwimwearWaist(FWaist, BWaist)
            GetSwimwearHip(FHip, BHip)

            ' CalcNeckline and CalcNeckShoulderPoints run before gdpFNeckPt and gdpFShldPt are
            ' read below.
            CalcNeckline()
            CalcNeckShoulderPoints()

            ' Equal waist and hip would put all three hip-curve points on one vertical line, which
            ' cannot define an arc, so the hip is widened by 0.25.
            If FWaist = FHip Then
                FHip = FWaist + 0.25
            End If

            ' Worked example: Cb 15 gives Depth 6.6; CrotchLength 26 with StretchReduction 0.9
            ' gives Crotch (13 - 1.25) * 0.9 = 10.575 and dHipDepth 10.575 / 2 - 1 = 4.2875;
            ' CrotchWidth 3 gives FInseam 1.5.
            Depth = udtMeas.Cb * 0.44
            Crotch = (((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction)
            dHipDepth = (Crotch / 2) - 1
            FInseam = (udtSetting.CrotchWidth / 2)

            ' FArmDepth comes from Locate on the line from the chest point (-FChest, Depth) to the
            ' side waist (-FWaist, 0) with distance 1; the halter passes 2 here.
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FWaist
            dpP1.Y = 0
            Call Locate(dpP0, dpP1, 1, FArmDepth)

            CfNeckPt.X = 0
            ' The CF neck sits FNeckDepth below the full CF length.
            CfNeckPt.Y = (udtMeas.Cf) - udtSetting.FNeckDepth
            CfWaistPt.X = 0
            CfWaistPt.Y = 0


            ' The shared neck and shoulder points are copied field by field, so moving the strap
            ' ends below changes only the module copies.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Locate the strap tops
            LocateMid(NeckPt, ShoulderPt, P0)
            ' P0 is the neck-shoulder midpoint; each end is set StrapWidth/2 from it toward its
            ' own side, so a StrapWidth of 1 leaves the two ends 0.5 either side of the midpoint.
            Locate(P0, NeckPt, udtSetting.StrapWidth / 2, NeckPt)
            Locate(P0, ShoulderPt, udtSetting.StrapWidth / 2, ShoulderPt)

            ' Leg style 5 draws CF as a plain line; every other style draws it with DrawCF and
            ' tags it as the mirror line.
            Select Case udtStyle.LeotardLegStyle
                Case 5 'Mirror Pattern
                    Call AddLineBP(CfNeckPt, CfWaistPt)
                Case Else 'Normal

                    Call DrawCF(CfNeckPt, CfWaistPt)

                    'Last line drawn
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    ' gActiveCAD.Last is read straight after DrawCF so that glEHandle0 is the CF
                    ' line; drawing anything between would tag a different entity.
                    Call SetMirrorLineXData(glEHandle0)

                    ' With seam allowance on, a marking continues the CF upward by SeamAll past
                    ' the neck.
                    If (udtSetting.SeamAll > 0) Then
                        dpP1.X = CfNeckPt.X
                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawMarkings(CfNeckPt, dpP1)
                    End If
            End Select

            ' Front neckline: an arc from CF neck through a point 0.25 to its left at the same
            ' height, up to a point 0.6875 + FNeckWidth right of the strap neck end and 1.8125 +
            ' FNeckHeight above CF neck.
            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            dpP2.X = (NeckPt.X) + 0.6875 + udtSetting.FNeckWidth
            dpP2.Y = ((CfNeckPt.Y) + 1.8125) + udtSetting.FNeckHeight
            Call AddArcBP(dpP2, dpP1, dpP0)
            ' LegLength here holds the neckline arc length, which is added to the straight run
            ' from the strap neck end to give gdFNeckLength.
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP1.X = (NeckPt.X) + 0.6875 + udtSetting.FNeckWidth
            dpP1.Y = ((CfNeckPt.Y) + 1.8125) + udtSetting.FNeckHeight
            Call AddLineBP(NeckPt, dpP1)
            gdFNeckLength = LINELENGTH(NeckPt, dpP1) + LegLength


            Call AddLineBP(NeckPt, ShoulderPt)

            ' Half the vertical drop from shoulder to FArmDepth sets the step along the shoulder
            ' line and along the perpendicular; only the Y that LinePt gives is kept, because X is
            ' then fixed 0.25 + FChestWidth right of the shoulder end and FChestLevel raises Y.
            Call Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - FArmDepth.Y) / 2, P0)
            Call LinePt(ShoulderPt, P0, (ShoulderPt.Y - FArmDepth.Y) / 2, -gdRAngle, ArmscyeTop)
            ArmscyeTop.X = ShoulderPt.X + 0.25 + udtSetting.FChestWidth
            ArmscyeTop.Y = ArmscyeTop.Y + udtSetting.FChestLevel
            Call AddLineBP(ShoulderPt, ArmscyeTop)
            gdFArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)

            ' Armhole curve: from the armscye top through a point 0.25 straight below it to
            ' FArmDepth; gdFArmLength is the straight top run plus this arc.
            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y - 0.25
            Call AddArcBP(ArmscyeTop, dpP1, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, dpP1, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            ' The shoulder length reported for the tank is the strap width.
            gdFShLth = udtSetting.StrapWidth

            ' Side seam: a straight piece from FArmDepth down to the upper notch, then a curve
            ' from that notch over the hip.
            dpP1.X = -FWaist
            dpP1.Y = 0
            Call Locate(dpP1, FArmDepth, 1, dpTNotch)
            Call AddLineBP(FArmDepth, dpTNotch)

            ' The hip curve runs from the side waist to two hip-width points just above dHipDepth;
            ' with dHipDepth 4.2875 they sit at y -3.7875 and -4.1625. LocatePtArc at 1 gives the
            ' lower notch, and at 0.75 a point written back into dpP0 as the middle of the drawn
            ' curve.
            dpP0.X = -FWaist
            dpP0.Y = 0
            dpP1.X = -FHip
            dpP1.Y = -(dHipDepth - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(dHipDepth - 0.125)
            Call LocatePtArc(dpP0, dpP1, dpP2, 1, dpBNotch)
            Call LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(dpTNotch, dpP0, dpBNotch)

            ' DrawDOGS gets a vertical segment at half the waist width, from y -3 to 3.
            dpP0.X = -(FWaist / 2)
            dpP0.Y = -3
            dpP1.X = -(FWaist / 2)
            dpP1.Y = 3
            DrawDOGS(dpP0, dpP1)

            'Continue the side seam and send the information to the legstyle
            MaillotFrontLegCut(dpBNotch, FWaist, FHip, dHipDepth, FInseam, Crotch)

            ' The piece label goes at (-3, 2), with gsPieceName set before DrawStyleText reads it.
            dpP0.X = -3
            dpP0.Y = 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            'Add seams
            If udtSetting.SeamAll > 0 Then
                ' Seams are added to layer 100 only after every front entity, the leg cut
                ' included, has been drawn.
                AddSeams(100, colUFront, True)
            End If

            'Back
            MaillotTankBack()

        Catch exErr As Exception
            ' GetCurrentMethod gives this routine's name even when the failure came from
            ' MaillotTankBack, which has no handler of its own.
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, exErr)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the tank back on layer 104 with centre back at x = -gdBodyWidth; side points sit at
    ''' -(gdBodyWidth - width), so their widths are measured from centre back. It relies on its
    ''' caller's handler for errors.
    ''' </summary>
    Friend Sub MaillotTankBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'Calc the correct waist and hip measurements
        GetSwimwearChest(FChest, BChest)
        GetSwimwearWaist(FWaist, BWaist)
        GetSwimwearHip(FHip, BHip)

        ' The back CB is 1.5 shorter than the measured Cb, while Depth still uses the full Cb: Cb
        ' 15 gives 13.5 and 6.6.
        Cb = udtMeas.Cb - 1.5
        Depth = udtMeas.Cb * 0.44

        If BWaist = BHip Then
            BHip = BWaist + 0.25
        End If

        ' dHipDepthBack is taken from Crotch before Crotch is recomputed two lines down, so it
        ' uses the value MaillotTankFront left; with unchanged measurements both formulas give the
        ' same number.
        Dim dHipDepthBack As Double = (Crotch / 2) - 1
        Dim dBinseam As Double = udtSetting.CrotchWidth / 2

        Crotch = (((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction)

        ' BArmDepth comes from Locate between two points on x = -(gdBodyWidth - BChest) at y Depth
        ' and 0, then shifts 0.5 toward centre back: gdBodyWidth 20 and BChest 8 give x -12, then
        ' -12.5.
        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - BChest)
        dpP1.Y = 0
        Call Locate(dpP0, dpP1, 1, BArmDepth)
        BArmDepth.X = BArmDepth.X - 0.5

        NeckPt.X = gdpBNeckPt.X
        NeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'Locate the strap tops
        LocateMid(NeckPt, ShoulderPt, P0)
        Call Locate(P0, NeckPt, udtSetting.StrapWidth / 2, NeckPt)
        Call Locate(P0, ShoulderPt, udtSetting.StrapWidth / 2, ShoulderPt)

        ' The back hip curve matches the front's but uses back widths and dHipDepthBack; only the
        ' notches are found here, and the curve is drawn after the armhole.
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        Call Locate(BSideWaist, BArmDepth, 1, dpTNotch)

        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(dHipDepthBack - 0.5)
        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(dHipDepthBack - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 1, dpBNotch)

        ' The CB neck sits BNeckDepth below the shortened Cb.
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = Cb - udtSetting.BNeckDepth
        'Armscye
        Call Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - BArmDepth.Y) / 2, ArmscyeTop)
        Call LinePt(ShoulderPt, ArmscyeTop, (ShoulderPt.Y - BArmDepth.Y) / 2, gdRAngle, ArmscyeTop)
        ' The armscye top is set 0.25 toward centre back from the shoulder end plus BChestWidth,
        ' and halfway down from shoulder to BArmDepth plus BChestLevel: shoulder Y 14 and
        ' BArmDepth Y 6 give Y 10 + BChestLevel.
        ArmscyeTop.X = ShoulderPt.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        ' Back neckline: an arc from CB neck through a point 0.25 off CB at the same height, to a
        ' point 0.6875 left of the strap neck end plus BNeckWidth and 1.8125 + BNeckHeight up; the
        ' straight run to the strap end completes gdBNeckLength.
        dpP1.X = CbNeckPt.X + 0.25
        dpP1.Y = CbNeckPt.Y
        dpP2.X = (NeckPt.X) - 0.6875 + udtSetting.BNeckWidth
        dpP2.Y = (CbNeckPt.Y) + 1.8125 + udtSetting.BNeckHeight
        Call AddArcBP(dpP2, dpP1, CbNeckPt)

        LegLength = LENGTHOFARC(CbNeckPt, dpP1, dpP2)
        dpP0.X = (NeckPt.X) - 0.6875 + udtSetting.BNeckWidth
        dpP0.Y = (CbNeckPt.Y) + 1.8125 + udtSetting.BNeckHeight
        Call AddLineBP(dpP0, NeckPt)
        gdBNeckLength = LegLength + LINELENGTH(dpP0, NeckPt)


        ' The centre back line runs from 1 unit in from CB at the waist up to CB neck: x -19 to
        ' -20 when gdBodyWidth is 20.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = 0
        Call AddLineBP(dpP0, CbNeckPt)
        Call AddLineBP(NeckPt, ShoulderPt)
        Call AddLineBP(ShoulderPt, ArmscyeTop)
        gdBArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        'Finish seam
        Call AddLineBP(BArmDepth, dpTNotch)
        ' The hip points are rebuilt because dpP1 and dpP2 were reused for the neck and armhole;
        ' the point at 0.75 becomes the middle of the lower side curve.
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(dHipDepthBack - 0.5)
        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(dHipDepthBack - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)
        Call AddArcBP(dpTNotch, dpP1, dpBNotch)

        dpP0.X = -(gdBodyWidth - (BWaist / 2))
        dpP0.Y = -3
        dpP1.X = -(gdBodyWidth - (BWaist / 2))
        dpP1.Y = 3
        DrawDOGS(dpP0, dpP1)

        MaillotBackLegCut(dpBNotch, BWaist, BHip, dHipDepthBack, dBinseam, Crotch)

        ' The label sits 2 in from centre back and 2 above the waist.
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        'Add seams
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        'Separate pieces
        GetSeparatePiecesBackOffset(dpP0)
        ' dpP0 is passed to GetSeparatePiecesBackOffset and then used as the shift for everything
        ' on layer 104.
        SeparatePieces(104, dpP0)
    End Sub

    ''' <summary>
    ''' Halter front: a low neckline from CF to a point at two-thirds of FSw that joins the armhole
    ''' directly, with no shoulder line, followed by MaillotHalterBack with nNotchPos left at 0.
    ''' </summary>
    Friend Sub MaillotHalterFront()
        Dim nNotchPos As Double = 0
        Dim dBinseam As Double = 0

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'Calc the correct waist and hip measurements
            GetSwimwearChest(FChest, BChest)
            GetSwimwearWaist(FWaist, BWaist)
            GetSwimwearHip(FHip, BHip)

            CalcNeckline()
            CalcNeckShoulderPoints()

            If FWaist = FHip Then
                FHip = FWaist + 0.25
            End If


            Crotch = (((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction)
            dBinseam = udtSetting.CrotchWidth / 2
            dHipDepth = (Crotch / 2) - 1
            ' FSw is half the front width and is kept for HalterFrontBraLining; FWidth 12 gives
            ' FSw 6 and a neck end at x -4.02.
            FSw = udtMeas.FWidth / 2
            Depth = udtMeas.Cb * 0.44
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FWaist
            dpP1.Y = 0
            Call Locate(dpP0, dpP1, 2, FArmDepth)

            CfWaistPt.X = 0
            CfWaistPt.Y = 0
            CfNeckPt.X = 0
            ' The halter CF neck is fixed 2 below Cf instead of using FNeckDepth.
            CfNeckPt.Y = udtMeas.Cf - 2

            'Side seam
            Select Case udtStyle.LeotardLegStyle
                Case 5 'Mirror Pattern
                    Call AddLineBP(CfNeckPt, CfWaistPt)
                Case Else 'Normal
                    Call DrawCF(CfNeckPt, CfWaistPt)

                    'Last line drawn
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                    ' With seam allowance on, DrawCF extends the CF line SeamAll above the neck.
                    If (udtSetting.SeamAll > 0) Then
                        dpP1.X = CfNeckPt.X
                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawCF(CfNeckPt, dpP1)
                    End If

            End Select

            ' Neck arc from CF neck through (-0.25, same Y) to the neck end 0.25 higher at x =
            ' -0.67 * FSw; its length alone becomes gdFNeckLength.
            dpP0.X = 0
            dpP0.Y = udtMeas.Cf - 2
            dpP1.X = -0.25
            dpP1.Y = udtMeas.Cf - 2
            dpP2.X = -(FSw * 0.67)
            dpP2.Y = udtMeas.Cf - 1.75
            Call AddArcBP(dpP0, dpP1, dpP2)
            gdFNeckLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -(FSw * 0.67)
            dpP0.Y = udtMeas.Cf - 1.75
            'Armscye
            Call Locate(FArmDepth, dpP0, 0.25, dpP1)
            dpP1.X = dpP1.X + 0.1

            Call AddArcBP(dpP0, dpP1, FArmDepth)
            gdFArmLength = LENGTHOFARC(dpP0, dpP1, FArmDepth)

            dpP1.X = -FWaist
            dpP1.Y = 0
            Call Locate(dpP1, FArmDepth, 1, dpTNotch)
            Call AddLineBP(FArmDepth, dpTNotch)

            dpP0.X = -FWaist
            dpP0.Y = 0
            dpP1.X = -FHip
            dpP1.Y = -(dHipDepth - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(dHipDepth - 0.125)
            Call LocatePtArc(dpP0, dpP1, dpP2, 1, dpBNotch)
            Call LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(dpTNotch, dpP0, dpBNotch)

            'Draw the DOG
            dpP0.X = -(FWaist / 2)
            dpP0.Y = 3
            dpP1.X = dpP0.X
            dpP1.Y = -3
            DrawDOGS(dpP0, dpP1)

            'Continue the side seam and send the information to the legstyle
            MaillotFrontLegCut(dpBNotch, FWaist, FHip, dHipDepth, dBinseam, Crotch)

            ' The label sits 2 left of CF, level with the arm depth.
            dpP0.X = -2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            'Add seams
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            'Back
            MaillotHalterBack(nNotchPos)

        Catch exErr As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, exErr)
        End Try
    End Sub

    ''' <summary>
    ''' Draws the halter back on layer 104; dHipDepth is not recomputed here, so the hip curve and
    ''' leg cut use the halter front's value and this routine must run after MaillotHalterFront.
    ''' </summary>
    Friend Sub MaillotHalterBack(ByVal nNotchPos As Double)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'Calc the correct waist and hip measurements
        GetSwimwearChest(FChest, BChest)
        GetSwimwearWaist(FWaist, BWaist)
        GetSwimwearHip(FHip, BHip)
        If BWaist = BHip Then
            BHip = BWaist + 0.25
        End If

        Crotch = (((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction)
        BInseam = udtSetting.CrotchWidth / 2

        Cb = udtMeas.Cb - 1.5
        Depth = udtMeas.Cb * 0.44
        ' The arm depth here is the back chest point itself, at Depth on x = -(gdBodyWidth -
        ' BChest), with no Locate step.
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = Depth
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        Call Locate(BSideWaist, BArmDepth, 1, dpTNotch)

        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(dHipDepth - 0.5)
        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(dHipDepth - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 1, dpBNotch)

        ' P0, taken 1.5 from BArmDepth toward the side waist, is where the back top meets the side
        ' seam; CB neck is placed 2 below it.
        Call Locate(BArmDepth, BSideWaist, 1.5, P0)
        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = (P0.Y) - 2
        'Add the neck arc
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = CbNeckPt.Y

        ' Top edge arc from CB through a point 0.25 off CB at the same height to P0; its length is
        ' gdBNeckLength.
        Call AddArcBP(CbNeckPt, dpP1, P0)
        gdBNeckLength = LENGTHOFARC(CbNeckPt, dpP1, P0)

        dpP1.X = -(gdBodyWidth - 1)
        dpP1.Y = 0
        Call AddLineBP(CbNeckPt, dpP1)

        ' The side seam starts at P0, not at BArmDepth, so nothing is drawn above P0 on the side.
        Call AddLineBP(P0, dpTNotch)
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(dHipDepth - 0.5)
        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(dHipDepth - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)
        Call AddArcBP(dpTNotch, dpP1, dpBNotch)

        ' The DOGS segment starts 3 below P0 and runs down to y -5.
        dpP0.X = -(gdBodyWidth - (BWaist / 2))
        dpP0.Y = (P0.Y) - 3
        dpP1.X = -(gdBodyWidth - (BWaist / 2))
        dpP1.Y = -5
        Call DrawDOGS(dpP0, dpP1)

        MaillotBackLegCut(dpBNotch, BWaist, BHip, dHipDepth, BInseam, Crotch)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = (P0.Y) - 4
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        'Add seams
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        'Separate pieces
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
    End Sub

    ''' <summary>
    ''' Bra lining for the halter front on layer 131: the halter neck and armhole, ending at a band
    ''' level below the bust point. It reads FSw from module state, so its neckline depends on
    ''' MaillotHalterFront having run first.
    ''' </summary>
    Friend Sub HalterFrontBraLining(ByVal nNotchPos As Double)
        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        'Draw the top
        FWaist = udtMeas.WaistCir / 4
        Depth = udtMeas.Cb * 0.44
        FChest = (udtMeas.ChestCir / 4) * udtSetting.StretchReduction

        ' FUDartPoint is half the bust-point span left of CF and a third of Cf up: BustPoint 8 and
        ' Cf 15 give (-4, 5).
        FUDartPoint.X = -(udtMeas.BustPoint / 2)
        FUDartPoint.Y = (udtMeas.Cf / 3)

        dpP0.X = -FChest
        dpP0.Y = Depth
        dpP1.X = -FWaist
        dpP1.Y = 0
        Call Locate(dpP0, dpP1, 2, FArmDepth)

        ' CF runs from the band level, BustRadius + 1 below the dart point, up to Cf - 2; with
        ' BustRadius 3 and dart Y 5 the band is at y 1.
        dpP0.X = 0
        dpP0.Y = FUDartPoint.Y - (udtMeas.BustRadius + 1)
        dpP1.X = 0
        dpP1.Y = udtMeas.Cf - 2
        Call DrawCF(dpP0, dpP1)

        'Last line drawn
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        'NeckLine
        dpP0.X = 0
        ' The neck and armhole repeat MaillotHalterFront's points exactly, but their lengths are
        ' not stored again.
        dpP0.Y = udtMeas.Cf - 2
        dpP1.X = -0.25
        dpP1.Y = udtMeas.Cf - 2
        dpP2.X = -(FSw * 0.67)
        dpP2.Y = udtMeas.Cf - 1.75
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -(FSw * 0.67)
        dpP0.Y = udtMeas.Cf - 1.75
        'Armscye
        Call Locate(FArmDepth, dpP0, 0.25, dpP1)
        dpP1.X = dpP1.X + 0.1
        Call AddArcBP(dpP0, dpP1, FArmDepth)

        ' gdFBottomBand is measured from three points at the band level; nothing is drawn there.
        dpP0.X = 0
        dpP0.Y = FUDartPoint.Y - (udtMeas.BustRadius + 1)
        dpP1.X = -FUDartPoint.X + 0.25
        dpP1.Y = FUDartPoint.Y - (udtMeas.BustRadius + 1)
        dpP2.X = -FUDartPoint.X
        dpP2.Y = FUDartPoint.Y - (udtMeas.BustRadius + 1)
        gdFBottomBand = LENGTHOFARC(dpP0, dpP1, dpP2)

        ' The DOGS segment here is horizontal, 1 below Depth, from x -1 to 2 inside the waist
        ' width.
        dpP0.X = -1
        dpP0.Y = Depth - 1
        dpP1.X = -(FWaist - 2)
        dpP1.Y = Depth - 1
        DrawDOGS(dpP0, dpP1)

        dpP0.X = -2
        dpP0.Y = FUDartPoint.Y - (udtMeas.BustRadius - 1)
        gsPieceName = "Bra Lining"
        Call DrawText(dpP0, 131)

        ' Seams for the lining go on its own layer, 131.
        If udtSetting.SeamAll > 0 Then
            AddSeams(131, colYFront, True)
        End If

    End Sub


    ''' <summary>
    ''' Empire front: a bodice on layer 100 from the neck down to a seam raised RaiseWaist above the
    ''' waist, and a lower front on layer 102 from that seam to the leg. The seam line is drawn on
    ''' both layers so each piece is closed, then MaillotEmpireBack runs.
    ''' </summary>
    Friend Sub MaillotEmpireFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'Calc the correct waist and hip measurements
            GetSwimwearChest(FChest, BChest)
            GetSwimwearWaist(FWaist, BWaist)
            GetSwimwearHip(FHip, BHip)

            CalcNeckline()
            CalcNeckShoulderPoints()

            If FWaist = FHip Then
                FHip = FWaist + 0.25
            End If

            Depth = udtMeas.Cb * 0.44
            Crotch = (((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction)
            dHipDepth = (Crotch / 2) - 1
            FInseam = udtSetting.CrotchWidth / 2

            CfNeckPt.X = 0
            CfNeckPt.Y = (udtMeas.Cf) - udtSetting.FNeckDepth
            CfWaistPt.X = 0
            ' The empire seam sits RaiseWaist above the natural waist at CF.
            CfWaistPt.Y = udtSetting.RaiseWaist

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FWaist
            dpP1.Y = 0
            Call Locate(dpP0, dpP1, 1, FArmDepth)

            FSideWaist.X = -FWaist
            FSideWaist.Y = 0
            ' The side end of the empire seam is RaiseWaist along the side seam from the side
            ' waist toward FArmDepth, so it follows the slanted seam instead of rising straight
            ' up.
            Call Locate(FSideWaist, FArmDepth, udtSetting.RaiseWaist, FSideWaist)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Locate the strap tops
            LocateMid(NeckPt, ShoulderPt, P0)
            Call Locate(P0, NeckPt, udtSetting.StrapWidth / 2, NeckPt)
            Call Locate(P0, ShoulderPt, udtSetting.StrapWidth / 2, ShoulderPt)

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'Side seam
            dpP1.X = 0
            dpP1.Y = udtSetting.RaiseWaist

            Select Case udtStyle.LeotardLegStyle
                Case 5 'Mirror Pattern
                    Call AddLineBP(CfNeckPt, CfWaistPt)
                Case Else 'Normal

                    Call DrawCF(CfNeckPt, CfWaistPt)

                    'Last line drawn
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                    ' With seam allowance on, CF markings extend SeamAll above the neck and below
                    ' the raised waist.
                    If (udtSetting.SeamAll > 0) Then
                        dpP1.X = CfNeckPt.X
                        dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                        Call DrawCF(CfNeckPt, dpP1)

                        dpP1.X = CfWaistPt.X
                        dpP1.Y = CfWaistPt.Y - udtSetting.SeamAll
                        Call DrawCF(CfWaistPt, dpP1)
                    End If
            End Select

            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            dpP2.X = (NeckPt.X) + 0.6875 + udtSetting.FNeckWidth
            dpP2.Y = ((CfNeckPt.Y) + 1.8125) + udtSetting.FNeckHeight
            Call AddArcBP(dpP2, dpP1, dpP0)
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP1.X = (NeckPt.X) + 0.6875 + udtSetting.FNeckWidth
            dpP1.Y = ((CfNeckPt.Y) + 1.8125) + udtSetting.FNeckHeight
            Call AddLineBP(NeckPt, dpP1)

            gdFNeckLength = LINELENGTH(NeckPt, dpP1) + LegLength
            Call AddLineBP(NeckPt, ShoulderPt)

            Call Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - FArmDepth.Y) / 2, P0)
            Call LinePt(ShoulderPt, P0, (ShoulderPt.Y - FArmDepth.Y) / 2, -gdRAngle, ArmscyeTop)
            ArmscyeTop.X = ShoulderPt.X + 0.25 + udtSetting.FChestWidth
            ArmscyeTop.Y = ArmscyeTop.Y + udtSetting.FChestLevel

            Call AddLineBP(ShoulderPt, ArmscyeTop)
            gdFArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)

            dpP1.X = ArmscyeTop.X
            dpP1.Y = ArmscyeTop.Y - 0.25
            Call AddArcBP(ArmscyeTop, dpP1, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, dpP1, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot
            gdFShLth = udtSetting.StrapWidth

            ' gdEmpireFWaistLength and gdFWaistLength both take the bodice seam length here;
            ' gdFWaistLength is set again for the lower front.
            Call AddLineBP(CfWaistPt, FSideWaist)
            gdEmpireFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            ' The bodice side seam is one straight line from FArmDepth to the raised side point,
            ' with no notch curve.
            Call AddLineBP(FArmDepth, FSideWaist)

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)

            ' The DOGS segment sits at half the arm-depth X, from 1 above the arm depth to 1 above
            ' the raised waist.
            dpP0.X = FArmDepth.X / 2
            dpP0.Y = FArmDepth.Y + 1
            dpP1.X = dpP0.X
            dpP1.Y = CfWaistPt.Y + 1
            DrawDOGS(dpP0, dpP1)

            dpP0.X = -2
            dpP0.Y = FArmDepth.Y
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            'Lower Front
            'Side seam
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)

            ' The lower front reuses the raised seam line on layer 102 as its top edge.
            Call AddLineBP(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            dpP1.X = 0
            dpP1.Y = 0

            Select Case udtStyle.LeotardLegStyle
                Case 5 'Mirror Pattern
                    Call AddLineBP(CfWaistPt, dpP1)
                Case Else 'Normal
                    Call DrawCF(CfWaistPt, dpP1)

                    'Last line drawn
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

                    ' The CF marking continues SeamAll above the raised waist.
                    dpP1.X = CfWaistPt.X
                    dpP1.Y = CfWaistPt.Y + udtSetting.SeamAll
                    Call DrawCF(CfWaistPt, dpP1)
            End Select
            ' gdCFLength is the lower front's CF span, from y 0 up to the raised waist.
            gdCFLength = udtSetting.RaiseWaist

            ' dpBNotch is the natural side waist here; the leg cut starts there, and the straight
            ' run above it reaches the raised side point.
            dpBNotch.X = -FWaist
            dpBNotch.Y = 0
            Call AddLineBP(FSideWaist, dpBNotch)

            dpP0.X = FArmDepth.X / 2
            dpP0.Y = -3
            dpP1.X = dpP0.X
            dpP1.Y = 1
            DrawDOGS(dpP0, dpP1)

            MaillotFrontLegCut(dpBNotch, FWaist, FHip, dHipDepth, FInseam, Crotch)

            dpP0.X = -2
            dpP0.Y = -1
            gsPieceName = "Lower Front"
            Call DrawText(dpP0, 102)

            'Add seams
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            'Separate pieces
            dpP0.X = 0
            ' Only the lower front moves, 4 down, which opens a gap at the seam it shares with the
            ' bodice.
            dpP0.Y = -4
            SeparatePieces(102, dpP0)

            'Back
            MaillotEmpireBack()

        Catch exErr As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, exErr)
        End Try
    End Sub


    ''' <summary>
    ''' Empire back: an upper back on layer 104 from CB neck to the raised seam and a lower back on
    ''' 105 below it, then the pieces are moved apart. Here dHipDepthBack is computed after Crotch
    ''' is refreshed.
    ''' </summary>
    Friend Sub MaillotEmpireBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'Back
        'Calc the correct waist and hip measurements
        GetSwimwearChest(FChest, BChest)
        GetSwimwearWaist(FWaist, BWaist)
        GetSwimwearHip(FHip, BHip)

        If BWaist = BHip Then
            BHip = BWaist + 0.25
        End If

        Cb = udtMeas.Cb - 1.5
        Depth = udtMeas.Cb * 0.44

        Crotch = (((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction)
        Dim dHipDepthBack As Double = (Crotch / 2) - 1
        Dim dBinseam As Double = udtSetting.CrotchWidth / 2

        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - BChest)
        dpP1.Y = 0
        ' The empire back passes 0.5 to Locate for the arm depth instead of 1, then applies the
        ' same 0.5 shift toward CB.
        Call Locate(dpP0, dpP1, 0.5, BArmDepth)
        BArmDepth.X = BArmDepth.X - 0.5

        NeckPt.X = gdpBNeckPt.X 'Neckline and X Shoulder point
        NeckPt.Y = gdpBNeckPt.Y 'Neckline and X Shoulder point
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'Locate the strap tops
        LocateMid(NeckPt, ShoulderPt, P0)
        Call Locate(P0, NeckPt, udtSetting.StrapWidth / 2, NeckPt)
        Call Locate(P0, ShoulderPt, udtSetting.StrapWidth / 2, ShoulderPt)

        ' Unlike the front, the raised side point on the back is straight above the side waist,
        ' and dpBNotch is the side waist directly below it.
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = udtSetting.RaiseWaist
        dpBNotch.X = BSideWaist.X
        dpBNotch.Y = 0

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = Cb - udtSetting.BNeckDepth
        ' The CB waist point is 1 in from CB, the same X at which the tank back's CB line ends.
        CbWaistPt.X = -(gdBodyWidth - 1)
        CbWaistPt.Y = udtSetting.RaiseWaist

        'Armscye
        Call Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - BArmDepth.Y) / 2, ArmscyeTop)
        Call LinePt(ShoulderPt, ArmscyeTop, (ShoulderPt.Y - BArmDepth.Y) / 2, gdRAngle, ArmscyeTop)
        ArmscyeTop.X = ShoulderPt.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        'Side seam
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'Add the neck arc
        dpP1.X = CbNeckPt.X + 0.25
        dpP1.Y = CbNeckPt.Y
        dpP2.X = (NeckPt.X) - 0.6875 + udtSetting.BNeckWidth
        dpP2.Y = (CbNeckPt.Y) + 1.8125 + udtSetting.BNeckHeight
        Call AddArcBP(dpP2, dpP1, CbNeckPt)

        LegLength = LENGTHOFARC(CbNeckPt, dpP1, dpP2)
        dpP0.X = (NeckPt.X) - 0.6875 + udtSetting.BNeckWidth
        dpP0.Y = (CbNeckPt.Y) + 1.8125 + udtSetting.BNeckHeight
        Call AddLineBP(dpP0, NeckPt)
        gdBNeckLength = LegLength + LINELENGTH(dpP0, NeckPt)

        Call AddLineBP(NeckPt, ShoulderPt)

        Call AddLineBP(ShoulderPt, ArmscyeTop)
        gdBArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        'Empire Waist
        Call AddLineBP(BArmDepth, BSideWaist)

        'Connect them together and add notches
        Call AddLineBP(CbWaistPt, BSideWaist)
        gdEmpireBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        Call AddLineBP(CbNeckPt, CbWaistPt)
        dpP0.X = -(gdBodyWidth - (BWaist / 2))
        dpP0.Y = CbWaistPt.Y + 1
        dpP1.X = -(gdBodyWidth - (BWaist / 2))
        dpP1.Y = BArmDepth.Y + 1
        DrawDOGS(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y + 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        'Lower Back
        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        Call AddLineBP(CbWaistPt, BSideWaist)
        gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)

        ' The lower back CB is vertical, 1 in from CB, from y 0 up to the raised waist.
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = 0
        Call AddLineBP(dpP0, CbWaistPt)

        Call AddLineBP(BSideWaist, dpBNotch)

        dpP0.X = -(gdBodyWidth - (BWaist / 2))
        dpP0.Y = -3
        dpP1.X = -(gdBodyWidth - (BWaist / 2))
        dpP1.Y = 1
        DrawDOGS(dpP0, dpP1)

        MaillotBackLegCut(dpBNotch, BWaist, BHip, dHipDepthBack, dBinseam, Crotch)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -1
        gsPieceName = "Lower Back"
        Call DrawText(dpP0, 105)

        'Add seams
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        'Separate pieces
        GetSeparatePiecesBackOffset(dpP0)
        ' The upper back moves by the back offset, the lower back by the same X with Y -4, and
        ' layer 108 by 10 to the right.
        SeparatePieces(104, dpP0)
        dpP0.Y = -4
        SeparatePieces(105, dpP0)

        'Panties
        dpP0.X = 10
        dpP0.Y = 0
        SeparatePieces(108, dpP0)
    End Sub

    ''' <summary>
    ''' Princess tank front: a centre panel on layer 100 and a side panel on 102 share a seam that
    ''' curves from the armscye top round the bust point to the waist, with 0.5 taken out between
    ''' them at the waist. MaillotPrincessTankBack runs afterwards.
    ''' </summary>
    Friend Sub MaillotPrincessTankFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'Calc the correct waist and hip measurements
            GetSwimwearChest(FChest, BChest)
            GetSwimwearWaist(FWaist, BWaist)
            GetSwimwearHip(FHip, BHip)

            CalcNeckline()
            CalcNeckShoulderPoints()

            If FWaist = FHip Then
                FHip = FWaist + 0.25
            End If

            Depth = udtMeas.Cb * 0.44
            Crotch = (((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction)
            dHipDepth = (Crotch / 2) - 1
            FInseam = udtSetting.CrotchWidth / 2

            ' FUDartPoint is the bust point: half BustPoint left of CF and a third of Cf up.
            FUDartPoint.X = -(udtMeas.BustPoint / 2)
            FUDartPoint.Y = udtMeas.Cf / 3

            CfNeckPt.X = 0
            CfNeckPt.Y = (udtMeas.Cf) - udtSetting.FNeckDepth
            CfWaistPt.X = 0
            CfWaistPt.Y = 0

            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FWaist
            dpP1.Y = 0
            Call Locate(dpP0, dpP1, 1, FArmDepth)

            CfNeckPt.X = 0
            CfNeckPt.Y = (udtMeas.Cf) - udtSetting.FNeckDepth
            CfWaistPt.X = 0
            CfWaistPt.Y = 0

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y

            'Locate the strap tops
            LocateMid(NeckPt, ShoulderPt, P0)
            Call Locate(P0, NeckPt, udtSetting.StrapWidth / 2, NeckPt)
            Call Locate(P0, ShoulderPt, udtSetting.StrapWidth / 2, ShoulderPt)

            'Side seam
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call DrawCF(CfNeckPt, CfWaistPt)

            'Last line drawn
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)

            ' CF also continues below the waist to y -Crotch as a second line, tagged through its
            ' own Last call.
            dpP1.X = 0
            dpP1.Y = -Crotch
            Call DrawCF(CfWaistPt, dpP1)

            'Last line drawn
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)


            ' Seam markings extend SeamAll beyond the neck and below -Crotch.
            If (udtSetting.SeamAll > 0) Then
                dpP1.X = CfNeckPt.X
                dpP1.Y = CfNeckPt.Y + udtSetting.SeamAll
                Call DrawCF(CfNeckPt, dpP1)

                dpP0.X = 0
                dpP0.Y = -Crotch
                dpP1.X = CfWaistPt.X
                dpP1.Y = dpP0.Y - udtSetting.SeamAll
                Call DrawCF(dpP0, dpP1)
            End If

            dpP0.X = 0
            dpP0.Y = CfNeckPt.Y
            dpP1.X = -0.25
            dpP1.Y = CfNeckPt.Y
            dpP2.X = (NeckPt.X) + 0.6875 + udtSetting.FNeckWidth
            dpP2.Y = ((CfNeckPt.Y) + 1.8125) + udtSetting.FNeckHeight
            Call AddArcBP(dpP2, dpP1, dpP0)
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP1.X = (NeckPt.X) + 0.6875 + udtSetting.FNeckWidth
            dpP1.Y = ((CfNeckPt.Y) + 1.8125) + udtSetting.FNeckHeight
            Call AddLineBP(NeckPt, dpP1)
            gdFNeckLength = LINELENGTH(NeckPt, dpP1) + LegLength

            Call AddLineBP(NeckPt, ShoulderPt)

            Call Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - FArmDepth.Y) / 2, P0)
            Call LinePt(ShoulderPt, P0, (ShoulderPt.Y - FArmDepth.Y) / 2, -gdRAngle, ArmscyeTop)
            ArmscyeTop.X = ShoulderPt.X + 0.25 + udtSetting.FChestWidth
            ArmscyeTop.Y = ArmscyeTop.Y + udtSetting.FChestLevel

            Call AddLineBP(ShoulderPt, ArmscyeTop)
            gdFArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)

            ' Centre panel seam: P0 is 1 from the bust point toward the armscye top, and P1 is 1
            ' from it toward a waist point 0.25 toward CF. The arc P0, P2, P1 passes 0.25 from P1
            ' toward the bust point.
            Call Locate(FUDartPoint, ArmscyeTop, 1, P0)
            Call AddLineBP(ArmscyeTop, P0)
            dpP0.X = FUDartPoint.X + 0.25
            dpP0.Y = 0
            Call Locate(FUDartPoint, dpP0, 1, P1)
            Call AddLineBP(P1, dpP0)

            ' Example: BustPoint 8 puts the dart point at x -4. The centre panel meets the waist
            ' at -3.75 with its notch reaching -3.5, and the side panel at -4.25 with its notch
            ' reaching -4.5.
            dpP0.X = FUDartPoint.X + 0.25
            dpP0.Y = 0
            dpP1.X = FUDartPoint.X + 0.5
            dpP1.Y = 0
            Call DrawNotch(dpP0, dpP1)

            Call Locate(P1, FUDartPoint, 0.25, P2)
            Call AddArcBP(P0, P2, P1)

            dpP0.X = -2
            dpP0.Y = -3
            dpP1.X = -2
            dpP1.Y = 3
            Call DrawDOGS(dpP0, dpP1)

            ' The side panel on layer 102 repeats the armscye-top line and the same curve, but it
            ' ends 0.25 the other way from the dart point.
            gActiveCAD.SetLayer(-1, 102)
            gActiveCAD.SetColor(-1, colUSFront)
            Call AddLineBP(ArmscyeTop, P0)
            dpP0.X = FUDartPoint.X - 0.25
            dpP0.Y = 0
            Call AddLineBP(P1, dpP0)

            dpP0.X = FUDartPoint.X - 0.25
            dpP0.Y = 0
            dpP1.X = FUDartPoint.X - 0.5
            dpP1.Y = 0
            Call DrawNotch(dpP0, dpP1)
            Call AddArcBP(P0, P2, P1)

            'Armscye
            dpP1.X = ArmscyeTop.X
            ' The armhole and side seam are drawn on layer 102, so they belong to the side panel.
            dpP1.Y = ArmscyeTop.Y - 0.25
            Call AddArcBP(ArmscyeTop, dpP1, FArmDepth)
            gdFArmBot = LENGTHOFARC(ArmscyeTop, dpP1, FArmDepth)
            gdFArmLength = gdFArmTop + gdFArmBot

            gdFShLth = udtSetting.StrapWidth

            'Continue the side seam and send the information to the legstyle
            dpP1.X = -FWaist
            dpP1.Y = 0
            Call Locate(dpP1, FArmDepth, 1, dpTNotch)
            Call AddLineBP(FArmDepth, dpTNotch)

            dpP0.X = -FWaist
            dpP0.Y = 0
            dpP1.X = -FHip
            dpP1.Y = -(dHipDepth - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(dHipDepth - 0.125)
            Call LocatePtArc(dpP0, dpP1, dpP2, 1, dpBNotch)
            Call LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(dpTNotch, dpP0, dpBNotch)

            ' The side panel's DOGS segment is 2 inside the side waist.
            dpP0.X = -(FWaist - 2)
            dpP0.Y = -3
            dpP1.X = -(FWaist - 2)
            dpP1.Y = 3
            DrawDOGS(dpP0, dpP1)

            FrontPrincessLegCut(FUDartPoint, dpBNotch, FWaist, FHip, dHipDepth, FInseam, Crotch)

            dpP0.X = -3
            dpP0.Y = 2
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            'Add seams
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(102, colUSFront, True)

            'Separate pieces
            GetSeparatePiecesFrontOffset(dpP0)
            ' Only the side panel is moved, by the front offset.
            SeparatePieces(102, dpP0)

            'Back
            MaillotPrincessTankBack()

        Catch exErr As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, exErr)
        End Try
    End Sub

    ''' <summary>
    ''' Princess tank back: mirrors the front, with the centre back panel on layer 104 and the side
    ''' back on 105, measured from CB at -gdBodyWidth. dHipDepthBack is taken before Crotch is
    ''' refreshed, so it uses MaillotPrincessTankFront's value.
    ''' </summary>
    Friend Sub MaillotPrincessTankBack()
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'Calc the correct waist and hip measurements
        GetSwimwearChest(FChest, BChest)
        GetSwimwearWaist(FWaist, BWaist)
        GetSwimwearHip(FHip, BHip)
        If BWaist = BHip Then
            BHip = BWaist + 0.25
        End If

        Cb = udtMeas.Cb - 1.5
        Depth = udtMeas.Cb * 0.44

        If BWaist = BHip Then
            BHip = BWaist + 0.25
        End If

        Dim dHipDepthBack As Double = (Crotch / 2) - 1
        Dim dBinseam As Double = udtSetting.CrotchWidth / 2

        Crotch = (((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction)

        ' BUDartPoint is half BustPoint in from CB at half the shortened Cb: gdBodyWidth 20,
        ' BustPoint 8 and Cb 13.5 give (-16, 6.75).
        BUDartPoint.X = -(gdBodyWidth - (udtMeas.BustPoint / 2))
        BUDartPoint.Y = Cb / 2

        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - BChest)
        dpP1.Y = 0
        Call Locate(dpP0, dpP1, 1, BArmDepth)
        BArmDepth.X = BArmDepth.X - 0.5

        NeckPt.X = gdpBNeckPt.X 'Neckline and X Shoulder point
        NeckPt.Y = gdpBNeckPt.Y 'Neckline and X Shoulder point
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y

        'Locate the strap tops
        LocateMid(NeckPt, ShoulderPt, P0)
        Call Locate(P0, NeckPt, udtSetting.StrapWidth / 2, NeckPt)
        Call Locate(P0, ShoulderPt, udtSetting.StrapWidth / 2, ShoulderPt)

        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0

        'Continue the side seam and send the information to the legstyle
        Call Locate(BSideWaist, BArmDepth, 1, dpTNotch)
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(dHipDepthBack - 0.5)
        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(dHipDepthBack - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 1, dpBNotch)

        CbNeckPt.X = -gdBodyWidth
        CbNeckPt.Y = Cb - udtSetting.BNeckDepth
        'Armscye
        Call Locate(ShoulderPt, NeckPt, (ShoulderPt.Y - BArmDepth.Y) / 2, ArmscyeTop)
        Call LinePt(ShoulderPt, ArmscyeTop, (ShoulderPt.Y - BArmDepth.Y) / 2, gdRAngle, ArmscyeTop)
        ArmscyeTop.X = ShoulderPt.X - 0.25 + udtSetting.BChestWidth
        ArmscyeTop.Y = (ShoulderPt.Y - (ShoulderPt.Y - BArmDepth.Y) / 2) + udtSetting.BChestLevel

        'Add the neck arc
        dpP1.X = CbNeckPt.X + 0.25
        dpP1.Y = CbNeckPt.Y
        dpP2.X = (NeckPt.X) - 0.6875 + udtSetting.BNeckWidth
        dpP2.Y = (CbNeckPt.Y) + 1.8125 + udtSetting.BNeckHeight
        Call AddArcBP(dpP2, dpP1, CbNeckPt)

        LegLength = LENGTHOFARC(CbNeckPt, dpP1, dpP2)
        dpP0.X = (NeckPt.X) - 0.6875 + udtSetting.BNeckWidth
        dpP0.Y = (CbNeckPt.Y) + 1.8125 + udtSetting.BNeckHeight
        Call AddLineBP(dpP0, NeckPt)
        gdBNeckLength = LegLength + LINELENGTH(dpP0, NeckPt)

        'Center Back
        dpP0.X = -(gdBodyWidth - 1)
        dpP0.Y = 0
        Call AddLineBP(CbNeckPt, dpP0)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = -3
        dpP1.X = -(gdBodyWidth - 2)
        dpP1.Y = 3
        DrawDOGS(dpP0, dpP1)

        Call AddLineBP(NeckPt, ShoulderPt)

        'Underarm Dart
        Call AddLineBP(ShoulderPt, ArmscyeTop)
        gdBArmTop = LINELENGTH(ShoulderPt, ArmscyeTop)

        Call Locate(BUDartPoint, ArmscyeTop, 1, P0)
        Call AddLineBP(ArmscyeTop, P0)
        ' The centre back panel meets the waist 0.25 toward CB from the dart point and the side
        ' back 0.25 away from it, the reverse of the front because the back is measured from CB on
        ' the left.
        dpP0.X = BUDartPoint.X - 0.25
        dpP0.Y = 0
        Call Locate(BUDartPoint, dpP0, 1, P1)
        Call AddLineBP(P1, dpP0)
        dpP0.X = BUDartPoint.X - 0.25
        dpP0.Y = 0
        dpP1.X = BUDartPoint.X - 0.5
        dpP1.Y = 0
        Call DrawNotch(dpP0, dpP1)
        Call Locate(P1, BUDartPoint, 0.25, P2)
        Call AddArcBP(P0, P2, P1)

        gActiveCAD.SetLayer(-1, 105)
        gActiveCAD.SetColor(-1, colUSBack)

        ' The side back's DOGS segment is 2 inside the back side waist.
        dpP0.X = -(gdBodyWidth - (BWaist - 2))
        dpP0.Y = -3
        dpP1.X = -(gdBodyWidth - (BWaist - 2))
        dpP1.Y = 3
        Call DrawDOGS(dpP0, dpP1)

        Call AddLineBP(ArmscyeTop, P0)
        dpP0.X = BUDartPoint.X + 0.25
        dpP0.Y = 0
        Call AddLineBP(P1, dpP0)

        dpP0.X = BUDartPoint.X + 0.25
        dpP0.Y = 0
        dpP1.X = BUDartPoint.X + 0.5
        dpP1.Y = 0
        Call DrawNotch(dpP0, dpP1)

        Call AddArcBP(P0, P2, P1)

        dpP1.X = ArmscyeTop.X
        dpP1.Y = ArmscyeTop.Y - 0.25
        Call AddArcBP(ArmscyeTop, dpP1, BArmDepth)
        gdBArmBot = LENGTHOFARC(ArmscyeTop, dpP1, BArmDepth)
        gdBArmLength = gdBArmTop + gdBArmBot

        Call AddLineBP(BArmDepth, dpTNotch)
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(dHipDepthBack - 0.5)
        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(dHipDepthBack - 0.125)
        ' The point at 0.75 on the rebuilt hip points is the middle of the lower side curve.
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)

        Call AddArcBP(dpTNotch, dpP1, dpBNotch)

        BackPrincessLegCut(BUDartPoint, dpBNotch, BWaist, BHip, dHipDepthBack, dBinseam, Crotch)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = 2
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        'Add seams
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        If udtSetting.SeamAll > 0 Then AddSeams(105, colUSBack, True)

        'Separate pieces
        GetSeparatePiecesBackOffset(dpP0)
        ' The side back moves by the back offset; the centre back moves 3 further left than that,
        ' with Y 0.
        SeparatePieces(105, dpP0)
        dpP0.X = dpP0.X - 3
        dpP0.Y = 0
        SeparatePieces(104, dpP0)
    End Sub

    ''' <summary>
    ''' Bandeau front: a strapless top whose upper edge curves from 2 above the arm depth at CF down
    ''' to the arm depth, with side seam and leg cut as in the tank. It then draws
    ''' MaillotBandeauBack and the straps.
    ''' </summary>
    Friend Sub MaillotBandeauFront()
        Dim nNotchPos As Double = 0
        Dim dBinseam As Double = 0

        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            'Calc the correct waist and hip measurements
            GetSwimwearChest(FChest, BChest)
            GetSwimwearWaist(FWaist, BWaist)
            GetSwimwearHip(FHip, BHip)

            If FWaist = FHip Then
                FHip = FWaist + 0.25
            End If

            Crotch = (((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction)

            dHipDepth = (Crotch / 2) - 1
            dBinseam = udtSetting.CrotchWidth / 2

            Depth = udtMeas.Cb * 0.44
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0
            ' The arm depth is the chest point itself at Depth, with no Locate step.
            FArmDepth.X = -FChest
            FArmDepth.Y = Depth

            'Send the info to the legstyle
            Select Case giGarmentType
                Case 12 '1 piece maillot
                    Select Case udtStyle.LeotardLegStyle
                        Case 5 'Mirror Pattern
                            dpP0.X = 0
                            dpP0.Y = 0
                            dpP1.X = 0
                            dpP1.Y = FArmDepth.Y + 2
                            Call AddLineBP(dpP0, dpP1)
                        Case Else 'Normal
                            dpP0.X = 0
                            dpP0.Y = -udtSetting.SeamAll
                            dpP1.X = 0
                            dpP1.Y = FArmDepth.Y + 2 + udtSetting.SeamAll
                            Call DrawCF(dpP0, dpP1)

                            'Last line drawn
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                    End Select
                Case Else 'Other
                    dpP0.X = 0
                    dpP0.Y = 0
                    dpP1.X = 0
                    dpP1.Y = FArmDepth.Y + 2
                    Call DrawCF(dpP0, dpP1)

                    'Last line drawn
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)
            End Select
            ' Top edge: an arc from CF at FArmDepth.Y + 2 through a point 1 left at the same
            ' height to the arm depth; Cb 15 gives Depth 6.6 and a CF top at 8.6. Its length goes
            ' into gdFNeckLength.
            dpP0.X = 0
            dpP0.Y = FArmDepth.Y + 2
            dpP1.X = -1
            dpP1.Y = FArmDepth.Y + 2
            Call AddArcBP(dpP0, dpP1, FArmDepth)
            gdFNeckLength = LENGTHOFARC(dpP0, dpP1, FArmDepth)

            dpP0.X = -FWaist
            dpP0.Y = 0
            Call Locate(dpP0, FArmDepth, 1, dpTNotch)

            ' The underarm curve passes through a point 0.25 toward CF from the chest width and 1
            ' below the arm depth.
            dpP1.X = -(FChest - 0.25)
            dpP1.Y = FArmDepth.Y - 1
            Call AddArcBP(FArmDepth, dpP1, dpTNotch)

            ' This hip curve uses udtSetting.HipDepth, while the leg cut below is given dHipDepth
            ' derived from the crotch length.
            dpP0.X = -FWaist
            dpP0.Y = 0
            dpP1.X = -FHip
            dpP1.Y = -(udtSetting.HipDepth - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(udtSetting.HipDepth - 0.125)
            Call LocatePtArc(dpP0, dpP1, dpP2, 1, dpBNotch)
            Call LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(dpTNotch, dpP0, dpBNotch)

            MaillotFrontLegCut(dpBNotch, FWaist, FHip, dHipDepth, dBinseam, Crotch)

            dpP0.X = -4
            dpP0.Y = 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            'Add seams
            If udtSetting.SeamAll > 0 Then
                AddSeams(100, colUFront, True)
            End If

            'Back
            MaillotBandeauBack(nNotchPos)

            'Straps
            dpP0.X = FChest + 3
            dpP0.Y = 0
            ' The straps are drawn last, after the back has been placed.
            StraightStraps()

        Catch exErr As Exception
            Dim sProcName As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            Call GeneralError(sProcName, exErr)
        End Try
    End Sub


    ''' <summary>
    ''' Bandeau back: the top edge drops from the side point P0 to CB 2 lower, and the side seam
    ''' runs from P0 through the upper notch and over the hip as on the front.
    ''' </summary>
    Friend Sub MaillotBandeauBack(ByVal nNotchPos As Double)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        'Calc the correct waist and hip measurements
        GetSwimwearChest(FChest, BChest)
        GetSwimwearWaist(FWaist, BWaist)
        GetSwimwearHip(FHip, BHip)

        If BWaist = BHip Then
            BHip = BWaist + 0.25
        End If

        Crotch = (((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction)

        dHipDepth = (Crotch / 2) - 1
        BInseam = udtSetting.CrotchWidth / 2

        Cb = udtMeas.Cb - 1.5
        Depth = udtMeas.Cb * 0.44

        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = Depth
        dpP1.X = -(gdBodyWidth - BWaist)
        dpP1.Y = 0
        ' P0 is 0.5 from the back chest point toward the side waist and is the top of the side
        ' seam.
        Call Locate(dpP0, dpP1, 0.5, P0)
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        Call Locate(BSideWaist, P0, 1, dpTNotch)

        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(udtSetting.HipDepth - 0.5)
        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(udtSetting.HipDepth - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 1, dpBNotch)

        Call LocatePtArc(P0, dpP1, dpP2, 2, Int1)
        dpP0.X = Int1.X - 0.25
        dpP0.Y = Int1.Y
        dpP1.X = -(gdBodyWidth - (BChest - 0.25))
        dpP1.Y = P0.Y - 1

        dpP2.X = -(gdBodyWidth - BWaist)
        dpP2.Y = 0
        Call LocatePtArc(dpP2, dpP1, P0, nNotchPos, Int1)
        dpP0.X = Int1.X - 0.25
        dpP0.Y = Int1.Y
        dpP1.X = -(gdBodyWidth - (BChest - 0.25))
        dpP1.Y = P0.Y - 1
        ' Underarm curve from P0 through a point 0.25 toward CB from the chest line and 1 below
        ' P0, to the upper notch.
        Call AddArcBP(P0, dpP1, dpTNotch)

        ' The hip points are rebuilt from udtSetting.HipDepth, as on the bandeau front.
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(udtSetting.HipDepth - 0.5)
        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(udtSetting.HipDepth - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)
        Call AddArcBP(dpTNotch, dpP1, dpBNotch)

        ' Top edge: an arc from CB at P0.Y - 2 through a point 0.25 off CB to P0; its length is
        ' gdBNeckLength.
        dpP0.X = -gdBodyWidth
        dpP0.Y = (P0.Y) - 2
        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = (P0.Y) - 2
        Call AddArcBP(dpP0, dpP1, P0)
        gdBNeckLength = LENGTHOFARC(dpP0, dpP1, P0)

        dpP0.X = -gdBodyWidth
        dpP0.Y = (P0.Y) - 2
        dpP1.X = -(gdBodyWidth - 1)
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        ' The DOGS segment runs from 3 below P0 down to y -3.
        dpP0.X = -(gdBodyWidth - (BWaist / 2))
        dpP0.Y = (P0.Y) - 3
        dpP1.X = dpP0.X
        dpP1.Y = -3
        Call DrawDOGS(dpP0, dpP1)

        ' This leg cut gets the dHipDepth recomputed in this routine, not the front's.
        MaillotBackLegCut(dpBNotch, BWaist, BHip, dHipDepth, BInseam, Crotch)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = (P0.Y) - 4
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        'Add seams
        If udtSetting.SeamAll > 0 Then
            AddSeams(104, colUBack, True)
        End If

        'Separate pieces
        GetSeparatePiecesBackOffset(dpP0)
        ' dpP0 is passed to GetSeparatePiecesBackOffset and then used as the shift for layer 104.
        SeparatePieces(104, dpP0)
    End Sub

End Module
