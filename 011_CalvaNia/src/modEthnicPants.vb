' Drafts flat pattern outlines for a family of loose and wrapped trouser styles. It works from the
' measurements in udtMeas and the options in udtSetting and udtStyle. Each Friend Sub computes its
' key points into module-level Point2d fields, then draws lines and arcs on numbered layers (108
' front or combined piece, 109 second front, 112 back, 131 yoke), adding grainlines, markings and
' labels as the style needs. Seam allowances are added only when udtSetting.SeamAll is positive,
' after the outlines are drawn. Most routines also store waist and crotch lengths in globals such
' as gdFWaistLength and gdFCrotchLength. Because the points are shared fields, a routine must
' assign every point before it draws it.
Option Strict Off
Option Explicit On
Module modEthnicPants
    'Ethnic bottoms module
    'Functions included in this module:
    'Afghan Pants
    'Churidaar Pant
    'Dhoti Pants
    'Hakeem Pants
    'Harem Pants
    'Patialaa Pants
    'Pegged Harem Pants
    'Salwaar Pant
    'Slim Harem Pants
    'Wrap Over Pants
    'Yoked Harem Pants

    Dim InseamAtHem As Point2d
    ''' <summary>
    ''' The points and lengths below are module-wide scratch storage shared by every routine here.
    ''' Each routine reassigns only the ones it uses, and any field it leaves alone keeps whatever
    ''' the previous call wrote.
    ''' </summary>
    Dim gdpFSideseamAtHem, gdpFInseam, gdpFInseamAtHem, gdpFSsAtHem As Point2d
    Dim FCenterHem As Point2d
    Dim BCenterHem As Point2d
    Dim YokeSideWaist As Point2d
    Dim BackYokePt As Point2d
    Dim FMidCrotch As Point2d
    Dim BMidCrotch As Point2d
    Dim CfWaistPt As Point2d
    Dim CenterWaist As Point2d
    Dim BSideWaist As Point2d
    Dim SsPivotPt, INPivotPt As Point2d
    Dim SsAtKnee As Point2d
    Dim InseamAtKnee As Point2d
    Dim BInseamAtKnee As Point2d
    Dim BCrotchPt As Point2d
    Dim BInseam As Point2d
    Dim FSideHem As Point2d
    Dim BSideHem As Point2d
    Dim CenterHem As Point2d
    Dim FWaist As Double
    Dim BWaist As Double
    Dim FGrain As Double
    Dim BGrain As Double
    Dim FHem As Double
    Dim BHem As Double
    Dim FCrotchExt As Double
    Dim BCrotchExt As Double
    Dim CbWaistPt As Point2d
    Dim FSideWaist As Point2d
    Dim LDart1 As Point2d
    Dim DartPt1 As Point2d
    Dim RDart1 As Point2d
    Dim RDart2 As Point2d
    Dim LDart2 As Point2d
    Dim DartPt2 As Point2d
    Dim RDart3 As Point2d
    Dim LDart3 As Point2d
    Dim DartPt3 As Point2d
    Dim RDart4 As Point2d
    Dim LDart4 As Point2d
    Dim DartPt4 As Point2d
    ''' <summary>
    ''' dpP0, dpP1 and dpP2 are throwaway points reused for arc middles, grainline ends, dart legs
    ''' and label positions, so each is assigned just before the call that reads it.
    ''' </summary>
    Dim dpP0 As Point2d = Nothing
    Dim dpP1 As Point2d = Nothing
    Dim dpP2 As Point2d = Nothing
    Dim Ss As Point2d
    Dim Inseam As Point2d
    Dim LegLength As Double
    Dim CrotchInt As Point2d
    Dim MidCrotch As Point2d
    Dim FMidHip As Point2d
    Dim BMidHip As Point2d
    Dim FMidSideHip As Point2d
    Dim BMidSideHip As Point2d
    Dim FCrotchPt As Point2d
    Dim DartPoint As Point2d
    Dim BUDartPoint As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim P3 As Point2d
    Dim P4 As Point2d
    Dim P5 As Point2d
    Dim Int1 As Point2d
    Dim FSideHip As Point2d
    Dim BSideHip As Point2d

    ''' <summary>
    ''' Drafts one combined front/back piece on layer 108. The waist runs from CfWaistPt, two
    ''' quarter-hips right of X = 0, to FSideWaist at X = 0. The outline then steps out to
    ''' BSideWaist, a quarter hip further left and half the hip depth lower, and falls to the hem at
    ''' BackPt on Y = 0.
    ''' </summary>
    Friend Sub AfghanPants()
        Dim FrontPt As Point2d = Nothing
        Dim BackPt As Point2d = Nothing

        Try
            Dim halfhip As Double
            Dim dBackLength As Double

            ' Despite its name, halfhip is a quarter of the eased hip: HipCir 38 plus HipEase 2
            ' gives 10. That puts CfWaistPt.X at 20, FCrotchPt.X at 30 and BSideWaist.X at -10.
            halfhip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            ' Height of the waist above the hem line at Y = 0. It is the finished length, plus
            ' crotch depth and ease, plus two waistband widths, less the side seam drop.
            dBackLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2) - udtSetting.SsDrop
            gdFWaistLength = halfhip
            gdBWaistLength = gdFWaistLength
            CfWaistPt.X = halfhip * 2
            CfWaistPt.Y = dBackLength
            FSideWaist.X = 0
            FSideWaist.Y = CfWaistPt.Y
            BackPt.X = FSideWaist.X
            BackPt.Y = 0
            FCrotchPt.X = CfWaistPt.X + halfhip
            ' FCrotchPt lies one more quarter hip beyond the center front and KneeDepth below the
            ' waist, so the edge from CfWaistPt slants outward and down.
            FCrotchPt.Y = CfWaistPt.Y - udtSetting.KneeDepth
            FMidCrotch.X = BackPt.X + (udtSetting.PantHemCir / 2)
            FMidCrotch.Y = udtSetting.FrontHemDepth
            FrontPt.X = (BackPt.X + (udtSetting.PantHemCir / 2))
            FrontPt.Y = 0
            BSideWaist.X = FSideWaist.X - halfhip
            BSideWaist.Y = FSideWaist.Y - (udtSetting.HipDepth / 2)
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            ' LWaist values 3 and 12 draw the waist through DrawPantsFrontCasing; any other value
            ' gets a plain waist line. FSideWaist fills both point arguments, as this piece
            ' defines no separate hip point.
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideWaist)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select

            AddLineBP(FSideWaist, BSideWaist)
            AddLineBP(BSideWaist, BackPt)
            AddLineBP(CfWaistPt, FCrotchPt)
            ' P0 is built from FCrotchPt in two 0.25 steps, first toward CfWaistPt and then at
            ' gdRAngle. It is then passed as the middle point of the arc from FCrotchPt down to
            ' FrontPt on the hem.
            Locate(FCrotchPt, CfWaistPt, 0.25, P0)
            LinePt(FCrotchPt, P0, 0.25, gdRAngle, P0)
            AddArcBP(FCrotchPt, P0, FrontPt)
            AddLineBP(BackPt, FrontPt)
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front/Back"
            DrawStyleText(dpP0, 108)
            ' Zero or a negative SeamAll leaves the layer without allowances. Because this call
            ' comes after the outline, every edge drawn above is already on layer 108.
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
        Catch ex As Exception
            ' Any exception stops drawing partway through and is reported to GeneralError. The
            ' method name is read by reflection, so the report names whichever routine failed
            ' without a hard-coded string.
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts the front of a knit pant on layer 108, using the shared points after
    ''' GetKnitPantDimensions and BoyfriendFrontPantLength have been called with them. The side runs
    ''' from waist to hip, and the side seam and inseam continue from the hip. A bias grainline is
    ''' drawn at -45. The crotch arc length is kept in gdFCrotchLength.
    ''' </summary>
    Friend Sub ChuridaarPantFront()

        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            GetKnitPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)

            BoyfriendFrontPantLength(Ss, Inseam, FSideHip, FHem, FCrotchExt, FCrotchPt)

            ' Giving FSideWaist the hip's X makes the waist-to-hip side edge vertical.
            FSideWaist.X = FSideHip.X
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select

            AddLineBP(FSideWaist, FSideHip)
            FilledRectangleMarking(FSideHip)
            ' The bias grainline sits FHem - 2 right of the side hip and runs from waist height
            ' down to 2 below the hip.
            dpP0.X = FSideHip.X + (FHem - 2)
            dpP0.Y = CfWaistPt.Y
            dpP1.X = dpP0.X
            dpP1.Y = FSideHip.Y - 2
            DrawBiasGrainline(dpP0, dpP1, -45)
            ' FMidCrotch is reset to 0.25 below CfWaistPt here and used as the middle point of the
            ' crotch arc. Any value GetKnitPantDimensions left in it is replaced.
            FMidCrotch.X = CfWaistPt.X
            FMidCrotch.Y = CfWaistPt.Y - 0.25
            AddArcBP(CfWaistPt, FMidCrotch, FCrotchPt)
            gdFCrotchLength = LENGTHOFARC(CfWaistPt, FMidCrotch, FCrotchPt)
            ' Ss and Inseam are passed to DrawBoyfriendPantsFrontSSInseam along with the hip,
            ' crotch and hem values. The two points are then joined by a straight line to close
            ' the leg.
            DrawBoyfriendPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam)
            AddLineBP(Ss, Inseam)

            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 6
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back counterpart of ChuridaarPantFront on layer 112. It uses a +45 bias grainline placed
    ''' BHem - 2 left of the side hip, stores its crotch arc length in gdBCrotchLength and labels
    ''' with plain DrawText. It has no Try block, so any exception here reaches the caller instead
    ''' of GeneralError.
    ''' </summary>
    Friend Sub ChuridaarPantBack()
        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)
        GetKnitPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt)
        BoyfriendBackPantLength(Ss, Inseam, BSideHip, BHem, BSideWaist)
        BSideWaist.X = BSideHip.X
        Select Case udtStyle.LWaist
            Case 3, 12
                DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            Case Else
                AddLineBP(CbWaistPt, BSideWaist)
        End Select

        AddLineBP(BSideWaist, BSideHip)
        FilledRectangleMarking(BSideHip)
        dpP0.X = BSideHip.X - (BHem - 2)
        dpP0.Y = CbWaistPt.Y
        dpP1.X = dpP0.X
        dpP1.Y = BSideHip.Y - 2
        DrawBiasGrainline(dpP0, dpP1, 45)
        BMidCrotch.X = CbWaistPt.X
        BMidCrotch.Y = CbWaistPt.Y - 0.25
        AddArcBP(CbWaistPt, BMidCrotch, BCrotchPt)
        gdBCrotchLength = LENGTHOFARC(CbWaistPt, BMidCrotch, BCrotchPt)
        DrawBoyfriendPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam)
        AddLineBP(Ss, Inseam)
        If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
        dpP0.X = CbWaistPt.X + 2
        dpP0.Y = CbWaistPt.Y - 6
        gsPieceName = "Back"
        DrawText(dpP0, 112)
        ' The offset for SeparatePieces uses the front's FSideHip.X, as it stands after this
        ' call's GetKnitPantDimensions, rather than a back measure.
        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' Drafts a front on layer 108 whose side runs diagonally from the low waist to InseamPt on the
    ''' hem line. CfWaistPt is at X = 0 and at gdSideseam - HipDepth high. FSideWaist sits LowWaist
    ''' - 3 to its left.
    ''' </summary>
    Friend Sub DhotiPants()
        Dim InseamPt As Point2d
        InseamPt = New Point2d

        Try
            CfWaistPt.X = 0
            CfWaistPt.Y = gdSideseam - udtSetting.HipDepth
            ' Side points are measured from the low-waist setting, not from the hip: FSideWaist is
            ' 3 less out than FSideHip.
            FSideWaist.X = -(udtSetting.LowWaist - 3)
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = -udtSetting.LowWaist
            FSideHip.Y = CfWaistPt.Y - 3
            ' The extension is a quarter of (quarter hip + 0.25), plus the setting. With halfhip
            ' 10 and a setting of 0 it is 2.5625, so FCrotchPt.X is 2.5625 and FMidCrotch sits
            ' that same distance above the crotch level.
            FCrotchExt = (((udtMeas.HipCir + udtSetting.HipEase) / 4) + 0.25) / 4 + udtSetting.FCrotchExt
            FCrotchPt.X = FCrotchExt
            FCrotchPt.Y = CfWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)
            FMidCrotch.X = CfWaistPt.X
            FMidCrotch.Y = FCrotchPt.Y + FCrotchExt
            FSideHem.X = FSideWaist.X
            FSideHem.Y = 0
            InseamPt.X = FCrotchExt
            InseamPt.Y = 0
            ' Both waist lengths get the quarter eased hip, so later code sees equal front and
            ' back values.
            gdFWaistLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
            gdBWaistLength = gdFWaistLength
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            AddLineBP(CfWaistPt, FSideWaist)
            FilledCircleMarking(CfWaistPt)
            AddLineBP(FSideWaist, InseamPt)
            AddLineBP(FCrotchPt, InseamPt)
            dpP1.X = FCrotchExt / 4
            dpP1.Y = FCrotchPt.Y + (FCrotchExt / 4)
            AddArcBP(FMidCrotch, dpP1, FCrotchPt)
            ' The front crotch length adds the straight center front, from CfWaistPt down to
            ' FMidCrotch, to the curved part. That arc's middle point lies a quarter extension
            ' right of X = 0 and a quarter extension above crotch level.
            LegLength = LENGTHOFARC(FMidCrotch, dpP1, FCrotchPt)
            AddLineBP(CfWaistPt, FMidCrotch)
            gdFCrotchLength = (LINELENGTH(CfWaistPt, FMidCrotch) + LegLength)
            ' Each grainline end starts 2 along the FSideWaist-InseamPt edge from its own corner.
            ' It is then stepped 2 at gdRAngle, negated for the hem end, and pulled 3 toward the
            ' other end before the line is drawn.
            Locate(FSideWaist, InseamPt, 2, dpP0)
            Locate(InseamPt, FSideWaist, 2, dpP1)
            LinePt(FSideWaist, dpP0, 2, gdRAngle, dpP0)
            LinePt(InseamPt, dpP1, 2, -gdRAngle, dpP1)
            Locate(dpP0, dpP1, 3, dpP0)
            Locate(dpP1, dpP0, 3, dpP1)
            DrawGrainline(dpP0, dpP1)
            ' The circle marks the point PantHemCir / 2 from InseamPt toward FCrotchPt, up the
            ' inseam, which shares X = FCrotchExt.
            Locate(InseamPt, FCrotchPt, (udtSetting.PantHemCir / 2), dpP0)
            CircleMarking(dpP0)
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Drafts separate front (108) and back (112) pieces with straight sides to the hem. A casing
    ''' is always drawn at the waist, whatever LWaist holds. The back is built left of the front:
    ''' CbWaistPt is at -gdBodyWidth, its side a quarter hip to the right, and its crotch point
    ''' BCrotchExt further left.
    ''' </summary>
    Friend Sub HakeemPants()
        Dim FrontPt As Point2d
        FrontPt = New Point2d
        Dim BackPt As Point2d
        BackPt = New Point2d
        Dim FSideWaistPt As Point2d
        FSideWaistPt = New Point2d
        Dim BSideWaistPt As Point2d
        BSideWaistPt = New Point2d

        Try
            Dim halfhip As Double
            halfhip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            gdFWaistLength = halfhip
            gdBWaistLength = gdFWaistLength
            CfWaistPt.X = 0
            ' The waist height has no side seam drop here: finished length plus crotch depth and
            ' ease plus two waistband widths.
            CfWaistPt.Y = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
            FSideWaist.X = -halfhip
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X
            FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
            FCrotchExt = (halfhip / 4) + udtSetting.FCrotchExt
            FCrotchPt.X = FCrotchExt
            FCrotchPt.Y = CfWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)
            FMidCrotch.X = CfWaistPt.X
            ' FMidCrotch rises above the crotch level by the full extension, so the crotch arc
            ' spans equal width and height between FMidCrotch and FCrotchPt.
            FMidCrotch.Y = FCrotchPt.Y + FCrotchExt
            FSideWaistPt.X = FSideWaist.X
            FSideWaistPt.Y = 0
            FrontPt.X = FCrotchExt
            FrontPt.Y = 0
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CfWaistPt.Y
            BSideWaist.X = CbWaistPt.X + halfhip
            BSideWaist.Y = CbWaistPt.Y
            BSideHip.X = BSideWaist.X
            BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth
            ' Before the settings are added, the back extension is half a quarter-hip against the
            ' front's quarter: halfhip 10 gives 5 back and 2.5 front.
            BCrotchExt = (halfhip / 2) + udtSetting.BCrotchExt
            BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
            BCrotchPt.Y = CbWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)
            BMidCrotch.X = CbWaistPt.X
            BMidCrotch.Y = BCrotchPt.Y + BCrotchExt
            BSideWaistPt.X = BSideWaist.X
            BSideWaistPt.Y = 0
            BackPt.X = CbWaistPt.X - BCrotchExt
            BackPt.Y = 0
            'Front
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
            AddLineBP(FSideWaist, FSideWaistPt)
            AddLineBP(FrontPt, FSideWaistPt)
            AddLineBP(FCrotchPt, FrontPt)
            dpP1.X = FCrotchExt / 4
            dpP1.Y = FCrotchPt.Y + (FCrotchExt / 4)
            AddArcBP(FMidCrotch, dpP1, FCrotchPt)
            LegLength = LENGTHOFARC(FMidCrotch, dpP1, FCrotchPt)
            AddLineBP(CfWaistPt, FMidCrotch)
            gdFCrotchLength = (LINELENGTH(CfWaistPt, FMidCrotch) + LegLength)
            dpP0.X = FSideWaist.X + 3
            dpP0.Y = FSideWaist.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)
            'Back
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)
            DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
            AddLineBP(BSideWaist, BSideWaistPt)
            AddLineBP(BackPt, BSideWaistPt)
            AddLineBP(BCrotchPt, BackPt)
            ' The back arc's middle point mirrors the front's: a quarter extension left of center
            ' back and a quarter extension above crotch level.
            dpP1.X = CbWaistPt.X - (BCrotchExt / 4)
            dpP1.Y = BCrotchPt.Y + (BCrotchExt / 4)
            AddArcBP(BMidCrotch, dpP1, BCrotchPt)
            LegLength = LENGTHOFARC(BMidCrotch, dpP1, BCrotchPt)
            AddLineBP(CbWaistPt, BMidCrotch)
            gdBCrotchLength = (LINELENGTH(CbWaistPt, BMidCrotch) + LegLength)
            dpP0.X = BSideWaist.X - 3
            dpP0.Y = BSideWaist.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = BackPt.Y + 2
            DrawGrainline(dpP0, dpP1)
            ' Seams for both layers are added only after both outlines exist. Only then is the
            ' back layer passed to SeparatePieces with offset (-8, 0).
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
            dpP0.X = CbWaistPt.X + 2
            dpP0.Y = CbWaistPt.Y - 2
            gsPieceName = "Back"
            DrawText(dpP0, 112)
            dpP0.X = -8
            dpP0.Y = 0
            SeparatePieces(112, dpP0)
            Exit Sub

        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Builds the same single front/back piece as AfghanPants, except that the side falls straight
    ''' from FSideWaist to BackPt, with no step out to a lower back side point.
    ''' </summary>
    Friend Sub HaremPants()
        Dim FrontPt As Point2d
        FrontPt = New Point2d
        Dim BackPt As Point2d
        BackPt = New Point2d
        Dim halfhip As Double
        Dim dBackLength As Double

        Try
            halfhip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            dBackLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2) - udtSetting.SsDrop
            gdFWaistLength = halfhip
            gdBWaistLength = gdFWaistLength
            CfWaistPt.X = halfhip * 2
            CfWaistPt.Y = dBackLength
            FSideWaist.X = 0
            FSideWaist.Y = CfWaistPt.Y
            BackPt.X = FSideWaist.X
            BackPt.Y = 0
            FCrotchPt.X = CfWaistPt.X + halfhip
            FCrotchPt.Y = CfWaistPt.Y - udtSetting.KneeDepth
            FMidCrotch.X = BackPt.X + (udtSetting.PantHemCir / 2)
            FMidCrotch.Y = udtSetting.FrontHemDepth
            FrontPt.X = (BackPt.X + (udtSetting.PantHemCir / 2))
            FrontPt.Y = 0
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideWaist)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select

            AddLineBP(FSideWaist, BackPt)
            AddLineBP(CfWaistPt, FCrotchPt)
            Locate(FCrotchPt, CfWaistPt, 0.25, P0)
            LinePt(FCrotchPt, P0, 0.25, gdRAngle, P0)
            AddArcBP(FCrotchPt, P0, FrontPt)
            AddLineBP(BackPt, FrontPt)
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front/Back"
            DrawStyleText(dpP0, 108)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            Exit Sub

        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts separate front and back pieces whose sides bulge out in two arcs. The first runs from
    ''' the waist to a point one quarter hip outside the side and halfhip / 3 below the waist. The
    ''' second comes back in to a point KneeDepth / 3 above the hem. With halfhip 10 the bulge point
    ''' is 10 outside and about 3.33 below the side waist.
    ''' </summary>
    Friend Sub PatialaPants()
        Dim FrontPt As Point2d
        FrontPt = New Point2d
        Dim BackPt As Point2d
        BackPt = New Point2d
        Dim FSideHemPt As Point2d
        FSideHemPt = New Point2d
        Dim BSideHemPt As Point2d
        BSideHemPt = New Point2d
        Dim halfhip As Double
        Dim FHemPt As Point2d
        FHemPt = New Point2d
        Dim BHemPt As Point2d
        BHemPt = New Point2d
        Dim FSidePt As Point2d
        FSidePt = New Point2d
        Dim BSidePt As Point2d
        BSidePt = New Point2d

        Try
            halfhip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            gdFWaistLength = halfhip
            gdBWaistLength = gdFWaistLength
            CfWaistPt.X = 0
            CfWaistPt.Y = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
            FSideWaist.X = -halfhip
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X
            FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
            FCrotchExt = (halfhip / 4) + udtSetting.FCrotchExt
            FCrotchPt.X = FCrotchExt
            FCrotchPt.Y = CfWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)
            FMidCrotch.X = CfWaistPt.X
            FMidCrotch.Y = FCrotchPt.Y + FCrotchExt
            ' The hem runs from FrontPt under the crotch point to FHemPt, so its width is
            ' PantHemCir / 2 measured from the crotch point toward the side.
            FHemPt.X = FCrotchPt.X - (udtSetting.PantHemCir / 2)
            FHemPt.Y = 0
            FrontPt.X = FCrotchExt
            FrontPt.Y = 0
            FSidePt.X = FHemPt.X
            FSidePt.Y = udtSetting.KneeDepth / 3
            FSideHemPt.X = FSideWaist.X - halfhip
            FSideHemPt.Y = FSideWaist.Y - (halfhip / 3)
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CfWaistPt.Y
            BSideWaist.X = CbWaistPt.X + halfhip
            BSideWaist.Y = CbWaistPt.Y
            BSideHip.X = BSideWaist.X
            BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth
            BCrotchExt = (halfhip / 2) + udtSetting.BCrotchExt
            BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
            BCrotchPt.Y = CbWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)
            BMidCrotch.X = CbWaistPt.X
            BMidCrotch.Y = BCrotchPt.Y + BCrotchExt
            BHemPt.X = BCrotchPt.X + (udtSetting.PantHemCir / 2)
            BHemPt.Y = 0
            BackPt.X = CbWaistPt.X - BCrotchExt
            BackPt.Y = 0
            BSidePt.X = BHemPt.X
            BSidePt.Y = udtSetting.KneeDepth / 3
            BSideHemPt.X = BSideWaist.X + halfhip
            BSideHemPt.Y = BSideWaist.Y - (halfhip / 3)
            'Front
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select

            ' The two side arcs meet at FSideHemPt. The first arc's middle point is 0.25 inward of
            ' it, and the second's is 0.25 below it.
            dpP0.X = FSideHemPt.X + 0.25
            dpP0.Y = FSideHemPt.Y
            AddArcBP(FSideWaist, dpP0, FSideHemPt)
            dpP0.X = FSideHemPt.X
            dpP0.Y = FSideHemPt.Y - 0.25
            AddArcBP(FSideHemPt, dpP0, FSidePt)
            AddLineBP(FSidePt, FHemPt)
            AddLineBP(FrontPt, FHemPt)
            AddLineBP(FCrotchPt, FrontPt)
            dpP1.X = FCrotchExt / 4
            dpP1.Y = FCrotchPt.Y + (FCrotchExt / 4)
            AddArcBP(FMidCrotch, dpP1, FCrotchPt)
            LegLength = LENGTHOFARC(FMidCrotch, dpP1, FCrotchPt)
            AddLineBP(CfWaistPt, FMidCrotch)
            gdFCrotchLength = (LINELENGTH(CfWaistPt, FMidCrotch) + LegLength)
            dpP0.X = FCrotchPt.X - 2
            dpP0.Y = FCrotchPt.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)
            'Back
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawPantsBackCasing(CbWaistPt, BSideWaist, BSideHip)
                Case Else
                    AddLineBP(CbWaistPt, BSideWaist)
            End Select

            ' The back side bulges to the right, so the first arc's middle point moves -0.25 on X,
            ' where the front used +0.25.
            dpP0.X = BSideHemPt.X - 0.25
            dpP0.Y = BSideHemPt.Y
            AddArcBP(BSideWaist, dpP0, BSideHemPt)
            dpP0.X = BSideHemPt.X
            dpP0.Y = BSideHemPt.Y - 0.25
            AddArcBP(BSideHemPt, dpP0, BSidePt)
            AddLineBP(BSidePt, BHemPt)
            AddLineBP(BackPt, BHemPt)
            AddLineBP(BCrotchPt, BackPt)
            dpP1.X = CbWaistPt.X - (BCrotchExt / 4)
            dpP1.Y = BCrotchPt.Y + (BCrotchExt / 4)
            AddArcBP(BMidCrotch, dpP1, BCrotchPt)
            LegLength = LENGTHOFARC(BMidCrotch, dpP1, BCrotchPt)
            AddLineBP(CbWaistPt, BMidCrotch)
            gdBCrotchLength = (LINELENGTH(CbWaistPt, BMidCrotch) + LegLength)
            dpP0.X = BCrotchPt.X + 2
            dpP0.Y = BCrotchPt.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = BackPt.Y + 2
            DrawGrainline(dpP0, dpP1)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
            dpP0.X = CbWaistPt.X + 2
            dpP0.Y = CbWaistPt.Y - 2
            gsPieceName = "Back"
            DrawText(dpP0, 112)
            ' The back layer's offset scales with hip size: SeparatePieces gets -(3 × halfhip),
            ' which is -30 for halfhip 10.
            dpP0.X = -(halfhip * 3)
            dpP0.Y = 0
            SeparatePieces(112, dpP0)
            Exit Sub

        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws one front/back piece on layer 108 that starts at hip level: CfWaistPt is HipDepth
    ''' below the full front length, and the piece spans two quarter-hips to FSideHip. Layers 109
    ''' and 112 are selected and later given seams, but no outline is drawn on them here.
    ''' </summary>
    Friend Sub PatiyalaSalwaarPants()
        Dim halfhip As Double
        Dim dFrontLength As Double
        Dim FSidePt As Point2d
        FSidePt = New Point2d

        Try
            halfhip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            dFrontLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase
            gdFWaistLength = halfhip
            gdBWaistLength = gdFWaistLength
            CfWaistPt.X = 0
            CfWaistPt.Y = dFrontLength - udtSetting.HipDepth
            FSideHip.X = CfWaistPt.X - (halfhip * 2)
            FSideHip.Y = CfWaistPt.Y
            FCrotchExt = (halfhip / 4) + udtSetting.FCrotchExt
            FCrotchPt.X = CfWaistPt.X
            ' The crotch point sits straight below CfWaistPt by gdCrotchDepth alone, without
            ' CrotchEase.
            FCrotchPt.Y = FSideHip.Y - gdCrotchDepth
            ' FMidCrotch lies halfhip / 1.5 left of and below the crotch point, about 6.67 each
            ' way for halfhip 10.
            FMidCrotch.X = (FCrotchPt.X - (halfhip / 1.5))
            FMidCrotch.Y = (FCrotchPt.Y - (halfhip / 1.5))
            FSideHem.X = FSideHip.X
            FSideHem.Y = 0
            FSidePt.X = FSideHip.X + (udtSetting.PantHemCir / 2)
            FSidePt.Y = 0
            'Draw
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            AddLineBP(CfWaistPt, FCrotchPt)
            AddLineBP(FSideHip, CfWaistPt)
            FilledCircleMarking(CfWaistPt)
            FilledRectangleMarking(FSideHip)
            AddLineBP(FSideHip, FSideHem)
            dpP0.X = FSideHip.X + 3
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)
            ' The crotch arc's middle point comes from Locate along FMidCrotch-FSidePt with
            ' distance -0.25. gdFCrotchLength here is the arc length alone, with no straight
            ' segment added.
            Locate(FMidCrotch, FSidePt, -0.25, dpP0)
            AddArcBP(FMidCrotch, dpP0, FCrotchPt)
            gdFCrotchLength = (LENGTHOFARC(FMidCrotch, dpP0, FCrotchPt))
            AddLineBP(FMidCrotch, FSidePt)
            AddLineBP(FSideHem, FSidePt)
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 6
            gsPieceName = "Front/Back"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Single front/back piece whose inner edge drops straight from CfWaistPt to FCrotchPt at
    ''' FrontHemDepth height. From there it runs horizontally to a rounded corner, then down to the
    ''' hem. FMidCrotch and FrontPt share X = PantHemCir / 2, so the hem spans half the hem
    ''' circumference from BackPt at X = 0.
    ''' </summary>
    Friend Sub PeggedHaremPants()
        Dim FrontPt As Point2d
        FrontPt = New Point2d
        Dim BackPt As Point2d
        BackPt = New Point2d
        Dim halfhip As Double

        Try
            halfhip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            gdFWaistLength = halfhip
            gdBWaistLength = gdFWaistLength
            CfWaistPt.X = halfhip * 2
            CfWaistPt.Y = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2) - udtSetting.SsDrop
            FSideWaist.X = 0
            FSideWaist.Y = CfWaistPt.Y
            BackPt.X = FSideWaist.X
            BackPt.Y = 0
            FCrotchPt.X = CfWaistPt.X
            FCrotchPt.Y = udtSetting.FrontHemDepth
            FMidCrotch.X = (BackPt.X + (udtSetting.PantHemCir / 2))
            FMidCrotch.Y = udtSetting.FrontHemDepth
            FrontPt.X = (BackPt.X + (udtSetting.PantHemCir / 2))
            FrontPt.Y = 0
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideWaist)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select

            AddLineBP(FSideWaist, BackPt)
            AddLineBP(CfWaistPt, FCrotchPt)
            ' The corner arc runs from 3 right of FMidCrotch to 3 below it, and its middle point
            ' is 0.25 left of the start. The horizontal and vertical edges are drawn to those two
            ' arc ends.
            dpP0.X = FMidCrotch.X + 3
            dpP0.Y = FMidCrotch.Y
            dpP1.X = dpP0.X - 0.25
            dpP1.Y = dpP0.Y
            dpP2.X = FMidCrotch.X
            dpP2.Y = FMidCrotch.Y - 3
            AddArcBP(dpP0, dpP1, dpP2)
            AddLineBP(FrontPt, dpP2)
            AddLineBP(dpP0, FCrotchPt)
            AddLineBP(BackPt, FrontPt)
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front/Back"
            DrawStyleText(dpP0, 108)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            Exit Sub

        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Single front/back piece with the front crotch on the right, the back crotch on the left and
    ''' a straight waist line across gdBodyWidth from CfWaistPt to CbWaistPt. Two darts rise from
    ''' the hem line to CfWaistPt.Y - KneeDepth. One is at the front side seam point and one is
    ''' midway between the side seam points. The front hem curves down between FHemPt and the first
    ''' dart.
    ''' </summary>
    Friend Sub SlimHaremPants()
        Dim WaistlineCA As Double
        Dim FHemPt As Point2d
        FHemPt = New Point2d
        Dim BSideSeamPt As Point2d
        BSideSeamPt = New Point2d
        Dim FSideSeamPt As Point2d
        FSideSeamPt = New Point2d
        Dim BHemPt As Point2d
        BHemPt = New Point2d
        Dim halfhip As Double
        Dim dDartWidth As Double
        Dim dDartDepth As Double

        Try
            halfhip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            gdFWaistLength = halfhip
            gdBWaistLength = gdFWaistLength
            CfWaistPt.X = 0
            CfWaistPt.Y = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2) - udtSetting.SsDrop
            FSideWaist.X = -halfhip
            FSideWaist.Y = CfWaistPt.Y
            FCrotchExt = (halfhip / 4) + udtSetting.FCrotchExt
            FCrotchPt.X = FCrotchExt
            ' The crotch depth terms cancel, leaving PantsFinLength + 2 × WaistbandWidth. Since
            ' CfWaistPt.Y also subtracts SsDrop, the crotch points end up gdCrotchDepth +
            ' CrotchEase - SsDrop below the waist, and the back crotch reuses this height.
            FCrotchPt.Y = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2) - (gdCrotchDepth + udtSetting.CrotchEase)
            FMidCrotch.X = CfWaistPt.X
            FMidCrotch.Y = FCrotchPt.Y + FCrotchExt
            FSideSeamPt.X = FSideWaist.X
            FSideSeamPt.Y = 0
            FHemPt.X = FSideSeamPt.X + (udtSetting.PantHemCir / 2)
            FHemPt.Y = 0
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CfWaistPt.Y
            BCrotchExt = (halfhip / 2) + udtSetting.BCrotchExt
            BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
            BCrotchPt.Y = FCrotchPt.Y
            BMidCrotch.X = CbWaistPt.X
            BMidCrotch.Y = BCrotchPt.Y + BCrotchExt
            BSideSeamPt.X = FSideSeamPt.X - (udtSetting.PantHemCir / 2)
            BSideSeamPt.Y = 0
            WaistlineCA = (udtSetting.WaistbandWidth * 2)
            dDartDepth = CfWaistPt.Y - udtSetting.KneeDepth
            LegLength = LINELENGTH(FHemPt, BSideSeamPt)
            dDartWidth = 2
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawPantsFrontCasing(CfWaistPt, CbWaistPt, CbWaistPt)
                Case Else
                    AddLineBP(CfWaistPt, CbWaistPt)
            End Select

            ' The side line from FSideWaist to the hem is drawn as a marking, not an outline edge,
            ' because front and back share this piece.
            DrawMarkings(FSideWaist, FSideSeamPt)
            AddLineBP(FCrotchPt, FHemPt)
            dpP1.X = FCrotchExt / 4
            dpP1.Y = FCrotchPt.Y + (FCrotchExt / 4)
            AddArcBP(FMidCrotch, dpP1, FCrotchPt)
            LegLength = LENGTHOFARC(FMidCrotch, dpP1, FCrotchPt)
            AddLineBP(CfWaistPt, FMidCrotch)
            gdFCrotchLength = (LINELENGTH(CfWaistPt, FMidCrotch) + LegLength)
            AddLineBP(BCrotchPt, BSideSeamPt)
            dpP1.X = CbWaistPt.X - (BCrotchExt / 4)
            dpP1.Y = BCrotchPt.Y + (BCrotchExt / 4)
            AddArcBP(BMidCrotch, dpP1, BCrotchPt)
            LegLength = LENGTHOFARC(BMidCrotch, dpP1, BCrotchPt)
            AddLineBP(CbWaistPt, BMidCrotch)
            gdBCrotchLength = (LINELENGTH(CbWaistPt, BMidCrotch) + LegLength)
            ' The hem dip point P0 is midway between FHemPt and a point 0.5 right of FSideSeamPt,
            ' then lowered 2 to Y = -2. The arcs from FHemPt and from FSideSeamPt both end at P0.
            dpP0.X = FSideSeamPt.X + (dDartWidth / 4)
            dpP0.Y = FSideSeamPt.Y
            LocateMid(FHemPt, dpP0, P0)
            P0.Y = P0.Y - 2
            dpP0.X = FHemPt.X - 0.25
            dpP0.Y = FHemPt.Y
            AddArcBP(FHemPt, dpP0, P0)
            dpP0.X = FSideSeamPt.X + 0.5
            dpP0.Y = FSideSeamPt.Y
            AddArcBP(FSideSeamPt, dpP0, P0)
            AddLineBP(FSideSeamPt, BSideSeamPt)
            ' Dart legs run from an apex at dDartDepth to points dDartWidth / 4 (0.5) either side
            ' of the dart line. Only the second dart also gets a center line from DrawDartCenter.
            dpP0.X = FSideSeamPt.X + (dDartWidth / 4)
            dpP0.Y = FSideSeamPt.Y
            dpP1.X = FSideSeamPt.X - (dDartWidth / 4)
            dpP1.Y = FSideSeamPt.Y
            dpP2.X = FSideSeamPt.X
            dpP2.Y = dDartDepth
            DrawDartLeg(dpP2, dpP0)
            DrawDartLeg(dpP2, dpP1)
            LocateMid(FSideSeamPt, BSideSeamPt, P0)
            dpP0.X = P0.X + (dDartWidth / 4)
            dpP0.Y = P0.Y
            dpP1.X = P0.X - (dDartWidth / 4)
            dpP1.Y = P0.Y
            dpP2.X = P0.X
            dpP2.Y = dDartDepth
            DrawDartLeg(dpP2, dpP0)
            DrawDartLeg(dpP2, dpP1)
            DrawDartCenter(dpP2, P0)
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front/Back"
            DrawStyleText(dpP0, 108)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            Exit Sub

        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Same outline as PatiyalaSalwaarPants, on layer 108 only. The layer and color are chosen
    ''' before any point is computed.
    ''' </summary>
    Friend Sub SalwaarPantFront()
        Dim halfhip As Double
        Dim dFrontLength As Double
        Dim FSidePt As Point2d
        FSidePt = New Point2d

        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            halfhip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            dFrontLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase
            gdFWaistLength = halfhip
            gdBWaistLength = gdFWaistLength
            CfWaistPt.X = 0
            CfWaistPt.Y = dFrontLength - udtSetting.HipDepth
            FSideHip.X = CfWaistPt.X - (halfhip * 2)
            FSideHip.Y = CfWaistPt.Y
            FCrotchExt = (halfhip / 4) + udtSetting.FCrotchExt
            FCrotchPt.X = CfWaistPt.X
            FCrotchPt.Y = FSideHip.Y - gdCrotchDepth
            FMidCrotch.X = (FCrotchPt.X - (halfhip / 1.5))
            FMidCrotch.Y = (FCrotchPt.Y - (halfhip / 1.5))
            FSideHem.X = FSideHip.X
            FSideHem.Y = 0
            FSidePt.X = FSideHip.X + (udtSetting.PantHemCir / 2)
            FSidePt.Y = 0
            AddLineBP(CfWaistPt, FCrotchPt)
            AddLineBP(FSideHip, CfWaistPt)
            FilledCircleMarking(CfWaistPt)
            FilledRectangleMarking(FSideHip)
            AddLineBP(FSideHip, FSideHem)
            dpP0.X = FSideHip.X + 3
            dpP0.Y = CfWaistPt.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = FSideHem.Y + 2
            DrawGrainline(dpP0, dpP1)
            Locate(FMidCrotch, FSidePt, -0.25, dpP0)
            AddArcBP(FMidCrotch, dpP0, FCrotchPt)
            gdFCrotchLength = LENGTHOFARC(FMidCrotch, dpP0, FCrotchPt)
            AddLineBP(FMidCrotch, FSidePt)
            AddLineBP(FSideHem, FSidePt)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 6
            gsPieceName = "Front/Back"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts both halves on layer 108 around a shared crotch point at X = 0, with the front to the
    ''' left and the back to the right. FrontPt lies FrontHemDepth below the hem line, and both
    ''' halves' hem arcs meet there. The piece is labelled three times: once for the whole style,
    ''' then "Front" and "Back" at the sides.
    ''' </summary>
    Friend Sub TulipPants()
        Dim FrontPt As Point2d
        FrontPt = New Point2d
        Dim BackPt As Point2d
        BackPt = New Point2d
        Dim CbFHemPt As Point2d
        CbFHemPt = New Point2d
        Dim CbBHemPt As Point2d
        CbBHemPt = New Point2d
        Dim FHemPoint As Point2d
        FHemPoint = New Point2d
        Dim halfhip As Double
        Dim dFrontLength As Double

        Try
            halfhip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            dFrontLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
            gdFWaistLength = (udtMeas.HipCir + udtSetting.HipEase) / 4
            gdBWaistLength = gdFWaistLength
            ' The center front is offset left by half a quarter-hip plus the FCrotchExt setting.
            ' The center back is its exact mirror at CbWaistPt.X = -CfWaistPt.X.
            CfWaistPt.X = -((halfhip / 2) + udtSetting.FCrotchExt)
            CfWaistPt.Y = dFrontLength
            FSideWaist.X = CfWaistPt.X - (halfhip * 1.5)
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X
            FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
            FCrotchExt = (halfhip / 4) + udtSetting.FCrotchExt
            FCrotchPt.X = 0
            FCrotchPt.Y = CfWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase)
            FMidCrotch.X = CfWaistPt.X
            FMidCrotch.Y = FCrotchPt.Y + 2 * FCrotchExt
            CbFHemPt.X = -((udtSetting.PantHemCir / 2))
            CbFHemPt.Y = 0
            FrontPt.X = 0
            FrontPt.Y = -(udtSetting.FrontHemDepth)
            CbWaistPt.X = -CfWaistPt.X
            CbWaistPt.Y = CfWaistPt.Y
            ' With halfhip 10 and FCrotchExt setting 1, CfWaistPt.X is -6, FSideWaist.X -21,
            ' CbWaistPt.X 6 and BSideWaist.X 26. That gives a front waist of 15 and a back waist
            ' of 20.
            BSideWaist.X = (halfhip / 2) + udtSetting.FCrotchExt + halfhip * 2
            BSideWaist.Y = CbWaistPt.Y
            BMidCrotch.X = -CfWaistPt.X
            BMidCrotch.Y = FMidCrotch.Y
            CbBHemPt.X = ((udtSetting.PantHemCir / 2))
            CbBHemPt.Y = CbFHemPt.Y
            'Front
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            AddLineBP(CfWaistPt, FSideWaist)
            ' DrawMarkings receives the waist point one quarter hip from center front toward the
            ' side and FrontPt below the hem. The back does the same from CbWaistPt.
            Locate(CfWaistPt, FSideWaist, halfhip, P0)
            DrawMarkings(P0, FrontPt)
            dpP0.X = FSideWaist.X
            dpP0.Y = FSideWaist.Y - 1
            ' The side arc from FSideWaist to CbFHemPt has its middle point 1 below the side
            ' waist. LocatePtArc takes the same three arc points with -0.25 and writes FHemPoint,
            ' which becomes the middle of the hem arc from FrontPt to CbFHemPt.
            AddArcBP(FSideWaist, dpP0, CbFHemPt)
            LocatePtArc(CbFHemPt, dpP0, FSideWaist, -0.25, FHemPoint)
            AddArcBP(FrontPt, FHemPoint, CbFHemPt)
            ' (FCrotchExt / 4) * 4 is just FCrotchExt. The front crotch arc's middle therefore
            ' lies one extension left of X = 0 and a quarter extension above crotch level, and the
            ' back arc uses +FCrotchExt. Only the front length goes into gdFCrotchLength;
            ' gdBCrotchLength is not set here.
            dpP1.X = FCrotchPt.X - ((FCrotchExt / 4) * 4)
            dpP1.Y = FCrotchPt.Y + (FCrotchExt / 4)
            AddArcBP(FMidCrotch, dpP1, FCrotchPt)
            LegLength = LENGTHOFARC(FMidCrotch, dpP1, FCrotchPt)
            AddLineBP(CfWaistPt, FMidCrotch)
            gdFCrotchLength = (LINELENGTH(CfWaistPt, FMidCrotch) + LegLength)
            dpP1.X = (FCrotchExt / 4) * 4
            dpP1.Y = FCrotchPt.Y + (FCrotchExt / 4)
            AddArcBP(BMidCrotch, dpP1, FCrotchPt)
            AddLineBP(CbWaistPt, BMidCrotch)
            AddLineBP(CbWaistPt, BSideWaist)
            Locate(CbWaistPt, BSideWaist, halfhip, P0)
            DrawMarkings(P0, FrontPt)
            dpP0.X = BSideWaist.X
            dpP0.Y = BSideWaist.Y - 1
            AddArcBP(BSideWaist, dpP0, CbBHemPt)
            LocatePtArc(CbBHemPt, dpP0, BSideWaist, -0.25, FHemPoint)
            AddArcBP(FrontPt, FHemPoint, CbBHemPt)
            dpP0.X = 0
            dpP0.Y = FCrotchPt.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)
            ' gsPieceName is overwritten for each label and is left holding "Back" when this
            ' routine ends.
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front/Back"
            DrawStyleText(dpP0, 108)
            dpP0.X = FSideWaist.X + 2
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Front"
            AddText(dpP0, gsPieceName, 0, udtText.TextHeight)
            dpP0.X = BSideWaist.X - 5
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Back"
            AddText(dpP0, gsPieceName, 0, udtText.TextHeight)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)

        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Drafts a left front (108), a right front (109) and a back (112). The crotch extension is a
    ''' full quarter hip plus the setting, and the crotch point sits 4 below crotch depth plus ease.
    ''' Each crotch edge is a straight line, so gdFCrotchLength and gdBCrotchLength are straight
    ''' distances.
    ''' </summary>
    Friend Sub WrapOverPants()
        Dim FrontPt As Point2d = Nothing
        Dim BackPt As Point2d = Nothing
        Dim FSideWaistPt As Point2d = Nothing
        Dim BSideWaistPt As Point2d = Nothing
        Dim halfhip As Double = Nothing
        Dim dBackLength As Double = Nothing

        Try
            halfhip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            dBackLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase + (udtSetting.WaistbandWidth * 2)
            ' Here the waist lengths come from the eased waist (WaistCir + WaistEase) / 4. Every
            ' other routine in this module that sets them uses the hip.
            gdFWaistLength = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
            gdBWaistLength = gdFWaistLength
            CfWaistPt.X = 0
            CfWaistPt.Y = dBackLength
            FSideWaist.X = -halfhip
            FSideWaist.Y = CfWaistPt.Y
            FSideHip.X = FSideWaist.X
            FSideHip.Y = CfWaistPt.Y - udtSetting.HipDepth
            ' With halfhip 10 and a setting of 0, FCrotchPt.X is 10, a whole quarter hip right of
            ' the center front.
            FCrotchExt = (halfhip + udtSetting.FCrotchExt)
            FCrotchPt.X = FCrotchExt
            FCrotchPt.Y = CfWaistPt.Y - (gdCrotchDepth + udtSetting.CrotchEase + 4)
            FMidCrotch.X = CfWaistPt.X
            FMidCrotch.Y = FCrotchPt.Y + FCrotchExt
            FSideWaistPt.X = FSideWaist.X
            FSideWaistPt.Y = 0
            FrontPt.X = (FSideWaist.X + (udtSetting.PantHemCir / 2))
            FrontPt.Y = 0
            'Left
            CbWaistPt.X = -gdBodyWidth
            CbWaistPt.Y = CfWaistPt.Y
            BSideWaist.X = CbWaistPt.X + halfhip
            BSideWaist.Y = CbWaistPt.Y
            BSideHip.X = BSideWaist.X
            BSideHip.Y = CbWaistPt.Y - udtSetting.HipDepth
            BCrotchExt = (halfhip + udtSetting.BCrotchExt)
            BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
            BCrotchPt.Y = FCrotchPt.Y
            BMidCrotch.X = CbWaistPt.X
            BMidCrotch.Y = BCrotchPt.Y + BCrotchExt
            BSideWaistPt.X = BSideWaist.X
            BSideWaistPt.Y = 0
            BackPt.X = (BSideWaistPt.X - (udtSetting.PantHemCir / 2))
            BackPt.Y = 0
            'Front
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            AddLineBP(CfWaistPt, FSideWaist)
            AddLineBP(FSideWaist, FSideWaistPt)
            AddLineBP(FrontPt, FSideWaistPt)
            dpP0.X = FrontPt.X
            dpP0.Y = FrontPt.Y + 0.25
            AddArcBP(FCrotchPt, dpP0, FrontPt)
            AddLineBP(CfWaistPt, FCrotchPt)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FCrotchPt)
            dpP0.X = FSideWaist.X + 3
            dpP0.Y = FSideWaist.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Left Front"
            DrawText(dpP0, 108)
            'Right
            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)
            ' The right front reuses the left front's points mirrored about X = 0. FSideWaist is
            ' mirrored and then pushed out by another quarter hip, so halfhip 10 puts it at X 20
            ' against -10 on the left. These writes replace the shared fields, so the left front
            ' must already be drawn.
            FSideWaist.X = -FSideWaist.X + halfhip
            FSideWaistPt.X = -FSideWaistPt.X
            FCrotchPt.X = -FCrotchPt.X
            FrontPt.X = -FrontPt.X
            AddLineBP(CfWaistPt, FSideWaist)
            dpP0.X = FSideWaistPt.X
            ' The right front's side runs from the wider waist to a point at KneeDepth / 3 on the
            ' leg line, then straight down to the hem.
            dpP0.Y = udtSetting.KneeDepth / 3
            AddLineBP(FSideWaist, dpP0)
            AddLineBP(dpP0, FSideWaistPt)
            AddLineBP(FrontPt, FSideWaistPt)
            dpP0.X = FrontPt.X
            dpP0.Y = FrontPt.Y + 0.25
            AddArcBP(FCrotchPt, dpP0, FrontPt)
            AddLineBP(CfWaistPt, FCrotchPt)
            dpP0.X = FSideWaistPt.X - 2
            dpP0.Y = FSideWaist.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = CfWaistPt.X + 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Right Front"
            DrawText(dpP0, 109)
            'Back
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)
            AddLineBP(CbWaistPt, BSideWaist)
            AddLineBP(BSideWaist, BSideWaistPt)
            AddLineBP(BackPt, BSideWaistPt)
            dpP0.X = BackPt.X
            dpP0.Y = BackPt.Y + 0.25
            AddArcBP(BCrotchPt, dpP0, BackPt)
            AddLineBP(CbWaistPt, BCrotchPt)
            gdBCrotchLength = LINELENGTH(CbWaistPt, BCrotchPt)
            dpP0.X = BSideWaist.X - 3
            dpP0.Y = BSideWaist.Y - 2
            dpP1.X = dpP0.X
            dpP1.Y = BackPt.Y + 2
            DrawGrainline(dpP0, dpP1)
            dpP0.X = CbWaistPt.X + 2
            dpP0.Y = CbWaistPt.Y - 2
            gsPieceName = "Back"
            DrawText(dpP0, 112)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(109, colLSFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)
            ' After all seams are added, the right front layer gets offset (25, 0) and the back
            ' (-8, 0) through SeparatePieces.
            dpP0.X = 25
            dpP0.Y = 0
            SeparatePieces(109, dpP0)
            dpP0.X = -8
            dpP0.Y = 0
            SeparatePieces(112, dpP0)
            Exit Sub

        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Draws the harem body on layer 108 first. It then reassigns the same CfWaistPt, FSideWaist,
    ''' FSideHemPt and FrontPt fields to draw the yoke on layer 131, so the body must be finished
    ''' before those points change. The body's top width stays two quarter-hips: with halfhip 10 and
    ''' halfwaist 8, CfWaistPt.X is 12 and FSideWaist.X is -8.
    ''' </summary>
    Friend Sub YokedHaremPants()
        Dim FSideHemPt As Point2d: FSideHemPt = New Point2d
        Dim FrontPt As Point2d: FrontPt = New Point2d

        Try
            Dim halfhip As Double
            Dim halfwaist As Double
            Dim FHemLength As Double

            halfwaist = ((udtMeas.WaistCir + udtSetting.WaistEase) / 4)
            halfhip = ((udtMeas.HipCir + udtSetting.HipEase) / 4)
            ' FHemLength is the height of the body's side top above the hem line. It is the
            ' finished length plus crotch depth and ease, less the side seam drop and the yoke
            ' depth.
            FHemLength = udtSetting.PantsFinLength + gdCrotchDepth + udtSetting.CrotchEase - (udtSetting.SsDrop + udtSetting.LYokeDepth)
            CfWaistPt.X = (halfhip * 2) - halfwaist
            CfWaistPt.Y = FHemLength
            FSideWaist.X = -halfwaist
            FSideWaist.Y = CfWaistPt.Y
            FrontPt.X = FSideWaist.X
            FrontPt.Y = 0
            FCrotchPt.X = CfWaistPt.X
            FCrotchPt.Y = udtSetting.FrontHemDepth
            FSideHemPt.X = FrontPt.X + (udtSetting.PantHemCir / 2)
            FSideHemPt.Y = 0
            gdFWaistLength = halfhip
            gdBWaistLength = gdFWaistLength
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            ' The body's top edge slopes from LYokeDepth below the top height at CfWaistPt.X up to
            ' FSideWaist.
            dpP0.X = CfWaistPt.X
            dpP0.Y = CfWaistPt.Y - udtSetting.LYokeDepth
            AddLineBP(dpP0, FSideWaist)
            AddLineBP(dpP0, FCrotchPt)
            AddLineBP(FSideWaist, FrontPt)
            dpP1.X = FCrotchPt.X - 0.25
            dpP1.Y = FCrotchPt.Y
            AddArcBP(FCrotchPt, dpP1, FSideHemPt)
            AddLineBP(FrontPt, FSideHemPt)
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            ' The yoke is one quarter hip wide with its top at FHemLength + LYokeDepth. Its lower
            ' edge runs from the side at FHemLength to the center at FHemLength - 3, dipping 3
            ' toward the center.
            CfWaistPt.X = 0
            CfWaistPt.Y = FHemLength + udtSetting.LYokeDepth
            FSideWaist.X = -halfhip
            FSideWaist.Y = CfWaistPt.Y
            FSideHemPt.X = 0
            FSideHemPt.Y = CfWaistPt.Y - (udtSetting.LYokeDepth + 3)
            FrontPt.X = FSideWaist.X
            FrontPt.Y = CfWaistPt.Y - udtSetting.LYokeDepth
            Select Case udtStyle.LWaist
                Case 3, 12
                    DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideWaist)
                Case Else
                    AddLineBP(CfWaistPt, FSideWaist)
            End Select
            DrawCF(CfWaistPt, FSideHemPt)
            AddLineBP(FSideWaist, FrontPt)
            AddLineBP(FrontPt, FSideHemPt)
            ' The waist center seam is added only when LWaist is 1 and seams are on. The lower
            ' center point gets one whenever seams are on; True is passed for the waist point and
            ' False for the lower point.
            If udtStyle.LWaist = 1 And udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(CfWaistPt, udtSetting.SeamAll, True, 1)
            If udtSetting.SeamAll > 0 Then DrawVerticalCenterSeams(FSideHemPt, udtSetting.SeamAll, False, 1)
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - (udtSetting.LYokeDepth + 5)
            gsPieceName = "Front/Back"
            DrawStyleText(dpP0, 108)
            dpP0.X = CfWaistPt.X - 4
            dpP0.Y = CfWaistPt.Y - 2
            gsPieceName = "Yoke"
            DrawText(dpP0, 131)
            If udtSetting.SeamAll > 0 Then AddSeams(108, colLFront, True)
            If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
            ' The yoke layer is offset by (0, 4) through SeparatePieces only after its seams have
            ' been added.
            dpP0.X = 0
            dpP0.Y = 4
            SeparatePieces(131, dpP0)
        Catch ex As Exception
            Dim MethodName As String
            MethodName = System.Reflection.MethodInfo.GetCurrentMethod.Name
            GeneralError(MethodName, ex)
        End Try

    End Sub

End Module
