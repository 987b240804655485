Option Strict Off
Option Explicit On

''' <summary>
''' Gored and casing skirts for the straight, A-line and flared sweeps. The six-gore skirts use the
''' gored drafts already here (the flared gore drafted with the sweep's flare, the toddler gored
''' skirts that carry the casing waist); the ten-gore casing skirts are drafted below in three
''' panels a side, the waist casing drawn across them by DrawSkirtTenGored*Casing.
''' </summary>
Module modSkirtGoredPieces

    ''' <summary>
    ''' A straight gore hangs plumb from the dart point; an A-line keeps the set hem flare. The
    ''' flare runs from the waist. The settings are given back after the draft.
    ''' </summary>
    Private Sub DraftStraightGores(ByVal Draft As Action)
        Dim dHemFlare As Double = udtSetting.HemFlare
        Dim dFlareDepth As Double = udtSetting.FlareDepth
        Try
            If udtStyle.HemlineSweep = 1 Then udtSetting.HemFlare = 0
            udtSetting.FlareDepth = 0
            Draft()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
        udtSetting.HemFlare = dHemFlare
        udtSetting.FlareDepth = dFlareDepth
    End Sub

    Friend Sub StraightDartedGoredSkirtFront()
        DraftStraightGores(AddressOf FlaredGoredSkirtFront)
    End Sub

    Friend Sub StraightDartedGoredSkirtBack()
        DraftStraightGores(AddressOf FlaredGoredSkirtBack)
    End Sub

    Friend Sub StraightDartedTenGoredSkirtFront()
        DraftStraightGores(AddressOf FlaredTenGoredSkirtFront)
    End Sub

    Friend Sub StraightDartedTenGoredSkirtBack()
        DraftStraightGores(AddressOf FlaredTenGoredSkirtBack)
    End Sub

    ''' <summary>
    ''' The straight gored skirt with a casing waist (waists 3 and 10) is the toddler gored
    ''' draft, which draws the casing across both panels.
    ''' </summary>
    Friend Sub StraightCasingGoredSkirtFront()
        ToddlerStraightCasingGoredSkirtFront()
    End Sub

    Friend Sub StraightCasingGoredSkirtBack()
        Try
            ToddlerStraightCasingGoredSkirtBack()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The flared gored skirt with a casing waist is the toddler flared gored draft, which draws
    ''' the casing for waists 3 and 10.
    ''' </summary>
    Friend Sub FlaredCasingGoredSkirtFront()
        ToddlerFlaredGoredSkirtFront()
    End Sub

    Friend Sub FlaredCasingGoredSkirtBack()
        Try
            ToddlerFlaredGoredSkirtBack()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub StraightCasingTenGoredSkirtFront()
        CasingTenGoredSkirtFront(0)
    End Sub

    Friend Sub StraightCasingTenGoredSkirtBack()
        CasingTenGoredSkirtBack(0)
    End Sub

    ''' <summary>
    ''' Each gore seam takes a third of the hem flare on either side, as the flared gored skirt
    ''' does.
    ''' </summary>
    Friend Sub FlaredCasingTenGoredSkirtFront()
        CasingTenGoredSkirtFront(udtSetting.HemFlare / 3)
    End Sub

    Friend Sub FlaredCasingTenGoredSkirtBack()
        CasingTenGoredSkirtBack(udtSetting.HemFlare / 3)
    End Sub

    ''' <summary>
    ''' Ten-gore front with a casing: the front is split in three equal panels (centre front 108,
    ''' side front 109, side 110). The casing takes the side straight up from the hip; each panel
    ''' widens by dFlare at the hem on either side of a gore seam.
    ''' </summary>
    Private Sub CasingTenGoredSkirtFront(ByVal dFlare As Double)
        Dim CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, CfHem, FSideHem As Point2d
        Dim RDart1, RDart2, Hem1, Hem2, dpP0, dpP1 As Point2d
        Dim FCwd, BCwd, FWaist, BWaist, FDart, BDart As Double
        Try
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            FSideWaist.X = FSideHip.X
            RDart1.X = FSideWaist.X / 3 : RDart1.Y = CfWaistPt.Y
            RDart2.X = FSideWaist.X * 2 / 3 : RDart2.Y = CfWaistPt.Y
            Hem1.X = RDart1.X : Hem1.Y = CfHem.Y
            Hem2.X = RDart2.X : Hem2.Y = CfHem.Y
            FSideHem.X = FSideHem.X - dFlare

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            DrawSkirtTenGoredFrontCasing(CfWaistPt, FSideWaist, RDart1, RDart2, FSideHip)
            SkirtFrontSeams(CfWaistPt, CfHem, 108, colLFront)
            DraftGore(RDart1, Hem1, CfHem, -dFlare, 108, colLFront, "Skirt Front")

            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)
            dpP0.X = Hem1.X + dFlare : dpP0.Y = Hem1.Y
            AddLineBP(RDart1, dpP0)
            DraftGore(RDart2, Hem2, dpP0, -dFlare, 109, colLSFront, "Skirt Side Front")

            gActiveCAD.SetLayer(-1, 110)
            gActiveCAD.SetColor(-1, colLSSFront)
            dpP1.X = Hem2.X + dFlare : dpP1.Y = Hem2.Y
            AddLineBP(RDart2, dpP1)
            DraftGore(FSideWaist, FSideHem, dpP1, 0, 110, colLSSFront, "Skirt Side")
            FilledRectangleMarking(FSideHip)

            gdFWaistLength = Math.Abs(FSideWaist.X)
            gdFHemline = Math.Abs(FSideHem.X - CfHem.X) + 4 * dFlare
            dpP0.X = -3 : dpP0.Y = 0
            SeparatePieces(109, dpP0)
            dpP0.X = -6 : dpP0.Y = 0
            SeparatePieces(110, dpP0)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Ten-gore back with a casing, as the front: centre back 112, side back 113, side 114; the
    ''' centre back lies at -gdBodyWidth.
    ''' </summary>
    Private Sub CasingTenGoredSkirtBack(ByVal dFlare As Double)
        Dim CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, CbHem, BSideHem As Point2d
        Dim LDart1, LDart2, Hem1, Hem2, dpP0, dpP1 As Point2d
        Dim FCwd, BCwd, FWaist, BWaist, FDart, BDart As Double
        Dim dWidth As Double
        Try
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcBackSkirtHemline(CbHem, BSideHip, BSideHem)
            BSideWaist.X = BSideHip.X
            dWidth = BSideWaist.X - CbWaistPt.X
            LDart1.X = CbWaistPt.X + dWidth / 3 : LDart1.Y = CbWaistPt.Y
            LDart2.X = CbWaistPt.X + dWidth * 2 / 3 : LDart2.Y = CbWaistPt.Y
            Hem1.X = LDart1.X : Hem1.Y = CbHem.Y
            Hem2.X = LDart2.X : Hem2.Y = CbHem.Y
            BSideHem.X = BSideHem.X + dFlare

            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)
            DrawSkirtTenGoredBackCasing(CbWaistPt, BSideWaist, LDart1, LDart2, BSideHip)
            SkirtBackSeams(CbWaistPt, CbHem, 112, colLBack)
            DraftGore(LDart1, Hem1, CbHem, dFlare, 112, colLBack, "Skirt Back")

            gActiveCAD.SetLayer(-1, 113)
            gActiveCAD.SetColor(-1, colLSBack)
            dpP0.X = Hem1.X - dFlare : dpP0.Y = Hem1.Y
            AddLineBP(LDart1, dpP0)
            DraftGore(LDart2, Hem2, dpP0, dFlare, 113, colLSBack, "Skirt Side Back")

            gActiveCAD.SetLayer(-1, 114)
            gActiveCAD.SetColor(-1, colLSSBack)
            dpP1.X = Hem2.X - dFlare : dpP1.Y = Hem2.Y
            AddLineBP(LDart2, dpP1)
            DraftGore(BSideWaist, BSideHem, dpP1, 0, 114, colLSSBack, "Skirt Side")
            FilledRectangleMarking(BSideHip)

            gdBWaistLength = dWidth
            gdBHemline = Math.Abs(BSideHem.X - CbHem.X) + 4 * dFlare
            GetSeparatePiecesBackOffset(dpP0)
            SeparatePieces(112, dpP0)
            gdBackXOffset = dpP0.X
            dpP0.X = dpP0.X + 3
            SeparatePieces(113, dpP0)
            dpP0.X = dpP0.X + 3
            SeparatePieces(114, dpP0)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Closes one panel: its outer seam from dpTop to dpHem moved by dHemShift at the hem, the hem
    ''' back to dpInnerHem, a grainline, its name and seams on iLayer.
    ''' </summary>
    Private Sub DraftGore(ByVal dpTop As Point2d, ByVal dpHem As Point2d, ByVal dpInnerHem As Point2d, ByVal dHemShift As Double, ByVal iLayer As Integer, ByVal colLayer As Color, ByVal sName As String)
        Dim dpP0, dpP1 As Point2d
        dpHem.X = dpHem.X + dHemShift
        AddLineBP(dpTop, dpHem)
        Select Case udtStyle.HemlineTreatment
            Case 0
                DrawHemline(dpInnerHem, dpHem)
            Case Else
                AddLineBP(dpInnerHem, dpHem)
        End Select
        dpP0.X = (dpTop.X + dpInnerHem.X) / 2 : dpP0.Y = dpTop.Y - 1
        dpP1.X = dpP0.X : dpP1.Y = dpHem.Y + 2
        DrawGrainline(dpP0, dpP1)
        dpP0.X = dpP0.X + 0.5 : dpP0.Y = dpTop.Y - 4
        gsPieceName = sName
        If iLayer = 108 Then DrawStyleText(dpP0, iLayer) Else DrawText(dpP0, iLayer)
        If udtSetting.SeamAll > 0 Then AddSeams(iLayer, colLayer, True)
    End Sub

    ''' <summary>
    ''' Puzzle skirt: the straight darted skirt front, cut in interlocking pieces by a curved seam
    ''' from the side hip across to centre front half-way down to the hem.
    ''' </summary>
    Friend Sub PuzzleSkirtFront()
        Dim CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, CfHem, FSideHem As Point2d
        Dim dpCf, dpMid As Point2d
        Dim FCwd, BCwd, FWaist, BWaist, FDart, BDart As Double
        Try
            StraightDartedSkirtFront()
            GetSkirtDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FSideHip, BSideHip, FCwd, BCwd, FWaist, BWaist, FDart, BDart)
            CalcFrontSkirtHemline(CfHem, FSideHip, FSideHem)
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            dpCf.X = 0
            dpCf.Y = (FSideHip.Y + CfHem.Y) / 2
            dpMid.X = FSideHip.X / 2
            dpMid.Y = dpCf.Y + (FSideHip.Y - dpCf.Y) / 3
            AddArcBP(FSideHip, dpMid, dpCf)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
