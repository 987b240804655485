' Draws the front and back pattern pieces for coveralls, overalls, oversized coveralls and bib
' tops into the active CAD drawing. Fronts go on layer 100 and backs on layer 104. Each front
' routine reads the measurement and setting records, draws its outline as line and arc segments,
' labels it and then calls its matching back routine. Overalls then add slacks pieces and bib tops
' add straps. Back X coordinates are written as -(gdBodyWidth - width), so center back sits at
' -gdBodyWidth and widths run from there toward the front. Only the front routines trap
' exceptions, so an error in a back routine called from its front is reported under the front's
' name.
Imports Microsoft.VisualBasic.Strings
Imports CADEngineCameo.NET
Imports System.Math
Imports CalvaNia.modGlobals
Imports CalvaNia.modStructures
Imports CalvaNia.modCalculations
Imports DevExpress.Utils.Extensions
Imports System.Windows
Imports DevExpress.XtraNavBar.ViewInfo

''' <summary>
''' Fields are shared by every routine here, so a value a routine does not set itself keeps
''' whatever an earlier routine left in it.
''' </summary>
Module modJumpsuitStyles

    Dim FWaist As Double
    Dim FinLength As Double
    Dim BNeckPt As Point2d
    Dim BArmDepth As Point2d
    Dim FExtension As Double
    Dim BExtension As Double
    Dim FMidCrotch As Point2d
    Dim BMidCrotch As Point2d
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d
    Dim CfWaistPt As Point2d
    Dim CbWaistPt As Point2d
    Dim BSideWaist As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d
    Dim FCrotchPt As Point2d
    Dim BCrotchPt As Point2d
    Dim FSideWaist As Point2d
    Dim ArmscyeTop As Point2d
    Dim ArmscyeBottom As Point2d
    Dim NeckPt As Point2d
    Dim ShoulderPt As Point2d
    Dim LArmMid As Point2d
    Dim UarmMid As Point2d
    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpP2 As Point2d
    ''' <summary>
    ''' Set by the front routines. OverallsBack and OversizedCoverallBack read it without
    ''' recomputing it, so they depend on their front having run first.
    ''' </summary>
    Dim Depth As Double
    Dim BChest As Double
    Dim FChest As Double
    Dim HemAllowance As Double
    Dim FHip As Double
    Dim BHip As Double
    Dim Cb As Double
    Dim FArmDepth As Point2d
    Dim BWaist As Double
    Dim BustAdj As Double

    Dim bReturnVal As Boolean = False

    Dim P0 As Point2d


    ''' <summary>
    ''' Drafts the fitted coverall front: chest and armhole at the top, a straight side seam down to
    ''' hip depth. It then draws the back, passing it the side seam length.
    ''' </summary>
    Friend Sub CoverallFront()
        Try
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            ' BustAdj is handed to the neckline and armhole drawing further down.
            BustCupAdjustment(BustAdj)
            FinLength = -udtSetting.HipDepth / 2
            HemAllowance = udtSetting.SeamAll
            GetChest(FChest, BChest)
            GetHip(FHip, BHip)
            Depth = udtMeas.Cf / 3 * 2
            ' Algebraically the two lines reduce to Cb/2 - 0.625, because the Cf term cancels. For
            ' example, Cb = 16 gives Depth = 7.375, the same value the other front routines assign
            ' directly.
            Depth = Depth - (Depth + 1 - (udtMeas.Cb / 2) - 0.375)
            dpP0.X = -FChest
            dpP0.Y = Depth
            dpP1.X = -FHip
            dpP1.Y = FinLength
            ' The armhole depth point is derived from the chest corner (-FChest, Depth), the hip
            ' corner (-FHip, FinLength) and the arm drop. It is then raised half a unit.
            Locate(dpP0, dpP1, udtSetting.Armdrop, FArmDepth)
            FArmDepth.Y = FArmDepth.Y + 0.5
            DrawNecklineFront(0, FinLength, BustAdj, 100, colUFront)
            CalcFrontShoulderPt(NeckPt, ShoulderPt)
            ' Fills the module fields UarmMid, ArmscyeTop, LArmMid and ArmscyeBottom, which the
            ' shoulder line and armhole drawing below consume.
            CalcFrontArmhole(FArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
            DrawBustPt(0.0#)
            DrawFrontShoulderLine(NeckPt, ShoulderPt, ShoulderPt, ShoulderPt)
            DrawFrontArmhole(NeckPt, ShoulderPt, FChest, BustAdj, FArmDepth, UarmMid, ArmscyeTop, ArmscyeTop, LArmMid)
            FSideWaist.X = -FHip
            FSideWaist.Y = -udtSetting.HipDepth
            ' The side seam is a single straight segment from the underarm to hip depth. Its
            ' length is stored globally so the back side seam can be compared or matched against
            ' it.
            AddLineBP(FArmDepth, FSideWaist)
            gdFSideseamLength = LINELENGTH(FArmDepth, FSideWaist)
            dpP0.X = ShoulderPt.X + 2
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            CoverallBack(gdFSideseamLength)
        Catch ex As Exception
            Dim sProc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProc, ex)
        Finally
        End Try
    End Sub

    ''' <summary>
    ''' Takes no Try block of its own. When called from CoverallFront, any error it raises is caught
    ''' and reported by the front.
    ''' </summary>
    Friend Sub CoverallBack(gdFSideseamLength As Double)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        FinLength = -udtSetting.HipDepth / 2
        HemAllowance = udtSetting.SeamAll
        GetChest(FChest, BChest)
        GetHip(FHip, BHip)
        Depth = udtMeas.Cf / 3 * 2
        ' Repeats the front's derivation so that Depth is valid even when this routine runs on its
        ' own.
        Depth = Depth - (Depth + 1 - (udtMeas.Cb / 2) - 0.375)
        DrawNecklineBack(FinLength, 104, colUBack)
        ' Re-selects the back layer and color after DrawNecklineBack, so the shoulder, armhole and
        ' side lines land on layer 104 whatever that call left active.
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ' The neck and shoulder points come from globals rather than from the front's module
        ' fields, so the back shoulder follows the back neckline just drawn.
        BNeckPt.X = gdpBNeckPt.X
        BNeckPt.Y = gdpBNeckPt.Y
        ShoulderPt.X = gdpBShldPt.X
        ShoulderPt.Y = gdpBShldPt.Y
        ' Chest and hip widths are measured inward from center back at -gdBodyWidth. For example,
        ' gdBodyWidth 30 and BChest 10 put the underarm at X = -20.
        BArmDepth.X = -(gdBodyWidth - BChest)
        ' The armhole depth height is taken from the global front armhole point, not from the
        ' module field FArmDepth.
        BArmDepth.Y = gdpFArmDepth.Y
        BSideWaist.X = -(gdBodyWidth - BHip)
        BSideWaist.Y = -udtSetting.HipDepth
        DrawBackShoulderLine(BNeckPt, ShoulderPt)
        CalcBackArmhole(ShoulderPt, BArmDepth, UarmMid, ArmscyeTop, LArmMid, ArmscyeBottom)
        DrawBackArmhole(BNeckPt, ShoulderPt, BChest, BArmDepth, UarmMid, ArmscyeTop, LArmMid)
        AddLineBP(BArmDepth, BSideWaist)
        dpP0.X = -(gdBodyWidth - 3)
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        ' dpP0 is reused as the offset argument. Whatever X it holds after
        ' GetSeparatePiecesBackOffset is the X saved in gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Drafts the overall bib front and its side button extension, labels it, then draws the slacks
    ''' front followed by the overall back.
    ''' </summary>
    Friend Sub OverallsFront()
        Dim TopInt As Double = 0
        ' This local NeckPt hides the module field of the same name inside this routine.
        Dim NeckPt As New Point2d

        Try
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Call CalcNeckline()
            Call CalcNeckShoulderPoints(0)

            FinLength = -udtSetting.HipDepth / 2
            HemAllowance = udtSetting.HemWidth
            ' TopInt is the half front width plus design ease and the chest width setting, less a
            ' quarter. The top edge stops half a unit short of it.
            TopInt = udtMeas.FWidth / 2 + gdDesignEase - 0.25 + udtSetting.FChestWidth
            NeckPt.X = 0
            NeckPt.Y = udtMeas.Cf - 3
            Call GetExtensions(FExtension, BExtension)
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            DrawAlternateCenterFront(NeckPt, FinLength, FExtension, 100, colUFront)
            dpP1.X = -(TopInt - 0.5)
            dpP1.Y = NeckPt.Y
            AddLineBP(NeckPt, dpP1)
            dpP0.X = -(TopInt - 0.5)
            dpP0.Y = NeckPt.Y
            dpP1.X = -(TopInt - 0.5)
            dpP1.Y = NeckPt.Y - 3.25
            dpP2.X = -FChest
            dpP2.Y = 0.5
            ' The arc starts at the top corner and passes a point 3.25 below it. It ends at chest
            ' level (Y = 0.5) at the chest width, forming the curve from bib top to side.
            AddArcBP(dpP2, dpP1, dpP0)
            dpP0.X = -FChest
            dpP0.Y = 0.5
            dpP1.X = -FHip
            dpP1.Y = -(udtSetting.HipDepth + 1)

            Call DrawMarkings(dpP0, dpP1)
            dpP0.X = -FChest
            dpP0.Y = 0.5
            ' Three segments form an open strip outside the side line, 2 x ButtonWidth + SeamAll
            ' wide, from chest level down to one unit below hip depth. For example, ButtonWidth
            ' 0.75 and SeamAll 0.5 give a strip 2.0 wide.
            dpP1.X = -(FChest + udtSetting.ButtonWidth * 2 + udtSetting.SeamAll)
            dpP1.Y = 0.5
            AddLineBP(dpP0, dpP1)
            dpP0.X = -(FChest + udtSetting.ButtonWidth * 2 + udtSetting.SeamAll)
            dpP0.Y = 0.5
            dpP1.X = -(FHip + udtSetting.ButtonWidth * 2 + udtSetting.SeamAll)
            dpP1.Y = -(udtSetting.HipDepth + 1)
            AddLineBP(dpP0, dpP1)
            dpP0.X = -(FHip + udtSetting.ButtonWidth * 2 + udtSetting.SeamAll)
            dpP0.Y = -(udtSetting.HipDepth + 1)
            dpP1.X = -FHip
            dpP1.Y = -(udtSetting.HipDepth + 1)
            AddLineBP(dpP0, dpP1)
            Depth = udtMeas.Cb / 2 - 0.625
            ' Only the -5 position set below is used for the label.
            dpP0.X = -(4)
            dpP0.Y = Depth

            gsPieceName = "Front"
            dpP0.X = -5
            dpP0.Y = Depth
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            OverallSlacksFront()
            OverallsBack()
        Catch ex As Exception
            Dim sProc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProc, ex)
        Finally

        End Try
    End Sub

    Friend Sub OverallsBack()
        Dim BackChest As New Point2d
        Dim FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart As Double

        ' Fills the pant waist, hip and crotch points into the module fields used by the slacks
        ' routines. Its FWaist and BWaist are overwritten by GetWaist two lines later.
        Call GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        BackChest.X = -gdBodyWidth
        BackChest.Y = udtMeas.Cb - 3
        FinLength = -(udtSetting.HipDepth / 2 + 0.25)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        dpP1.X = -gdBodyWidth
        dpP1.Y = FinLength
        ' The center back line runs from the back chest height down to FinLength, a quarter unit
        ' lower than the front's half hip depth.
        AddLineBP(BackChest, dpP1)
        ' The strap end is StrapWidth in from center back. A straight line then slopes from it to
        ' the back chest width at Y = 0.5.
        dpP0.X = BackChest.X + udtSetting.StrapWidth
        dpP0.Y = BackChest.Y
        AddLineBP(BackChest, dpP0)
        dpP0.X = BackChest.X + udtSetting.StrapWidth
        dpP0.Y = BackChest.Y
        dpP1.X = -(gdBodyWidth - BChest)
        dpP1.Y = 0.5
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = 0.5
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(udtSetting.HipDepth + 1)
        Call DrawMarkings(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - BChest)
        dpP0.Y = 0.5
        ' The parentheses put SeamAll outside the negation, so X = -gdBodyWidth + BChest + 2 x
        ' ButtonWidth + SeamAll. The strip therefore extends toward +X, away from center back,
        ' with the same width as the front strip.
        dpP1.X = -(gdBodyWidth - BChest - udtSetting.ButtonWidth * 2) + udtSetting.SeamAll
        dpP1.Y = 0.5
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - BChest - udtSetting.ButtonWidth * 2) + udtSetting.SeamAll
        dpP0.Y = 0.5
        dpP1.X = -(gdBodyWidth - BHip - udtSetting.ButtonWidth * 2) + udtSetting.SeamAll
        dpP1.Y = -(udtSetting.HipDepth + 1)
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - BHip - udtSetting.ButtonWidth * 2) + udtSetting.SeamAll
        dpP0.Y = -(udtSetting.HipDepth + 1)
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(udtSetting.HipDepth + 1)
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth - 1)
        ' Depth is not computed here. It still holds the Cb/2 - 0.625 that OverallsFront left.
        dpP0.Y = Depth
        gsPieceName = "Back"

        DrawText(dpP0, 104)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
        Call CoverallSlacksBack()
    End Sub


    ''' <summary>
    ''' Drafts a boxy front with no armhole: the shoulder runs straight out from the neck to hip
    ''' width, then drops straight to hip depth.
    ''' </summary>
    Friend Sub OversizedCoverallFront()
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            BustCupAdjustment(BustAdj)
            ' Garment type 5 ends at half hip depth with a seam allowance for a hem. Every other
            ' type uses the FinLength setting and the hem width.
            Select Case giGarmentType
                Case 5
                    FinLength = -udtSetting.HipDepth / 2
                    HemAllowance = udtSetting.SeamAll
                Case Else
                    HemAllowance = udtSetting.HemWidth
                    FinLength = -udtSetting.FinLength
            End Select

            GetHip(FHip, BHip)
            DrawNecklineFront(0, FinLength, BustAdj, 100, colUFront)
            ' The neck point is copied from the global that DrawNecklineFront leaves. This
            ' shoulder line starts exactly where the drawn neckline ends.
            NeckPt.X = gdpFNeckPt.X
            NeckPt.Y = gdpFNeckPt.Y
            DrawBustPt(0.0#)
            ShoulderPt.X = -FHip
            ShoulderPt.Y = NeckPt.Y
            FSideWaist.X = -FHip
            FSideWaist.Y = -udtSetting.HipDepth
            ' With front neckline style 8 no shoulder segment is drawn, and gdFShLth keeps
            ' whatever value it held before.
            If udtStyle.FNeckline <> 8 Then
                AddLineBP(NeckPt, ShoulderPt)
                gdFShLth = LINELENGTH(NeckPt, ShoulderPt)
            End If
            AddLineBP(ShoulderPt, FSideWaist)
            Depth = udtMeas.Cb / 2 - 0.625
            dpP0.X = -5
            dpP0.Y = Depth + 4
            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            OversizedCoverallBack()
        Catch ex As Exception
            Dim sProc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProc, ex)
        Finally
        End Try
    End Sub

    Friend Sub OversizedCoverallBack()
        ' Type 3 ends at hip depth less RaiseWaist. Apart from type 5, HemAllowance is not set
        ' here and keeps the front's value.
        Select Case giGarmentType
            Case 5
                FinLength = -udtSetting.HipDepth / 2
                HemAllowance = udtSetting.SeamAll
            Case 3
                FinLength = -(udtSetting.HipDepth - udtSetting.RaiseWaist)
            Case Else
                FinLength = -udtSetting.FinLength
        End Select
        GetHip(FHip, BHip)
        DrawNecklineBack(FinLength, 104, colUBack)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        ShoulderPt.X = -(gdBodyWidth - BHip)
        ShoulderPt.Y = gdpBNeckPt.Y
        AddLineBP(gdpBNeckPt, ShoulderPt)
        BSideWaist.X = -(gdBodyWidth - BHip)
        BSideWaist.Y = -udtSetting.HipDepth
        AddLineBP(BSideWaist, ShoulderPt)
        dpP0.X = -(gdBodyWidth - 3)
        ' Depth comes from OversizedCoverallFront, so the back label sits two units below the
        ' front label's height.
        dpP0.Y = Depth + 2
        gsPieceName = "Back"
        DrawText(dpP0, 104)
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
        gdBackXOffset = dpP0.X
    End Sub

    ''' <summary>
    ''' Drafts a bib top front that ends at Y = 0, then the bib back, then straight straps.
    ''' </summary>
    Friend Sub BibTopFront()
        Dim TopInt As Double = 0
        Dim NeckPt As New Point2d

        Try
            Call GetTShirtChest(FChest, BChest, FHip, BHip)

            FinLength = 0
            HemAllowance = udtSetting.HemWidth
            ' GetTShirtChest's FChest is replaced by half the front width, less a quarter, plus
            ' the chest width setting. Its FHip is kept.
            FChest = udtMeas.FWidth / 2 - 0.25 + udtSetting.FChestWidth
            NeckPt.X = 0
            NeckPt.Y = udtMeas.Cf - 3
            Call GetExtensions(FExtension, BExtension)
            If udtSetting.ButtonWidth < 0.75 Then TopInt = 0.25
            If udtSetting.ButtonWidth >= 0.75 Then TopInt = 0.5
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            DrawAlternateCenterFront(NeckPt, FinLength, FExtension, 100, colUFront)
            dpP1.X = -(FChest - 0.5)
            dpP1.Y = NeckPt.Y
            AddLineBP(NeckPt, dpP1)
            dpP0.X = -(FChest - 0.5)
            dpP0.Y = NeckPt.Y
            dpP1.X = -(FChest - 0.5)
            dpP1.Y = udtMeas.Cf - 3.25
            dpP2.X = -FHip
            dpP2.Y = 2
            AddArcBP(dpP2, dpP1, dpP0)
            dpP0.X = -FHip
            dpP0.Y = 2
            dpP1.X = -FHip
            dpP1.Y = FinLength
            AddLineBP(dpP0, dpP1)
            dpP0.X = 0
            dpP0.Y = FinLength
            ' dpP1.X still holds -FHip from the side line, so the hem runs from (0, 0) to (-FHip,
            ' 0).
            dpP1.Y = -FHip
            dpP1.Y = FinLength
            AddLineBP(dpP0, dpP1)
            ' Seam allowances are added before the label is placed and only when SeamAll is
            ' positive.
            If udtSetting.SeamAll > 0 Then AddSeams(100, colUFront, True)

            dpP0.X = -(5)
            dpP0.Y = udtMeas.Cf - 5

            gsPieceName = "Front"
            DrawStyleText(dpP0, 100)
            BibTopBack()
            ' The strap style is forced to 1 before StraightStraps runs, whatever style was chosen
            ' earlier.
            udtStyle.StrapStyle = 1
            StraightStraps()
        Catch ex As Exception
            Dim sProc As String = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(sProc, ex)
        Finally

        End Try
    End Sub

    ''' <summary>
    ''' Mirrors BibTopFront from center back. It sets its own BChest from half the back width and
    ''' sits two units lower at the top (Cb - 5).
    ''' </summary>
    Friend Sub BibTopBack()
        Dim BackChest As New Point2d

        Call GetTShirtChest(FChest, BChest, FHip, BHip)

        FinLength = 0
        HemAllowance = udtSetting.HemWidth
        BChest = udtMeas.BWidth / 2 - 0.25 + udtSetting.BChestWidth
        BackChest.X = -gdBodyWidth
        BackChest.Y = udtMeas.Cb - 5
        Call GetExtensions(FExtension, BExtension)
        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)
        DrawAlternateCenterBack(BackChest, FinLength, BExtension, 104, colUBack)


        ' The top edge stops half a unit short of the back chest width. The arc then drops 0.25
        ' and curves to the hip width at Y = 2.
        dpP1.X = -(gdBodyWidth - (BChest - 0.5))
        dpP1.Y = BackChest.Y
        AddLineBP(BackChest, dpP1)
        dpP0.X = -(gdBodyWidth - (BChest - 0.5))
        dpP0.Y = BackChest.Y
        dpP1.X = -(gdBodyWidth - (BChest - 0.5))
        dpP1.Y = udtMeas.Cb - 5.25
        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = 2
        AddArcBP(dpP2, dpP1, dpP0)
        dpP0.X = -(gdBodyWidth - BHip)
        dpP0.Y = 2
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(gdBodyWidth)
        dpP0.Y = FinLength
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = FinLength
        AddLineBP(dpP0, dpP1)
        dpP0.X = -(4)
        dpP0.Y = Depth

        gsPieceName = "Bib Top Back"
        ' The seams are added while the piece name is "Bib Top Back". The name is changed to "Bib
        ' Back" before the label is drawn.
        If udtSetting.SeamAll > 0 Then AddSeams(104, colUBack, True)
        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = udtMeas.Cb - 7

        gsPieceName = "Bib Back"
        DrawText(dpP0, 104)
        ' Unlike the other back routines, this one does not copy the separation offset into
        ' gdBackXOffset.
        GetSeparatePiecesBackOffset(dpP0)
        SeparatePieces(104, dpP0)
    End Sub

End Module
