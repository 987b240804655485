''' <summary>
''' Drafts the front and back torso pieces of a classic shirt into gActiveCAD. Each routine sets the
''' hem level from the style and settings, takes chest widths from GetMenChest, places the armhole
''' base at Depth minus Armdrop, then draws shoulder, armhole, any darts, side seam and hem, adds
''' seam allowance when set and labels the piece. Module fields carry points between steps; the
''' front reads gdpFNeckPt and gdpFShldPt after calling ShirtNecklines, while the back reads
''' gdpBNeckPt and gdpBShldPt as it finds them.
''' </summary>
Module modClassicShirtStyles


    Private FSideHem As Point2d
    Private BSideHem As Point2d
    Private ShoulderPt As Point2d
    Private NeckPt As Point2d
    Private ShoulderLeft As Point2d
    Private ShoulderRight As Point2d
    Private ArmShelf As Double
    Private BYokeArmPt As Point2d
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    Private Neck As Double
    Private Cf As Double
    Private Ff As Double
    Private Depth As Double
    Private FChest As Double
    Private BChest As Double
    Private FHip As Double
    Private BHip As Double
    Private RiseA As Double
    Private RiseB As Double
    Private FSw As Double
    Private Chest As Double
    Private Chestlvl As Double
    Private FShHt As Double
    Private FShRise As Double
    Private HemAllowance As Double
    Private FArmDepth As Point2d
    Private dDartWidth As Double
    Private dAngle As Double
    Private FXOffset As Double
    Private BYokeOffset As Double
    Private FYokeNeck As Point2d
    Private FYokeNeck2 As Point2d
    Private FYokeArm As Point2d
    Private FYokeArm2 As Point2d
    Private DartPoint As Point2d
    Private Cwd As Double
    Private FSideWaist As Point2d
    Private BSideWaist As Point2d
    Private Cb As Double
    Private Fb As Double
    Private BShHt As Double
    Private RiseC As Double
    Private RiseD As Double
    Private BladeLevel As Double
    Private BladeLevel2 As Double
    Private Bsw As Double
    Private Blade As Double
    Private BArmDepth As Point2d
    Private ArmscyeTop As Point2d
    Private UArmMid As Point2d
    Private LArmMid As Point2d
    Private FrontFinLength As Double
    Private BackFinLength As Double
    Private FYokeOffset As Double
    Private YokeNeck As Point2d
    Private YokeNeck2 As Point2d
    Private YokeArm As Point2d
    Private YokeArm2 As Point2d
    Private P0 As Point2d
    Private P1 As Point2d
    Private P2 As Point2d
    Private P4 As Point2d
    Private P3 As Point2d
    Private P5 As Point2d
    Private LegLength As Double
    Private FExtension As Double
    Private CasingAllowance As Double
    Private FWaist As Double
    Private BWaist As Double

    Friend Sub ClassicShirtFront()

        Try
            gActiveCAD.SetLayer(-1, 0)
            gActiveCAD.SetColor(-1, colUFront)

            'GET SIZING
            Select Case udtStyleText.UStyle

                ' A jumpsuit finishes half the hip depth below Y = 0, other styles FinLength
                ' below, so the hem lies at negative Y.
                Case "Jumpsuit"
                    'CHANGE FINISH LINE FROM BELT LINE TO FINISH LINE
                    FrontFinLength = -(udtSetting.HipDepth / 2)
                Case Else
                    FrontFinLength = -udtSetting.FinLength
            End Select

            HemAllowance = udtSetting.SeamAll

            GetMenChest(FChest, BChest)

            ' E.g. Cf 18 and Cb 18 give 18 − 6 − 1 = 11; with Armdrop 1 the armhole base sits at
            ' (−FChest, 10).
            Depth = udtMeas.Cf - (udtMeas.Cb / 3) - 1

            FArmDepth.X = -FChest
            FArmDepth.Y = (Depth - udtSetting.Armdrop)


            ShirtNecklines(FrontFinLength, HemAllowance)

            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y

            ShoulderPt.X = gdpFShldPt.X
            ShoulderPt.Y = gdpFShldPt.Y
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderRight, ShoulderLeft)

            ' Parentheses pass copies, so NeckPt and ShoulderPt can't be changed through the ByRef
            ' parameters.
            DrawFrontArmhole((NeckPt), (ShoulderPt), FChest, FArmDepth, UArmMid, ArmscyeTop, ArmscyeTop)

            'CHECK FOR DARTS IN WAIST
            If udtStyle.NumFTorsoDarts > 0 Then
                'DRAW DARTS VERSION 2
                DrawMenFrontWaistDarts()
            End If

            ' Side darts only with a non-fitted waist and no tummy adjustment.
            If udtStyle.WaistFit <> FitType.Fitted And udtSetting.TummyAdj = 0.0 Then
                DrawFrontSideDarts(FChest, FArmDepth)
            End If

            '===== FRONT SIDESEAM =====

            FSideHem.X = FArmDepth.X
            FSideHem.Y = FrontFinLength

            '******** SPECIALTY FITTING ********

            gdFSideseamLength = LINELENGTH(FArmDepth, FSideHem)
            If udtSetting.TummyAdj > 0.0 Then
                ' LinePt swings the hem point clockwise about ArmscyeTop by gdTummyAdjAngle
                ' radians; Locate then pulls it along the seam to the kept length.
                LegLength = LINELENGTH(ArmscyeTop, FSideHem)
                LinePt(ArmscyeTop, FSideHem, LegLength, -gdTummyAdjAngle, FSideHem)
                Locate(FArmDepth, FSideHem, gdFSideseamLength, FSideHem)

            End If

            AddLineBP(FSideHem, FArmDepth)

            ' An extension or tummy adjustment sends the hem to AddArcBP through points at X = 0
            ' and X = −1/4 on the lowered level, not a straight line.
            If udtSetting.CfExtension > 0.0 Or udtSetting.TummyAdj > 0.0 Then
                dpP0.X = 0
                dpP0.Y = FrontFinLength - udtSetting.CfExtension
                dpP1.X = -1 / 4
                dpP1.Y = FrontFinLength - udtSetting.CfExtension
                AddArcBP(dpP0, dpP1, FSideHem)

            Else
                ' Jumpsuits get no hem line.
                If udtStyleText.UStyle <> "Jumpsuit" Then
                    dpP1.X = 0
                    dpP1.Y = FrontFinLength
                    AddLineBP(FSideHem, dpP1)
                End If

            End If

            If udtSetting.SeamAll > 0.0 Then AddSeams(0, colUFront, True)
            dpP0.X = -4
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 0)


        Catch ex As Exception
            Dim st As String
            ' The error is reported under this method's name.
            st = Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Runs without an error handler. The side sits at X = −(gdBodyWidth − BChest), e.g. 22 and 10
    ''' give −12, and the hem runs out to −gdBodyWidth.
    ''' </summary>
    Friend Sub ClassicShirtBack()


        gActiveCAD.SetLayer(-1, 1)
        gActiveCAD.SetColor(-1, colUBack)


        ' This local hides the module's dpP1; dpP0 below is still the module field.
        Dim dpP1 As Point2d
        'GET SIZING
        Select Case udtStyleText.UStyle

            Case "Jumpsuit"
                'CHANGE FINISH LINE FROM BELT LINE TO FINISH LINE
                FrontFinLength = -(udtSetting.HipDepth / 2)
            Case Else
                FrontFinLength = -udtSetting.FinLength
        End Select

        HemAllowance = udtSetting.SeamAll

        GetMenChest(FChest, BChest)
        GetWaist(FWaist, BWaist)
        GetHip(FHip, BHip)

        Depth = udtMeas.Cf - (udtMeas.Cb / 3) - 1
        BArmDepth.X = -(gdBodyWidth - BChest)
        BArmDepth.Y = (Depth - udtSetting.Armdrop)



        dpP1.X = gdpBNeckPt.X
        dpP1.Y = gdpBNeckPt.Y

        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        DrawBackShoulderLine(dpP1, ShoulderPt)

        DrawBackArmhole((dpP1), (ShoulderPt), BArmDepth)

        'CHECK FOR DARTS IN WAIST
        If udtStyle.NumBTorsoDarts > 0 Then
            'DRAW DARTS VERSION 2
            DrawMenBackWaistDarts()
        End If
        ' Unlike the front, back side darts don't depend on the tummy adjustment.
        If udtStyle.WaistFit <> FitType.Fitted Then
            DrawBackSideDarts(BChest, BArmDepth)
        End If
        BSideHem.X = BArmDepth.X
        BSideHem.Y = FrontFinLength
        AddLineBP(BSideHem, BArmDepth)
        dpP0.X = -gdBodyWidth
        dpP0.Y = FrontFinLength
        If udtStyleText.UStyle <> "Jumpsuit" Then AddLineBP(BSideHem, dpP0)


        If udtSetting.SeamAll > 0.0 Then AddSeams(1, colUBack, True)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = Depth
        gsPieceName = "Back"
        DrawText(dpP0, 1)

        dpP0.X = -6
        dpP0.Y = 0
        ' Whatever X dpP0 holds after SeparatePieces is kept in gdBackXOffset.
        SeparatePieces(1, dpP0)
        gdBackXOffset = dpP0.X

    End Sub

End Module
