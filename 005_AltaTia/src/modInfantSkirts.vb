' Drafts two infant skirt patterns on CAD layer 108 from the shared measurement and setting
' records: a half-circle skirt made of two arcs around one centre, and a gathered rectangle whose
' right edge is centre front. Each routine sets the layer and colour, reads the extensions through
' GetExtensions and draws the outline. It adds seam allowances only when SeamAll is positive, then
' labels the piece and calls SeparatePieces. The module-level points are scratch values that both
' routines overwrite before use.
Imports CADEngineCameo.NET

Module modInfantSkirts

    Private dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, CfWaistPt As Point2d, SideWaist As Point2d, FSideHem As Point2d, CfHem As Point2d,
    FExtension As Double, BExtension As Double, bReturnVal As Boolean = False

    Friend Sub InfantCircleSkirt()

        Dim dCir As Integer = 0 ' formula if SkirtFinLen < radius ( use SkFinLen, try radius/2), if SkFinLen > radius (n/a)
        ' formula if SkirtFinLen > radius (EQN p1(0 ,SkFinLen-(radius-SkirtFinLen)), p2(radius-SkirtFinLen, 0), p3(SkirtFinLen, radius-SkirtFinLen)
        ' radius distances p21 and p31

        Dim dRadius As Double = 0, dTemp As Double = 0, dSkFinLen As Double = 0

        gActiveCAD.SetLayer(-1, 108) ' Patterns 108
        gActiveCAD.SetColor(-1, colLFront)

        GetExtensions(FExtension, BExtension)

        ' dCir is an Integer, so the circle centre is a rounded value, while dSkFinLen keeps the
        ' exact length used for the side edges and hem radius.
        dCir = udtSetting.SkirtFinLength
        dSkFinLen = udtSetting.SkirtFinLength

        Select Case udtStyleText.UStyle
            Case "Two Piece Dress"

                dTemp = udtMeas.ChestCir + udtSetting.ChestEase

            Case Else

                dTemp = (udtMeas.ChestCir + udtSetting.ChestEase) * udtSetting.SkirtGathers

        End Select

        ' Dividing the waist circumference by 2π gives the inner radius; e.g. chest 20, ease 2 and
        ' gathers 1.5 give 33 / 6.283 ≈ 5.25, while a Two Piece Dress skips gathers and gets 22 /
        ' 6.283 ≈ 3.50.
        dRadius = dTemp / 6.28318530717958

        ' The points run left, bottom, right around (dCir, dCir), so the waist arc is the lower
        ' half circle.
        dpP0.X = dCir - dRadius
        dpP0.Y = dCir
        dpP1.X = dCir
        dpP1.Y = dCir - dRadius
        dpP2.X = dCir + dRadius
        dpP2.Y = dCir
        AddArcBP(dpP0, dpP1, dpP2)

        ' Each case draws the straight edges joining the waist arc to the hem arc; closure 2 and
        ' any unlisted value leave them undrawn.
        Select Case udtStyle.UClosure

            Case 0      ' No sideseam, no waist tie or button, 
                ' left side
                dpP0.X = dCir - dRadius
                dpP0.Y = dCir
                dpP1.X = dCir - dRadius - dSkFinLen
                dpP1.Y = dCir
                AddLineBP(dpP0, dpP1)
                ' right side
                dpP0.X = dCir + dRadius
                dpP0.Y = dCir
                dpP1.X = dCir + dRadius + dSkFinLen
                dpP1.Y = dCir
                AddLineBP(dpP0, dpP1)

            Case 1      ' closure at cf
                ' left side
                dpP0.X = dCir - dRadius
                dpP0.Y = dCir
                dpP1.X = dCir - dRadius - dSkFinLen
                dpP1.Y = dCir
                AddLineBP(dpP0, dpP1)
                ' right side
                dpP0.X = dCir + dRadius
                dpP0.Y = dCir
                dpP1.X = dCir + dRadius + dSkFinLen
                dpP1.Y = dCir
                ' Closure 1 draws the right edge as centre front, then adds a rectangle FExtension
                ' high above it for the overlap.
                DrawCF(dpP0, dpP1)
                ' right side
                dpP0.X = dCir + dRadius
                dpP0.Y = dCir + FExtension
                dpP1.X = dCir + dRadius + dSkFinLen
                dpP1.Y = dCir + FExtension
                AddLineBP(dpP0, dpP1)

                dpP0.X = dCir + dRadius
                dpP0.Y = dCir + FExtension
                dpP1.X = dCir + dRadius
                dpP1.Y = dCir
                AddLineBP(dpP0, dpP1)

                dpP0.X = dCir + dRadius + dSkFinLen
                dpP0.Y = dCir + FExtension
                dpP1.X = dCir + dRadius + dSkFinLen
                dpP1.Y = dCir
                AddLineBP(dpP0, dpP1)

            Case 2      ' closure at sideseams
                ' no closure included in skirt for Side (FBS) Closure

            Case 3       ' no closure
                ' left side
                dpP0.X = dCir - dRadius
                dpP0.Y = dCir
                dpP1.X = dCir - dRadius - dSkFinLen
                dpP1.Y = dCir
                AddLineBP(dpP0, dpP1)
                ' right side
                dpP0.X = dCir + dRadius
                dpP0.Y = dCir
                dpP1.X = dCir + dRadius + dSkFinLen
                dpP1.Y = dCir
                AddLineBP(dpP0, dpP1)

        End Select


        ' The hem arc shares the centre with radius dRadius + dSkFinLen, so its ends meet the
        ' straight edges.
        dpP0.X = dCir - dRadius - dSkFinLen
        dpP0.Y = dCir
        dpP1.X = dCir
        dpP1.Y = dCir - dRadius - dSkFinLen
        dpP2.X = dCir + dRadius + dSkFinLen
        dpP2.Y = dCir
        AddArcBP(dpP0, dpP1, dpP2)

        If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, False)

        ' text 
        dpP0.X = dCir + 3
        dpP0.Y = dCir - 7
        gsPieceName = "Front"
        DrawText(dpP0, 108)

        ' mark distance
        dpP0.X = 10
        dpP0.Y = 0
        SeparatePieces(108, dpP0)

    End Sub

    Friend Sub InfantGatheredSkirt()

        Dim dGathered As Double = 0, dWaistFin As Double = 0, dHip As Double = 0, dHipDepth As Double = 0, dHeight As Double = 0

        GetExtensions(FExtension, BExtension)
        If udtStyle.UClosure = 6 Then FExtension = BExtension

        If udtStyleText.UStyle = "Skirt" Then
            ' A standalone skirt grows upward by a folded waistband: width 1.25 and SeamAll 0.5
            ' give 1.25*2 + 0.5 + 0.125 = 3.125; other styles get none.
            dWaistFin = (udtSetting.WaistbandWidth * 2) + udtSetting.SeamAll + 0.125
        Else
            dWaistFin = 0
        End If

        dHip = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        dHipDepth = -udtSetting.SkirtFinLength
        ' Width is half the body circumference times the gather ratio: chest 20, ease 2 and
        ' gathers 2 give 22, and with BExtension 1 the side lands at X = -23.
        dGathered = udtSetting.SkirtGathers * ((udtMeas.ChestCir + udtSetting.ChestEase) / 2)

        CfWaistPt.X = 0
        CfWaistPt.Y = 0
        SideWaist.X = -(dGathered + BExtension)
        SideWaist.Y = CfWaistPt.Y
        FSideHem.X = SideWaist.X
        FSideHem.Y = dHipDepth
        CfHem.X = 0
        CfHem.Y = dHipDepth

        gActiveCAD.SetLayer(-1, 108) ' Patterns 108
        gActiveCAD.SetColor(-1, colLFront)

        DrawCF(CfWaistPt, CfHem)
        ' The handle fetched right after DrawCF is tagged as the mirror line, so this must stay
        ' directly after the centre-front line.
        bReturnVal = gActiveCAD.Last(glEHandle0)
        SetMirrorLineXData(glEHandle0)

        If udtStyleText.UStyle = "Skirt" Then
            DrawMarkings(CfWaistPt, SideWaist)
        Else
            AddLineBP(CfWaistPt, SideWaist)
        End If

        ' Closures 1 and 6 get a centre-back line BExtension inside the side edge.
        If udtStyle.UClosure = 6 Or udtStyle.UClosure = 1 Then      ' sideseam closure

            dpP0.X = SideWaist.X + BExtension
            dpP0.Y = SideWaist.Y
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y
            DrawCB(dpP0, dpP1)

        End If

        AddLineBP(SideWaist, FSideHem)
        DrawHemline(CfHem, FSideHem)
        gdFHemline = LINELENGTH(CfHem, FSideHem)
        ' One piece serves both front and back, so no back hemline is recorded.
        gdBHemline = 0

        If udtStyleText.UStyle = "Skirt" Then

            ' Waistband: a full-height mark at centre front, a fold mark halfway up, then top and
            ' side lines closing it.
            dpP1.X = CfWaistPt.X
            dpP1.Y = CfWaistPt.Y + dWaistFin
            DrawMarkings(CfWaistPt, dpP1)

            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + dWaistFin / 2
            dpP1.X = SideWaist.X
            dpP1.Y = SideWaist.Y + dWaistFin / 2
            DrawMarkings(dpP0, dpP1)

            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + dWaistFin
            dpP1.X = SideWaist.X
            dpP1.Y = CfWaistPt.Y + dWaistFin
            AddLineBP(dpP0, dpP1)

            dpP0.X = SideWaist.X
            dpP0.Y = CfWaistPt.Y + dWaistFin
            AddLineBP(dpP0, SideWaist)

        End If

        ' Guides run SeamAll outside the side edge and HemWidth below the hem, plus SeamAll above
        ' the waistband top at centre front.
        If udtSetting.SeamAll > 0 Then
            dpP0.X = SideWaist.X - udtSetting.SeamAll
            dpP0.Y = SideWaist.Y
            dpP1.X = SideWaist.X - udtSetting.SeamAll
            dpP1.Y = FSideHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = SideWaist.X - udtSetting.SeamAll
            dpP0.Y = FSideHem.Y - udtSetting.HemWidth
            dpP1.X = CfHem.X
            dpP1.Y = CfHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(dpP0, dpP1)

            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y + dWaistFin
            dpP1.X = CfWaistPt.X
            dpP1.Y = CfWaistPt.Y + dWaistFin + udtSetting.SeamAll
            DrawCF(dpP0, dpP1)

            dpP1.X = CfHem.X
            dpP1.Y = CfHem.Y - udtSetting.HemWidth
            DrawHemlineSeam(CfHem, dpP1)

        End If

        If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, False)

        ' note:
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 2
        gsPieceName = "Skirt Front and Back"
        If udtStyleText.UStyle = "Skirt" Then
            DrawStyleText(dpP0, 108)
        Else
            DrawText(dpP0, 108)
        End If

        'reference mark
        dpP0.X = 0
        dpP0.Y = -5
        SeparatePieces(108, dpP0)

    End Sub

End Module
