' Drafts a body shaper pattern onto CAD layers: a front panel (straight or V neckline) on layer
' 100, a back panel on 104, a bra lining on 131, and straps for strap styles 1 and 2. Each entry
' sub first fills the measurement fields through GetChest, GetWaist and GetHip, then draws the
' front, calls BodyShaperBack and the matching lining sub, and finally moves the lining aside. The
' module-level fields are shared scratch values, so a later sub can read points an earlier one
' left behind. Front coordinates put centre front at X = 0 and run toward negative X, with the
' waist at Y = 0 and the armhole depth above it.
Imports CyriLia.modErrorCodes
Imports CyriLia.modMarkings
Imports CyriLia.modDartCalculations
Imports CyriLia.modStructures
Imports CyriLia.modCalculations
Imports CyriLia.modText
Imports CyriLia.modGlobals
Imports CyriLia.modFunctionCalls
Imports CyriLia.modAAConvertXData
Imports CyriLia.modLeotardLegStyles
Imports CyriLia.modLayerConstants
Imports CyriLia.modStrapStyles
Module modBodyShapers

    ''' <summary>
    ''' Shared working values: each sub overwrites them, and VFrontBraLining reads FSideWaist and
    ''' FArmDepth exactly as BodyShaperVFront left them.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    Dim FArmDepth As Point2d = Nothing
    Dim BArmDepth As Point2d = Nothing
    Dim FSideWaist As Point2d = Nothing
    Dim BSideWaist As Point2d = Nothing
    Dim dHipDepth As Double = 0
    Dim dpTNotch As Point2d = Nothing
    Dim dpBNotch As Point2d = Nothing
    Dim FUDartPoint As Point2d = Nothing
    Dim P0 As Point2d = Nothing
    Dim P1 As Point2d = Nothing
    Dim LegLength As Double = 0
    Dim Int1 As Point2d = Nothing
    Dim dpP0 As Point2d = Nothing
    Dim dpP1 As Point2d = Nothing
    Dim dpP2 As Point2d = Nothing
    Dim FHip As Double = 0
    Dim BHip As Double = 0
    Dim FWaist As Double = 0
    Dim BWaist As Double = 0
    Dim Crotch As Double = 0
    Dim FChest As Double = 0
    Dim BChest As Double = 0
    Dim Depth As Double = 0
    Dim nNotchPos As Double = 0

    Friend Sub BodyShaperStraightFront()
        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call GetFrontDartPoint(FUDartPoint, dpP0)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            ' Half the crotch length less 1.25, scaled by the stretch reduction; e.g. CrotchLength
            ' 30 with a reduction of 0.9 gives (15 - 1.25) * 0.9 = 12.375, so dHipDepth = 12.375 /
            ' 2 - 1 = 5.1875.
            Crotch = (udtMeas.CrotchLength / 2 - 1.25) * udtSetting.FourWayStretchReduction
            dHipDepth = Crotch / 2 - 1
            ' Armhole depth is two thirds of Cf, e.g. Cf 15 gives Depth 10.
            Depth = udtMeas.Cf / 3 * 2

            'Front
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth

            dpP0.X = 0
            dpP0.Y = 0

            ' The centre-front line runs 2 above the armhole depth plus the seam allowance, so the
            ' mirror line crosses the seam margin too.
            dpP1.X = 0
            dpP1.Y = FArmDepth.Y + 2 + udtSetting.SeamAll

            Select Case giGarmentType
                ' For garment type 12 with leg style 5, a plain line is drawn and it gets no
                ' mirror XData; every other combination gets a tagged CF mirror line.
                Case 12
                    Select Case udtStyle.LeotardLegStyle
                        Case Is = 5 'Micro
                            Call AddLineBP(dpP0, dpP1)
                        Case Else
                            Call DrawCF(dpP0, dpP1)
                            ' Last fetches the handle of the entity just drawn, so it must follow
                            ' DrawCF directly for SetMirrorLineXData to tag the CF line.
                            bReturnVal = gActiveCAD.Last(glEHandle0)
                            Call SetMirrorLineXData(glEHandle0)
                    End Select

                Case Else
                    Call DrawCF(dpP0, dpP1)
                    bReturnVal = gActiveCAD.Last(glEHandle0)
                    Call SetMirrorLineXData(glEHandle0)

            End Select

            dpP0.X = 0
            dpP0.Y = FArmDepth.Y + 2

            dpP1.X = -FChest
            dpP1.Y = FArmDepth.Y + 2

            Call AddLineBP(dpP0, dpP1)
            ' The straight top edge runs from CF to chest width, and its length becomes the front
            ' neck length.
            gdFNeckLength = LINELENGTH(dpP0, dpP1)

            dpP1.X = -FChest
            dpP1.Y = FArmDepth.Y + 2
            Call AddLineBP(FArmDepth, dpP1)
            Call CircleMarking(FArmDepth)

            ' The result is used as the top notch; the hip curve below starts from dpTNotch.
            Call Locate(FSideWaist, FArmDepth, 1, dpTNotch)
            Call AddLineBP(FArmDepth, dpTNotch)

            Call Locate(FArmDepth, dpTNotch, 4, Int1)
            Call CircleMarking(Int1)

            ' Distance from side waist to the armhole notch; passing it on lets the lining rebuild
            ' the same point on the same side line.
            nNotchPos = LINELENGTH(FSideWaist, Int1)

            ' The two hip-width points sit HipDepth - 0.5 and HipDepth - 0.125 below the waist;
            ' they define the arc that locates the bottom notch and a mid point for the side
            ' curve.
            dpP1.X = -FHip
            dpP1.Y = -(udtSetting.HipDepth - 0.5)

            dpP2.X = -FHip
            dpP2.Y = -(udtSetting.HipDepth - 0.125)
            Call LocatePtArc(FSideWaist, dpP1, dpP2, 1, dpBNotch)

            Call LocatePtArc(FSideWaist, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(dpTNotch, dpP0, dpBNotch)

            dpP0.X = 0
            dpP0.Y = 0
            ' The leg cut joins the bottom side notch to centre front at the waist.
            Call FrontPanelLegCut(dpBNotch, dpP0, 100, colUFront)

            dpP0.X = -4
            dpP0.Y = 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            'Seams
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

            'Back
            Call BodyShaperBack(nNotchPos)

            Call StraightFrontBraLining(nNotchPos)

            'Separate Pieces
            dpP0.X = FChest + 3
            dpP0.Y = 0
            Call SeparatePieces(131, dpP0)

            ' Only strap styles 1 and 2 draw straps, starting at Depth + 5; any other value draws
            ' none.
            Select Case udtStyle.StrapStyle
                Case 1
                    Straps(Depth + 5, 25)
                Case 2
                    ShapedStraps(Depth + 5, 25)
            End Select

        Catch ex As Exception
            ' Errors, including those raised inside BodyShaperBack and the lining sub called
            ' within this Try, are reported under this method's name.
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' Back panel: each width is measured back from -gdBodyWidth, so X = -(gdBodyWidth - w) puts
    ''' the back side seam w away from the centre back line at X = -gdBodyWidth.
    ''' </summary>
    Friend Sub BodyShaperBack(nNotchPos As Double)

        gActiveCAD.SetLayer(-1, 104)
        gActiveCAD.SetColor(-1, colUBack)

        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        Crotch = (udtMeas.CrotchLength / 2 - 1.25) * udtSetting.FourWayStretchReduction
        dHipDepth = Crotch / 2 - 1
        Depth = udtMeas.Cf / 3 * 2
        BArmDepth.X = -(gdBodyWidth - BChest) 'Back
        BArmDepth.Y = Depth

        BSideWaist.X = -(gdBodyWidth - BWaist) 'Back
        BSideWaist.Y = 0

        ' P0 begins the back armhole curve; the back neck is placed relative to P0.Y.
        Call Locate(BArmDepth, BSideWaist, 0.5, P0)
        Call Locate(BSideWaist, BArmDepth, 1, dpTNotch)

        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(udtSetting.HipDepth - 0.5)

        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(udtSetting.HipDepth - 0.125)

        Call LocatePtArc(BSideWaist, dpP1, dpP2, 1, dpBNotch)

        dpP1.X = -(gdBodyWidth - (BChest - 0.25))
        dpP1.Y = P0.Y - 1

        ' The armhole arc bows 0.25 outside the chest width at 1 below P0.
        Call AddArcBP(P0, dpP1, dpTNotch)

        ' Two armhole notches at parameters 2 and 4 along the arc.
        Call LocatePtArc(P0, dpP1, dpTNotch, 2, Int1)
        Call CircleMarking(Int1)

        Call LocatePtArc(P0, dpP1, dpTNotch, 4, Int1)
        Call CircleMarking(Int1)

        ' dpP1 was reused for the armhole, so the hip points are rebuilt before the side curve.
        dpP1.X = -(gdBodyWidth - BHip)
        dpP1.Y = -(udtSetting.HipDepth - 0.5)

        dpP2.X = -(gdBodyWidth - BHip)
        dpP2.Y = -(udtSetting.HipDepth - 0.125)
        Call LocatePtArc(BSideWaist, dpP1, dpP2, 0.75, dpP1)
        Call AddArcBP(dpTNotch, dpP1, dpBNotch)

        dpP0.X = -gdBodyWidth
        dpP0.Y = P0.Y - 2

        dpP1.X = -(gdBodyWidth - 0.25)
        dpP1.Y = P0.Y - 2

        ' The back neck arc runs from centre back, 2 below P0, up to P0; its length is kept in
        ' gdBNeckLength.
        Call AddArcBP(dpP0, dpP1, P0)
        gdBNeckLength = LENGTHOFARC(dpP0, dpP1, P0)

        dpP0.X = -gdBodyWidth
        dpP0.Y = P0.Y - 2

        ' Centre back runs straight down to the waist, indented by gdCbIndent.
        dpP1.X = -(gdBodyWidth - gdCbIndent)
        dpP1.Y = 0
        Call AddLineBP(dpP0, dpP1)

        ' A vertical DOGS mark at half the back waist, from 3 below to 3 above the waist.
        dpP0.X = -(gdBodyWidth - BWaist / 2)
        dpP0.Y = -3
        dpP1.X = -(gdBodyWidth - BWaist / 2)
        dpP1.Y = 3
        Call DrawDOGS(dpP0, dpP1)

        dpP0.X = -(gdBodyWidth - gdCbIndent)
        dpP0.Y = 0
        Call BackPanelLegCut(dpBNotch, dpP0, 104, colUBack)

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = 4
        gsPieceName = "Back"
        Call DrawText(dpP0, 104)

        'Seams
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(104, colUBack, True)
        End If

        ' The back's offset comes from GetSeparatePiecesBackOffset rather than a fixed amount.
        Call GetSeparatePiecesBackOffset(dpP0)
        Call SeparatePieces(104, dpP0)

    End Sub

    ''' <summary>
    ''' Straight-front bra lining: the same top edge as the front, with a shorter centre front
    ''' ending at a curved lower edge.
    ''' </summary>
    Friend Sub StraightFrontBraLining(nNotchPos As Double)

        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        Call GetFrontDartPoint(FUDartPoint, dpP0)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)

        Depth = udtMeas.Cf / 3 * 2

        'Front
        FSideWaist.X = -FWaist
        FSideWaist.Y = 0

        FArmDepth.X = -FChest
        FArmDepth.Y = Depth

        dpP0.X = 0
        ' The lower centre front sits at FUDartPoint.Y + 3 - (BustRadius + 2); e.g. dart Y 6 and
        ' radius 4 give 3, lowered further by the seam allowance so the mirror line crosses it.
        dpP0.Y = FUDartPoint.Y + 3 - (udtMeas.BustRadius + 2) - udtSetting.SeamAll

        dpP1.X = 0
        dpP1.Y = Depth + 2 + udtSetting.SeamAll

        Call DrawCF(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        dpP0.X = 0
        dpP0.Y = Depth + 2

        dpP1.X = -FChest
        dpP1.Y = Depth + 2

        Call AddLineBP(dpP0, dpP1)

        ' P0 lies nNotchPos from the side waist, matching the front armhole notch; the lining side
        ' ends 1.5 further from centre front than P0.
        Call Locate(FSideWaist, FArmDepth, nNotchPos, P0)
        dpP0.X = -FChest
        dpP0.Y = Depth + 2
        dpP1.X = P0.X - 1.5
        dpP1.Y = P0.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -FChest
        dpP0.Y = Depth + 2
        dpP1.X = P0.X - 1.5
        dpP1.Y = P0.Y
        ' Notches 2 below the top corner and 1 above the lower side end.
        Call Locate(dpP0, dpP1, 2, P1)
        Call CircleMarking(P1)

        dpP0.X = -FChest
        dpP0.Y = Depth + 2
        dpP1.X = P0.X - 1.5
        dpP1.Y = P0.Y
        Call Locate(dpP1, dpP0, 1, P1)
        Call CircleMarking(P1)

        dpP0.X = 0
        dpP0.Y = FUDartPoint.Y + 3 - (udtMeas.BustRadius + 2)

        dpP1.X = -0.25
        dpP1.Y = dpP0.Y

        dpP2.X = P0.X - 1.5
        dpP2.Y = P0.Y
        ' The lower edge curves from centre front to the side end, and its length becomes
        ' gdFWaistLength.
        Call AddArcBP(dpP0, dpP1, dpP2)
        gdFWaistLength = LENGTHOFARC(dpP0, dpP1, dpP2)

        dpP0.X = -4
        ' The label sits 1 above the dart point.
        dpP0.Y = FUDartPoint.Y + 1
        gsPieceName = "Bra Lining"
        Call DrawText(dpP0, 131)

        'Seams
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(131, colYFront, True)
        End If

    End Sub

    ''' <summary>
    ''' V-neck front: the same panel as the straight front, except the top is a curve from centre
    ''' front up to 1 past the dart point X.
    ''' </summary>
    Friend Sub BodyShaperVFront()

        ' The local nNotchPos shadows the module field, so only this sub's value reaches the back
        ' and lining.
        Dim nNotchPos As Double = 0

        Try

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)

            Call GetFrontDartPoint(FUDartPoint, dpP0)
            Call GetChest(FChest, BChest)
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
            Crotch = (udtMeas.CrotchLength / 2 - 1.25) * udtSetting.FourWayStretchReduction
            dHipDepth = Crotch / 2 - 1
            Depth = udtMeas.Cf / 3 * 2

            'Front
            FSideWaist.X = -FWaist
            FSideWaist.Y = 0

            FArmDepth.X = -FChest
            FArmDepth.Y = Depth

            dpP0.X = 0
            dpP0.Y = Depth - 1

            dpP1.X = -0.125
            dpP1.Y = Depth - 0.75

            dpP2.X = FUDartPoint.X - 1
            dpP2.Y = Depth + 2
            ' The V curve starts 1 below Depth at centre front and bows 0.125 off it before
            ' reaching the top line at Depth + 2.
            Call AddArcBP(dpP0, dpP1, dpP2)
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            dpP0.X = -FChest
            dpP0.Y = Depth + 2

            dpP1.X = FUDartPoint.X - 1
            dpP1.Y = Depth + 2

            Call AddLineBP(dpP0, dpP1)
            ' The neck length adds the top line to the V curve length held in LegLength.
            gdFNeckLength = LINELENGTH(dpP0, dpP1) + LegLength

            dpP0.X = 0
            dpP0.Y = 0

            dpP1.X = 0
            ' The centre front stops where the V curve starts, plus seam allowance.
            dpP1.Y = Depth - 1 + udtSetting.SeamAll

            Call DrawCF(dpP0, dpP1)
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetMirrorLineXData(glEHandle0)

            dpP1.X = -FChest
            dpP1.Y = FArmDepth.Y + 2
            Call AddLineBP(FArmDepth, dpP1)
            Call CircleMarking(FArmDepth)

            Call Locate(FSideWaist, FArmDepth, 1, dpTNotch)
            Call AddLineBP(FArmDepth, dpTNotch)

            Call Locate(FArmDepth, dpTNotch, 4, Int1)
            Call CircleMarking(Int1)

            nNotchPos = LINELENGTH(FSideWaist, Int1)

            dpP0.X = -FWaist
            dpP0.Y = 0

            dpP1.X = -FHip
            dpP1.Y = -(udtSetting.HipDepth - 0.5)

            dpP2.X = -FHip
            dpP2.Y = -(udtSetting.HipDepth - 0.125)
            ' The hip arc starts at the side waist, rebuilt in dpP0, which equals FSideWaist.
            Call LocatePtArc(dpP0, dpP1, dpP2, 1, dpBNotch)

            Call LocatePtArc(dpP0, dpP1, dpP2, 0.75, dpP0)
            Call AddArcBP(dpTNotch, dpP0, dpBNotch)

            dpP0.X = 0
            dpP0.Y = 0
            Call FrontPanelLegCut(dpBNotch, dpP0, 100, colUFront)

            dpP0.X = -4
            dpP0.Y = 4
            gsPieceName = "Front"
            Call DrawStyleText(dpP0, 100)

            'Seams
            If udtSetting.SeamAll > 0 Then
                Call AddSeams(100, colUFront, True)
            End If

            'Back
            Call BodyShaperBack(nNotchPos)

            ' VFrontBraLining reads FSideWaist and FArmDepth as set above, so it must run after
            ' this front is drafted.
            Call VFrontBraLining(nNotchPos)

            'Separate Pieces
            dpP0.X = FChest + 3
            dpP0.Y = 0
            Call SeparatePieces(131, dpP0)

            Select Case udtStyle.StrapStyle
                Case 1
                    Straps(Depth + 5, 25)
                Case 2
                    ShapedStraps(Depth + 5, 25)
            End Select

        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            Call GeneralError(st, ex)
        End Try

    End Sub

    ''' <summary>
    ''' V-front bra lining: the front's V neckline over the same lower body as the straight lining,
    ''' drawn using the front's side points.
    ''' </summary>
    Friend Sub VFrontBraLining(nNotchPos As Double)

        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)

        Call GetFrontDartPoint(FUDartPoint, dpP0)
        Call GetChest(FChest, BChest)
        Call GetWaist(FWaist, BWaist)

        Depth = udtMeas.Cf / 3 * 2

        dpP0.X = 0
        dpP0.Y = Depth - 1

        dpP1.X = -0.125
        dpP1.Y = Depth - 0.75

        dpP2.X = FUDartPoint.X - 1
        dpP2.Y = Depth + 2
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -FChest
        dpP0.Y = Depth + 2

        dpP1.X = FUDartPoint.X - 1
        dpP1.Y = Depth + 2
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = 0
        dpP0.Y = FUDartPoint.Y + 3 - (udtMeas.BustRadius + 2) - udtSetting.SeamAll

        dpP1.X = 0
        ' The centre front ends at the V start, 1 below Depth, plus seam allowance.
        dpP1.Y = Depth - 1 + udtSetting.SeamAll

        Call DrawCF(dpP0, dpP1)

        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        ' FSideWaist and FArmDepth are not set in this sub; their values come from
        ' BodyShaperVFront.
        Call Locate(FSideWaist, FArmDepth, nNotchPos, P0)
        dpP0.X = -FChest
        dpP0.Y = Depth + 2
        dpP1.X = P0.X - 1.5
        dpP1.Y = P0.Y
        Call AddLineBP(dpP0, dpP1)

        dpP0.X = -FChest
        dpP0.Y = Depth + 2
        dpP1.X = P0.X - 1.5
        dpP1.Y = P0.Y
        Call Locate(dpP0, dpP1, 2, P1)
        Call CircleMarking(P1)

        dpP0.X = -FChest
        dpP0.Y = Depth + 2
        dpP1.X = P0.X - 1.5
        dpP1.Y = P0.Y
        Call Locate(dpP1, dpP0, 1, P1)
        Call CircleMarking(P1)

        dpP0.X = 0
        dpP0.Y = FUDartPoint.Y + 3 - (udtMeas.BustRadius + 2)

        dpP1.X = -0.25
        dpP1.Y = dpP0.Y

        dpP2.X = P0.X - 1.5
        dpP2.Y = P0.Y
        ' Unlike the straight lining, this lower edge's length is not stored.
        Call AddArcBP(dpP0, dpP1, dpP2)

        dpP0.X = -4
        ' The label sits 1 below the dart point.
        dpP0.Y = FUDartPoint.Y - 1
        gsPieceName = "Bra Lining"
        Call DrawText(dpP0, 131)

        'Seams
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(131, colYFront, True)
        End If

    End Sub

End Module
