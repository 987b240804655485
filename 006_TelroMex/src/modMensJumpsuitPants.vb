''' <summary>
''' Draws the lower front and back pieces of a jumpsuit pattern on CAD layers 8 and 9. Each routine
''' first refills the shared module-level dimensions through GetPantDimensions and a length routine.
''' It then draws the hip and side lines, a notch, the optional knee line, the grainline, the centre
''' and crotch curve, the side seam and inseam, and the hem. Finally it optionally adds seam
''' allowances and moves the piece. The two routines mirror each other in X: the front grainline
''' lies at side hip plus FGrain, and the back grainline lies at side hip minus BGrain.
''' </summary>
Module modMensJumpsuitPants

    Private dDartWidth As Double
    ''' <summary>
    ''' These fields are overwritten on every call and hold nothing that matters between calls. dpP0
    ''' and dpP1 are reused as scratch points for each drawn element.
    ''' </summary>
    Private FMidCrotch, BMidCrotch As Point2d
    Private FMidHip, BMidHip, BSideWaist As Point2d
    Private WaistRightDart, WaistLeftDart As Point2d
    Private CbWaist, FHip, BHip, FWaist, BWaist, SDart, Crotch, FChest, BChest As Double
    Private dAngle, FGrain, BGrain, FHem, BHem As Double
    Private FDart, BDart As Double
    Private FCrotchExt, BCrotchExt As Double
    Private CbWaistPt, FSideWaist, DartPt1, dpP0, dpP1, dpP2, Ss, Inseam, CrotchPt As Point2d
    Private P0, P1, P2, P3, P4, P5 As Point2d
    Private FCwd, BCwd As Double
    Private CfWaistPt, FSideHip, BSideHip, BCrotchPt As Point2d

    ' Jumpsuits (Overalls) routines
    Friend Sub JumpsuitSlacks()

        Try

            ' Everything drawn until SeparatePieces(8, …) lands on layer 8 in the front colour.
            gActiveCAD.SetLayer(-1, 8)
            gActiveCAD.SetColor(-1, colLFront)

            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist,
                           FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            ' Sets Ss and Inseam, the side-seam and inseam hem ends, which the grainline and hem
            ' line below depend on.
            SlackFrontPantLength(Ss, Inseam)

            dpP0.X = FSideHip.X
            ' The upper end sits half the hip depth above the hip level. For example, a hip Y of
            ' -8 with HipDepth 8 gives -4.
            dpP0.Y = FMidHip.Y + udtSetting.HipDepth / 2
            AddLineBP(dpP0, FSideHip)

            dpP0.X = FSideHip.X + 0.25
            dpP0.Y = FSideHip.Y
            DrawNotch(dpP0, FSideHip)

            dpP1.X = FSideHip.X
            ' The side segment drops 1 + HipShape below the hip. A HipShape of 0.5 gives a drop of
            ' 1.5.
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)

            'Knee markings
            If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
                ' The knee line is drawn only when the finished length reaches past the knee depth
                ' measured from the crotch. It spans half the hem width plus KneeCir on each side
                ' of the grainline. The front line is raised by SsDrop; the back line is not.
                dpP0.X = FSideHip.X + FGrain - FHem / 2 - udtSetting.KneeCir
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                dpP1.X = FSideHip.X + FGrain + FHem / 2 + udtSetting.KneeCir
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawMarkings(dpP0, dpP1)
            End If

            'grainline
            dpP0.X = FSideHip.X + FGrain
            ' The grainline runs from hip level down to 2 units above the hem point.
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            ' The centre line starts at X = 0, level with the side line's upper end, and then
            ' curves through FMidCrotch to the crotch point.
            dpP0.X = 0
            dpP0.Y = FMidHip.Y + udtSetting.HipDepth / 2
            AddLineBP(dpP0, FMidHip)

            AddArcBP(FMidHip, FMidCrotch, CrotchPt)

            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, CrotchPt, FGrain, FHem, Ss, Inseam)

            ' The hem line joins the two seam ends and closes the outline.
            AddLineBP(Ss, Inseam)

            ' Seam allowances are added only for a positive SeamAll.
            If udtSetting.SeamAll > 0 Then AddSeams(8, colLFront, True)

            'Separate pieces
            dpP0.X = 0
            ' Shifts the piece vertically by minus the centre-front waist height. The same height
            ' is kept in gdSloperYOffset.
            dpP0.Y = -CfWaistPt.Y
            SeparatePieces(8, dpP0)

            gdSloperYOffset = CfWaistPt.Y

            'Move Sleeve Layers
            ChangeSleeveLayers(8, 0, colUFront)

        Catch ex As Exception
            ' The error is reported rather than rethrown, so a failure can leave a partly drawn
            ' front piece.
            GeneralError(System.Reflection.MethodInfo.GetCurrentMethod.Name, ex)

        End Try


    End Sub

    ''' <summary>
    ''' Has no Try block, so unlike the front routine its exceptions reach the caller.
    ''' </summary>
    Friend Sub JumpsuitSlacksBack()

        gActiveCAD.SetLayer(-1, 9)
        gActiveCAD.SetColor(-1, colLBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, CrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist,
                       FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        SlackBackPantLength(Ss, Inseam)

        dpP0.X = BSideHip.X
        dpP0.Y = BMidHip.Y + udtSetting.HipDepth / 2
        AddLineBP(dpP0, BSideHip)

        ' This notch points toward −X, the mirror of the front notch.
        dpP1.X = BSideHip.X - 0.25
        dpP1.Y = BSideHip.Y
        DrawNotch(BSideHip, dpP1)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)

        'grainline
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)

        'Knee Markings
        If udtSetting.PantsFinLength > (udtSetting.KneeDepth - gdCrotchDepth) Then
            dpP0.X = BSideHip.X - BGrain - BHem / 2 - udtSetting.KneeCir
            dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth 'R @ Knee
            dpP1.X = BSideHip.X - BGrain + BHem / 2 + udtSetting.KneeCir
            dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth 'R @ Knee
            DrawMarkings(dpP0, dpP1)
        End If

        ' The back centre line starts at −gdBodyWidth.
        dpP0.X = -gdBodyWidth
        dpP0.Y = BMidHip.Y + udtSetting.HipDepth / 2
        AddLineBP(dpP0, BMidHip)

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)

        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)

        AddLineBP(Ss, Inseam)

        If udtSetting.SeamAll > 0 Then AddSeams(9, colLBack, True)

        'Separate Pieces
        dpP0.X = gdBackXOffset
        ' Uses the same vertical shift as the front, with gdBackXOffset as the horizontal shift.
        dpP0.Y = -CfWaistPt.Y
        SeparatePieces(9, dpP0)

        'Move Sleeve Layers
        ChangeSleeveLayers(9, 1, colUBack)

    End Sub

End Module
