' Computes infant sizing figures for the drafting routines: finished lengths and hem allowance per
' style, front and back chest and hip widths, and the pant reference points. Widths are quarter
' circumferences plus quarter ease, with SideArmPoint moving width between back and front. Results
' return through ByRef parameters and also go to globals such as gdFrontChest. Some routines
' rewrite shared settings (SkirtFinLength, LowWaist), which changes later drafting.
Imports CADEngineCameo.NET

Module modInfants

    ''' <summary>
    ''' GetInfantPantDimensions has FWaist and BCrotchExt parameters with the same names, so inside
    ''' it those names mean the caller's variables, not these fields.
    ''' </summary>
    Private FExtension As Double, BExtension As Double, CfAtNeck As Double, FinLength As Double, FHip As Double, BHip As Double, CFront As Double,
CBack As Double, FCwd As Double, BCwd As Double, Sideseam As Double, BCrotchExt As Double, FWaist As Double, Crotch As Double

    ''' <summary>
    ''' Lengths are negative Y offsets below the waist; both are Integer, so a value like
    ''' FArmDepth.Y - 0.5 is rounded on assignment.
    ''' </summary>
    Friend Sub GetInfantFinishedLength(ByVal FArmDepth As Point2d, ByRef FrontFinLength As Integer, ByRef BackFinLength As Integer, ByRef HemAllowance As Double)

        Select Case udtStyleText.UStyle
            Case "Crawler"
                FrontFinLength = -(gdCrotchDepth + 1)
                BackFinLength = -(gdCrotchDepth + 4)
                HemAllowance = udtSetting.SeamAll
            Case "Yoked Dress"
                FrontFinLength = FArmDepth.Y - 0.5
                BackFinLength = FArmDepth.Y - 0.5
                HemAllowance = udtSetting.SeamAll
                ' This rewrites the shared SkirtFinLength that the skirt routines read later.
                udtSetting.SkirtFinLength = udtSetting.FinLength + udtMeas.Cb * 0.44
            Case "Two Piece Dress"
                FrontFinLength = 0
                BackFinLength = 0
                HemAllowance = udtSetting.SeamAll
                udtSetting.SkirtFinLength = udtSetting.SkirtFinLength + FrontFinLength
            Case Else
                FrontFinLength = -udtSetting.FinLength
                BackFinLength = -udtSetting.FinLength
                ' A positive hemline treatment needs only a seam allowance; otherwise a turned hem
                ' of HemWidth is allowed.
                If udtStyle.HemlineTreatment > 0 Then
                    HemAllowance = udtSetting.SeamAll
                Else
                    HemAllowance = udtSetting.HemWidth
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Front adds SideArmPoint and GetBackChestHip subtracts it, so front and back sum to half of
    ''' circumference plus ease: chest 20, ease 2, SideArmPoint 0.5 give front 6, back 5.
    ''' </summary>
    Friend Sub GetFrontChestHip(ByRef Chest As Double, ByRef Hip As Double)

        ' returns front Chest and Hip width for infant styles
        If udtSetting.SideArmPoint = 0 Then
            Chest = udtMeas.ChestCir / 4
            Hip = udtMeas.HipCir / 4
        ElseIf udtSetting.SideArmPoint > 0 Then
            Chest = udtMeas.ChestCir / 4 + udtSetting.SideArmPoint
            Hip = udtMeas.HipCir / 4 + udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            Chest = udtMeas.ChestCir / 4 + udtSetting.SideArmPoint
            Hip = udtMeas.HipCir / 4 + udtSetting.SideArmPoint
        End If
        Chest = Chest + udtSetting.ChestEase / 4
        Hip = Hip + udtSetting.HipEase / 4

        ' WaistFit 3 straightens the side by raising the narrower of chest and hip to the wider;
        ' waist always equals chest.
        If udtStyle.WaistFit = 3 Then
            If Hip > Chest Then
                Chest = Hip
            ElseIf Chest > Hip Then
                Hip = Chest
            End If
        End If

        gdFrontChest = Chest
        gdFrontWaist = Chest
        gdFrontHip = Hip

    End Sub

    Friend Sub GetBackChestHip(ByRef Chest As Double, ByRef Hip As Double)

        ' returns back Chest and Hip width for infant styles
        If udtSetting.SideArmPoint = 0 Then
            Chest = udtMeas.ChestCir / 4
            Hip = udtMeas.HipCir / 4
        ElseIf udtSetting.SideArmPoint > 0 Then
            Chest = udtMeas.ChestCir / 4 - udtSetting.SideArmPoint
            Hip = udtMeas.HipCir / 4 - udtSetting.SideArmPoint
        ElseIf udtSetting.SideArmPoint < 0 Then
            Chest = udtMeas.ChestCir / 4 + Math.Abs(udtSetting.SideArmPoint)
            Hip = udtMeas.HipCir / 4 + Math.Abs(udtSetting.SideArmPoint)
        End If
        Chest = Chest + udtSetting.ChestEase / 4
        Hip = Hip + udtSetting.HipEase / 4

        If udtStyle.WaistFit = 3 Then
            If Hip > Chest Then
                Chest = Hip
            ElseIf Chest > Hip Then
                Hip = Chest
            End If
        End If

        gdBackChest = Chest
        gdBackWaist = Chest
        gdBackHip = Hip

    End Sub

    Friend Sub GetInfantPantDimensions(ByRef CfWaistPt As Point2d, ByRef CbWaistPt As Point2d, ByRef SideWaist As Point2d, ByRef BSideWaist As Point2d,
                                       ByRef FMidHip As Point2d, ByRef BMidHip As Point2d, ByRef FSideHip As Point2d, ByRef BSideHip As Point2d,
                                       ByRef CrotchPt As Point2d, ByRef BCrotchPt As Point2d, ByRef FMidCrotch As Point2d, ByRef BMidCrotch As Point2d,
                                       ByRef FWaist As Double, ByRef BWaist As Double, ByRef FGrain As Double, ByRef BGrain As Double, ByRef FHem As Double,
                                       ByRef BHem As Double, ByRef FCrotchExt As Double, ByRef BCrotchExt As Double)

        ' A zero LowWaist is filled from the waist measurement, changing the shared setting.
        If udtSetting.LowWaist = 0 Then udtSetting.LowWaist = udtMeas.WaistCir

        FWaist = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        BWaist = (udtMeas.ChestCir + udtSetting.ChestEase) / 4
        FHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        BHip = (udtMeas.HipCir + udtSetting.HipEase) / 4
        CFront = gdSideseam
        CBack = gdSideseam
        Sideseam = CFront

        FCrotchExt = FHip * gdFCrotch + udtSetting.FCrotchExt
        BCrotchExt = BHip * gdBCrotch + udtSetting.BCrotchExt

        FGrain = (FHip + FCrotchExt) / 2
        ' The gdBodyWidth terms cancel, leaving (BCrotchExt + BHip) / 2, the same form as the
        ' front grain.
        BGrain = (gdBodyWidth + BCrotchExt - (gdBodyWidth - BHip)) / 2

        FCwd = FHip - FGrain
        BCwd = BHip - BGrain

        ' Front is 0.25 narrower and back 0.25 wider than half, so together they total the full
        ' hem circumference.
        FHem = (udtSetting.PantHemCir / 2) - 0.25
        BHem = (udtSetting.PantHemCir / 2) + 0.25
        CfWaistPt.X = 0
        CfWaistPt.Y = CFront
        ' The front runs left from X = 0; the back lies further left, centre back at -gdBodyWidth.
        CbWaistPt.X = -gdBodyWidth
        CbWaistPt.Y = CBack
        SideWaist.X = -FWaist
        SideWaist.Y = Sideseam
        BSideWaist.X = -(gdBodyWidth - BWaist)
        BSideWaist.Y = Sideseam
        Crotch = gdCrotchDepth + udtSetting.CrotchEase
        CrotchPt.X = FCrotchExt
        CrotchPt.Y = SideWaist.Y - Crotch
        BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
        BCrotchPt.Y = BSideWaist.Y - Crotch

        FMidHip.X = udtSetting.FCrotchWidth
        FMidHip.Y = SideWaist.Y - CInt(udtSetting.HipDepth) + udtSetting.FCrotchHeight
        BMidHip.X = CbWaistPt.X + udtSetting.BCrotchWidth
        BMidHip.Y = BSideWaist.Y - CInt(udtSetting.HipDepth) + udtSetting.BCrotchHeight
        FSideHip.X = -FHip
        FSideHip.Y = SideWaist.Y - CInt(udtSetting.HipDepth)
        BSideHip.X = -(gdBodyWidth - BHip)
        BSideHip.Y = BSideWaist.Y - CInt(udtSetting.HipDepth)

        CfWaistPt.X = 0
        CbWaistPt.X = -gdBodyWidth

        ' Only the front mid-crotch point gets the extra FCrotchWidth and FCrotchHeight shift; the
        ' back gets none.
        Locate(FSideHip, FMidHip, FHip, FMidHip)
        Locate(FMidHip, CfWaistPt, -0.25, FMidCrotch)
        FMidCrotch.X = FMidCrotch.X + udtSetting.FCrotchWidth
        FMidCrotch.Y = FMidCrotch.Y + udtSetting.FCrotchHeight

        Locate(BSideHip, BMidHip, BHip, BMidHip)
        Locate(BMidHip, CbWaistPt, -0.25, BMidCrotch)

    End Sub

End Module
