' Drafts drawers as one combined front-and-back piece. DrawersFront draws the front waist,
' center-front drop, crotch curve and inseam on layer 108. It records the front waist and crotch
' lengths and the front hem points in globals, then calls DrawersBack. DrawersBack draws the back
' on layer 112, joins the two inseam points across the hem, and moves the back onto layer 108, so
' the grainline, label and seams cover the whole piece.
Option Strict Off
Option Explicit On

Imports CNCMarker_NET
Imports DevExpress.Utils.Base
Imports DevExpress.Utils.Layout
Imports DxUtl = DevExpress.Utils

Partial Module modSlackStyles

    Friend Sub DrawersFront()

        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            HistoricGetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

            SlackFrontPantLength(Ss, Inseam)

            CfWaistPt.X = 0
            Ss.X = FSideHip.X
            FSideWaist.X = Ss.X
            ' With side hip x 20 and a hem circumference of 16, the front inseam is at 28 and the
            ' back at 20 - 8 = 12, so the hem line between them is 16 long.
            Inseam.X = FSideHip.X + (udtSetting.PantHemCir / 2)

            AddLineBP(CfWaistPt, FSideWaist)
            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)

            AddLineBP(CfWaistPt, FMidHip)
            ' Crotch length is the straight drop to mid hip plus the crotch arc.
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            dpP0.X = FCrotchExt - (3 / 4)
            dpP0.Y = FCrotchPt.Y - FCrotchExt

            AddLineBP(FCrotchPt, Inseam)

            ' These points are saved for DrawersBack, which builds the back inseam from
            ' gdpFInseam.
            gdpFSsAtHem.X = Ss.X
            gdpFSsAtHem.Y = Ss.Y
            gdpFInseam.X = Inseam.X
            gdpFInseam.Y = Inseam.Y

            DrawersBack()

        Catch ex As Exception
            Dim sFuncName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            GeneralError(sFuncName, ex)
        End Try
    End Sub

    Friend Sub DrawersBack()

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        HistoricGetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        SlackBackPantLength(Ss, Inseam)

        'lengths/points
        CbWaistPt.X = -gdBodyWidth
        Ss.X = BSideHip.X
        Inseam.X = gdpFInseam.X - udtSetting.PantHemCir
        Inseam.Y = gdpFInseam.Y
        ' Both waist lines end at the front side hip x, so they meet at the shared side.
        BSideWaist.X = FSideHip.X

        AddLineBP(CbWaistPt, BSideWaist)

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)

        AddLineBP(BMidHip, CbWaistPt)
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        AddLineBP(Inseam, BCrotchPt)

        AddLineBP(gdpFInseam, Inseam)

        ' Merges the back onto the front layer so both form piece 108.
        ChangeLayers(112, 108, colLFront)

        ' The grainline follows side-hip x, from 5 below hip level to 2 above the hem side point.
        dpP0.X = FSideHip.X
        dpP0.Y = FSideHip.Y - 5
        dpP1.X = FSideHip.X
        dpP1.Y = Ss.Y + 2
        LegLength = LINELENGTH(dpP0, dpP1)

        DrawGrainline(dpP0, dpP1)

        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 7

        gsPieceName = "Front and Back"

        DrawStyleText(dpP0, 108)

        ' Seams are added only when SeamAll is positive, and they apply to the combined piece.
        If udtSetting.SeamAll > 0 Then
            AddSeams(108, colLFront, True)
        End If

    End Sub
End Module
