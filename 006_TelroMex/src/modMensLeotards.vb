Imports CADEngineCameo.NET

''' <summary>
''' Draws the front and back leotard pieces. All working values are module-level fields, so
''' LeotardFront and LeotardBack share them. LeotardBack relies on values that LeotardFront sets
''' first.
''' </summary>
Module modMensLeotards
    Private CfWaistPt As Point2d, CbWaistPt As Point2d, dpTNotch As Point2d, dpBNotch As Point2d, MidChest As Point2d, ScalePoint As Point2d, _
        FlaredSs As Point2d, FlaredInseam As Point2d, dAngle As Double, Distance As Double, ArmDepth As Point2d, BArmDepth As Point2d, _
        FSideHip As Point2d, BSideHip As Point2d, FSideWaist As Point2d, BSideWaist As Point2d, DartPoint As Point2d, _
        P0 As Point2d, P1 As Point2d, P2 As Point2d, P3 As Point2d, LegLength As Double, Int1 As Point2d, Int2 As Point2d, _
        CBack As Double, Casing As Double, dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, FSlope As Double, BSlope As Double, FHip As Double, _
        FCrotchExt As Double, BHip As Double, BCrotchExt As Double, Waist As Double, FWaist As Double, BWaist As Double, FDart As Double, _
        KneeDepth As Double, FGrain As Double, BGrain As Double, Crotch As Double, FHem As Double, BHem As Double, Cwd As Double, FShHt As Double, _
        FChest As Double, BChest As Double, Inseam As Point2d, CFront As Double, Dart As Double, FWDart As Double, Scyedep As Double, Ff As Double, _
        FSw As Double, Depth As Double, Chest As Double, Cf As Double, Cb As Double, Fb As Double, Bsw As Double, Blade As Double, Neck As Double, _
        RiseA As Double, RiseB As Double, RiseC As Double, RiseD As Double, FShRise As Double, BShHt As Double, SideLength As Double, KneeCir As Double, _
        BladeLvl As Double, dSideseam As Double, FArmTop As Double, BArmTop As Double, FArmBot As Double, BArmBot As Double, Ss As Point2d

    Friend Sub LeotardFront()
        Try
            gActiveCAD.SetLayer(-1, 0)
            gActiveCAD.SetColor(-1, colUFront)

            ' take the 1/4 measurements and ease amounts and make them 1/4s
            ' and used smoothed and altered body values
            FChest = udtMeas.ChestCir / 4 * udtSetting.StretchReduction
            ' For example, WaistCir 32 with StretchReduction 0.9 gives a quarter waist of 32 / 4 *
            ' 0.9 = 7.2.
            FWaist = udtMeas.WaistCir / 4 * udtSetting.StretchReduction
            FHip = udtMeas.HipCir / 4 * udtSetting.StretchReduction
            ' Chest line height above the waist (y = 0). For example, Cf 17 and Cb 18 give 17 - 6
            ' - 1 = 10.
            Depth = udtMeas.Cf - (udtMeas.Cb / 3) - 1
            ' For example, CrotchLength 26 with StretchReduction 0.9 gives (13 - 1.25) * 0.9 =
            ' 10.575. Crotch1 is then 10.575 / 2 - 1 = 4.2875.
            Crotch = (udtMeas.CrotchLength / 2 - 1.25) * udtSetting.StretchReduction

            Dim Crotch1 As Double, CrotchWidth As Double
            Crotch1 = (Crotch / 2) - 1
            CrotchWidth = udtSetting.CrotchWidth / 2
 
            ' locate notch and waist reference pts on front waist
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FWaist
            dpP1.Y = 0
            Locate(dpP0, dpP1, udtSetting.Armdrop, ArmDepth)

            ' locate center chest point for shirt neck shoulder armhole
            ShirtNecklines(0, 0)
            ' gdpFShldPt and gdpFNeckPt are read right after ShirtNecklines runs, so that call
            ' must stay ahead of this line.
            Locate(gdpFShldPt, gdpFNeckPt, ((gdpFShldPt.Y - ArmDepth.Y) / 2), MidChest)
            LinePt(gdpFShldPt, MidChest, ((gdpFShldPt.Y - ArmDepth.Y) / 2), -gdRAngle, MidChest)
            ' Only the Y coordinate from LinePt is kept. X is forced to 0.125 inside the shoulder
            ' point, so the armhole arc always passes just inside the shoulder.
            MidChest.X = gdpFShldPt.X - 0.125
         
            ' draw the neck shoulder armhole
            AddLineBP(gdpFNeckPt, gdpFShldPt)
            ' LeotardBack sets the back shoulder length to this value, so the two shoulder seams
            ' match. It must be set before LeotardBack runs.
            gdFShLth = LINELENGTH(gdpFNeckPt, gdpFShldPt)
            AddArcBP(gdpFShldPt, MidChest, ArmDepth)
            gdFArmLength = LENGTHOFARC(gdpFShldPt, MidChest, ArmDepth)

            ' locate waist point for front side body dart
            dpP1.X = -FWaist
            dpP1.Y = 0
            ' The T-notch sits 1 unit from the side waist toward ArmDepth.
            Locate(dpP1, ArmDepth, 1, dpTNotch)

            ' draw the Tnotch line on top and arc on bottom
            AddLineBP(ArmDepth, dpTNotch)
            
            dpP0.X = -FWaist
            dpP0.Y = 0
            dpP1.X = -FHip
            ' The two hip points sit 0.5 and 0.125 short of Crotch1 below the waist, so the lower
            ' side curve ends near the crotch level.
            dpP1.Y = -(Crotch1 - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(Crotch1 - 0.125)
            LocatePtArc(dpP0, dpP1, dpP2, 1, dpBNotch)
            ' dpBNotch must be located from the original waist point before dpP0 is overwritten
            ' here with the point at 0.75 along the same arc.
            LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            AddArcBP(dpTNotch, dpP0, dpBNotch)

            ' draw dogbone marks at waistline
            dpP0.X = -FWaist / 2
            ' Dogbone marks sit at half the quarter waist and span 3 units above and below the
            ' waistline.
            dpP0.Y = -3
            dpP1.X = -FWaist / 2
            dpP1.Y = 3
            DrawDOGS(dpP0, dpP1)

            ' draw the front leg
            FrontLeotardLegStyle(FSideHip, CfWaistPt)

            ' draw text and add seams
            dpP0.X = -5
            dpP0.Y = 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 0)
            If udtSetting.SeamAll > 0 Then AddSeams(0, colUFront, True)

            ' The back piece is drawn inside this Try, because LeotardBack has no handler of its
            ' own and needs gdFShLth from above.
            LeotardBack()
        Catch ex As Exception
            Dim msg As String = System.Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(msg, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs only after LeotardFront, because it uses gdFShLth and the shared fields. Errors here go
    ''' to LeotardFront's handler.
    ''' </summary>
    Friend Sub LeotardBack()
        gActiveCAD.SetLayer(-1, 1)
        gActiveCAD.SetColor(-1, colUBack)

        ' back pattern measurements
        ' take the 1/4 measurements and ease amounts and make them 1/4s
        BChest = udtMeas.ChestCir / 4 * udtSetting.StretchReduction
        BWaist = udtMeas.WaistCir / 4 * udtSetting.StretchReduction
        BHip = udtMeas.HipCir / 4 * udtSetting.StretchReduction
        Depth = udtMeas.Cf - (udtMeas.Cb / 3) - 1
        Crotch = (udtMeas.CrotchLength / 2 - 1.25) * udtSetting.StretchReduction
        Dim Crotch1 As Double, CrotchWidth As Double
        Crotch1 = (Crotch / 2) - 1
        CrotchWidth = udtSetting.CrotchWidth / 2

        ' converts center of back waist rise point to the back shoulder distance      
        Locate(gdpBNeckPt, gdpBShldPt, gdFShLth, gdpBShldPt)

        ' locate notch and waist reference pts on back waist
        dpP0.X = -(gdBodyWidth - BChest)
        ' The back is drawn from gdBodyWidth inward. For example, gdBodyWidth 20 and BChest 8.1
        ' put the chest side at x = -11.9.
        dpP0.Y = Depth
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = 0
        Locate(dpP0, BSideWaist, udtSetting.Armdrop, BArmDepth)
        Locate(BSideWaist, BArmDepth, 1, dpTNotch)
 
        ' locate hip point for back side body dart
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(Crotch1 - 0.5)
        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(Crotch1 - 0.125)
        LocatePtArc(BSideWaist, dpP1, dpP2, 1, dpBNotch)
            
        ' locate center chest point for shirt neck shoulder armhole
        Locate(gdpBShldPt, gdpBNeckPt, (gdpBShldPt.Y - BArmDepth.Y) / 2, MidChest)
        ' Uses +gdRAngle, where the front uses -gdRAngle.
        LinePt(gdpBShldPt, MidChest, (gdpBShldPt.Y - BArmDepth.Y) / 2, gdRAngle, MidChest)
  
        MidChest.X = gdpBShldPt.X - 0.125
        AddLineBP(gdpBNeckPt, gdpBShldPt)
        ' draw the back armhole
        AddArcBP(gdpBShldPt, MidChest, BArmDepth)
        gdBArmLength = LENGTHOFARC(gdpBShldPt, MidChest, BArmDepth)

        ' draw the Tnotch line on top and arc on bottom
        AddLineBP(BArmDepth, dpTNotch)
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(Crotch1 - 0.5)
        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(Crotch1 - 0.125)
        LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)
        AddArcBP(dpTNotch, dpP1, dpBNotch)

        ' draw dogbone marks at waistline
        dpP0.X = -(gdBodyWidth - BWaist / 2)
        dpP0.Y = -3
        dpP1.X = -(gdBodyWidth - BWaist / 2)
        dpP1.Y = 3
        DrawDOGS(dpP0, dpP1)
 
        ' draw the back leg
        BackLeotardLegStyle(BSideWaist, CbWaistPt)

        ' draw text and add seams
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = 2
        gsPieceName = "Back"
        DrawText(dpP0, 1)
        If udtSetting.SeamAll > 0 Then AddSeams(1, colUBack, True)
  
        ' puts selected pieces away
        dpP0.X = -3
        dpP0.Y = 0
        ' 1 matches the layer set at the top of this routine.
        SeparatePieces(1, dpP0)

    End Sub

End Module
