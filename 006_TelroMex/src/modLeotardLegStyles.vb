''' <summary>
''' Draws the lower outline of leotard front and back pattern pieces: side seam below the waist, leg
''' opening, centre line and crotch, for the four leg styles chosen by udtStyle.LeotardLegStyle.
''' Waist is at Y = 0 and points below it have negative Y; the front centre is X = 0 and the back
''' centre is X = −gdBodyWidth. One pair of routines stops the body pieces above the crotch and adds
''' a separate crotch panel, whose routine is called at the end of the back routine. The other pair
''' carries the body down to the crotch line and closes it with straight lines. All routines share
''' module-level points. CrotchPanel reads Crotch and FInseamPt from the front panel routine and
''' BCrotchLength from the back panel routine, so front must run before back. Each leg length goes
''' to gdFLegLength or gdBLegLength, and CrotchPanel adds its inseam edges to both.
''' </summary>
Module modLeotardLegStyles

    ''' <summary>
    ''' Scratch points and sizes shared by every routine; dpP0–dpP2, P0 and P1 are overwritten
    ''' freely inside each case, while Crotch, FInseamPt, BInseamPt and BCrotchLength carry values
    ''' from one routine into a later one.
    ''' </summary>
    Private lReturnVal As Long, _
            Int1 As Point2d, Int2 As Point2d, _
            Inseam As Point2d, FInseamPt As Point2d, _
            BInseamPt As Point2d, Ss As Point2d, _
            FHip As Double, BHip As Double, _
            FCrotchExt As Double, BCrotchExt As Double, _
            BGrain As Double, CrotchInt As Point2d, _
            MidHip As Point2d, MidCrotch As Point2d, _
            dpP0 As Point2d, dpP1 As Point2d, dpP2 As Point2d, _
            FCrotchPt As Point2d, BCrotchPt As Point2d, _
            LegLength As Double, P0 As Point2d, P1 As Point2d, P3 As Point2d, _
            TempLegLength As Double, BCrotchLength As Double, _
            LBInseamPt As Point2d, FWaist As Double, BWaist As Double, _
            FInseam As Double, BInseam As Double, _
            dHipDepth As Double, Crotch As Double

    ''' <summary>
    ''' Front piece for the separate-crotch-panel version: the leg opening ends at FInseamPt above
    ''' the crotch line, and its length is stored in gdFLegLength before CrotchPanel extends it.
    ''' </summary>
    Friend Sub FrontPanelLeotardLegStyle(ByVal FSideWaist As Point2d, ByVal CfWaistPt As Point2d)

        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        ' Crotch depth is half the crotch length less 1.25, scaled for stretch; e.g. CrotchLength
        ' 26 and StretchReduction 0.9 give (13 − 1.25) × 0.9 = 10.575, and then dHipDepth = 10.575
        ' / 2 − 1 = 4.2875.
        Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction

        dHipDepth = Crotch / 2 - 1
        FInseam = udtSetting.CrotchWidth / 2

        ' The front crotch curve starts on CF 2.5 above the crotch line, and the inseam point sits
        ' 0.5 outside half the crotch width, 2.25 above it; with CrotchWidth 3 and Crotch 10.575,
        ' FInseamPt = (−2, −8.325).
        FCrotchPt.X = 0
        FCrotchPt.Y = -(Crotch - 2.5)
        FInseamPt.X = -((udtSetting.CrotchWidth / 2) + 0.5)
        FInseamPt.Y = -(Crotch - 2.25)

        ' Define runners as straight lines with literal slopes
        Select Case udtStyle.LeotardLegStyle

            ' Side seam runs from the side waist through two hip points 0.375 apart on X = −FHip;
            ' the leg arc then runs from the lower hip point to FInseamPt through a point 0.25
            ' inside it at the same height.
            Case 1 ' Basic
                dpP1.X = -FHip
                dpP1.Y = -(dHipDepth - 0.5)
                dpP2.X = -FHip
                dpP2.Y = -(dHipDepth - 0.125)
                Call AddArcBP(FSideWaist, dpP1, dpP2)

                dpP0.X = -FHip
                dpP0.Y = -(dHipDepth - 0.125)
                dpP1.X = -(FHip - 0.25)
                dpP1.Y = dpP0.Y
                Call AddArcBP(dpP0, dpP1, FInseamPt)
                gdFLegLength = LENGTHOFARC(dpP0, dpP1, FInseamPt)

            ' The waist-to-hip curve is measured and the leg opening starts at its midpoint P0,
            ' with P1 0.25 before it, so the side seam FSideWaist→P1→P0 is cut off halfway down.
            Case 2 ' Tilt A
                dpP0.X = -FWaist
                dpP0.Y = 0

                dpP1.X = -FHip
                dpP1.Y = -(dHipDepth - 0.5)
                dpP2.X = -FHip
                dpP2.Y = -(dHipDepth - 0.125)
                LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
                LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
                LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 2) - 0.25, P1)
                Call AddArcBP(FSideWaist, P1, P0)
                dpP1.X = P0.X + 0.25
                dpP1.Y = P0.Y
                Call AddArcBP(P0, dpP1, FInseamPt)
                gdFLegLength = LENGTHOFARC(P0, dpP1, FInseamPt)

            ' Same as the previous style but the curve is measured from FSideWaist and the opening
            ' starts a quarter of the way down, cutting the leg higher.
            Case 3 ' Flair
                dpP1.X = -FHip
                dpP1.Y = -(dHipDepth - 0.5)
                dpP2.X = -FHip
                dpP2.Y = -(dHipDepth - 0.125)
                LegLength = LENGTHOFARC(FSideWaist, dpP1, dpP2)
                LocatePtArc(FSideWaist, dpP1, dpP2, LegLength / 4, P0)
                LocatePtArc(FSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)
                Call AddArcBP(FSideWaist, P1, P0)
                dpP1.X = P0.X + 0.25
                dpP1.Y = P0.Y
                Call AddArcBP(P0, dpP1, FInseamPt)
                gdFLegLength = LENGTHOFARC(P0, dpP1, FInseamPt)

            ' P0 and P1 lie on the straight line through the two hip points, at a negative
            ' distance from the lower one set by gdCrotchDepth − HipDepth; with 11 and 8 the
            ' distances are −3 and −2.75, so P1 is 0.25 nearer the hip point.
            Case 4 ' Tilt B
                dpP0.X = -FWaist
                dpP0.Y = 0

                dpP1.X = -FHip
                dpP1.Y = -(dHipDepth - 0.5)
                dpP2.X = -FHip
                dpP2.Y = -(dHipDepth - 0.125)
                Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
                Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth - 0.25), P1)
                Call AddArcBP(FSideWaist, P1, P0)
                dpP1.X = P0.X + 0.25
                dpP1.Y = P0.Y
                Call AddArcBP(P0, dpP1, FInseamPt)
                gdFLegLength = LENGTHOFARC(P0, dpP1, FInseamPt)

        End Select

        ' Both ends are pushed out by SeamAll so the centre line also spans the seam allowance at
        ' waist and crotch.
        dpP0.X = CfWaistPt.X
        dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll

        dpP1.X = FCrotchPt.X
        dpP1.Y = FCrotchPt.Y - udtSetting.SeamAll

        Call DrawCF(dpP0, dpP1)

    ' CrotchPanel draws the front crotch curve through these same three points, so the panel edge
    ' matches this one exactly.
    dpP1.X = -0.25
    dpP1.Y = -(Crotch - 2.5)
    Call AddArcBP(FCrotchPt, dpP1, FInseamPt)

    End Sub

    ''' <summary>
    ''' Back piece for the separate-panel version; the side seam is BHip to the right of CB. It ends
    ''' by storing the back crotch curve length in BCrotchLength and calling CrotchPanel.
    ''' </summary>
    Friend Sub BackPanelLeotardLegStyle(ByVal BSideWaist As Point2d, ByVal CbWaistPt As Point2d)

        ' Garment type 10 other than Body Shaper takes a quarter of each circumference times the
        ' panty stretch factor, e.g. WaistCir 28 × 0.25 × 0.9 = 6.3; FWaist and FHip are left as
        ' they were in that branch.
        If giGarmentType = 10 Then
            If udtStyleText.UStyle = "Body Shaper" Then
                Call GetWaist(FWaist, BWaist)
                Call GetHip(FHip, BHip)
            Else
                BWaist = (udtMeas.WaistCir / 4) * udtSetting.PantyStretchReduction
                BHip = (udtMeas.HipCir / 4) * udtSetting.PantyStretchReduction
            End If
        Else
            Call GetWaist(FWaist, BWaist)
            Call GetHip(FHip, BHip)
        End If

        Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction

        dHipDepth = Crotch / 2 - 1
    BInseam = udtSetting.CrotchWidth / 2

    ' The back crotch starts on CB 4 above the crotch line, lower than the front's 2.5.
    BCrotchPt.X = -gdBodyWidth
    BCrotchPt.Y = -(Crotch - 4)

        ' Define runners as straight lines with literal slopes
        Select Case udtStyle.LeotardLegStyle

            ' Side seam as on the front; then a guide arc from near the crotch corner up towards
            ' the hip fixes BInseamPt 5 along it and the leg arc's middle point 5.25 along, both
            ' measured from the inseam end.
            Case 1 ' Basic
                dpP1.X = -(gdBodyWidth - BHip)
                dpP1.Y = -(dHipDepth - 0.5)
                dpP2.X = -(gdBodyWidth - BHip)
                dpP2.Y = -(dHipDepth - 0.125)
                Call AddArcBP(BSideWaist, dpP1, dpP2)

                dpP0.X = -(gdBodyWidth - (BHip - 2.75))
                dpP0.Y = -(dHipDepth + 2.75)
                dpP1.X = -(gdBodyWidth - BInseam - 0.25)
                dpP1.Y = -(Crotch - 0.5)
                dpP2.X = -(gdBodyWidth - BInseam)
                dpP2.Y = -(Crotch - 0.25)
                Call LocatePtArc(dpP2, dpP1, dpP0, 5, BInseamPt)
                Call LocatePtArc(dpP2, dpP1, dpP0, 5.25, dpP1)

                dpP0.X = -(gdBodyWidth - BHip)
                dpP0.Y = -(dHipDepth - 0.125)
                'AddArcBP currently arcs counterclockwise
                Call AddArcBP(dpP0, dpP1, BInseamPt)
                gdBLegLength = LENGTHOFARC(dpP0, dpP1, BInseamPt)

            ' The opening starts at the midpoint of the waist-to-hip curve. The leg arc bows
            ' through the midpoint between the crotch-line inseam corner and BSideWaist, and
            ' BInseamPt is taken 4.5 along a guide arc from that corner.
            Case 2 ' Tilt A
                dpP0.X = -(gdBodyWidth - BWaist)
                dpP0.Y = 0

                dpP1.X = -(gdBodyWidth - BHip)
                dpP1.Y = -(dHipDepth - 0.5)
                dpP2.X = -(gdBodyWidth - BHip)
                dpP2.Y = -(dHipDepth - 0.125)
                LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
                LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
                LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 2) - 0.25, P1)
                Call AddArcBP(BSideWaist, P1, P0)
                dpP0.X = -(gdBodyWidth - BInseam)
                dpP0.Y = -Crotch
                Call LocateMid(dpP0, BSideWaist, P1)
                dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                dpP1.Y = -(Crotch - 0.25)
                dpP2.X = -(gdBodyWidth - BInseam)
                dpP2.Y = -Crotch
                LocatePtArc(dpP2, dpP1, P1, 4.5, BInseamPt)
                Call AddArcBP(P0, P1, BInseamPt)
                gdBLegLength = LENGTHOFARC(P0, P1, BInseamPt)

            ' Same construction as the previous style but the opening starts a quarter of the way
            ' down the side curve.
            Case 3 ' Flair
                dpP0.X = -(gdBodyWidth - BWaist)
                dpP0.Y = 0
                dpP1.X = -(gdBodyWidth - BHip)
                dpP1.Y = -(dHipDepth - 0.5)

                dpP2.X = -(gdBodyWidth - BHip)
                dpP2.Y = -(dHipDepth - 0.125)
                LegLength = LENGTHOFARC(BSideWaist, dpP1, dpP2)
                LocatePtArc(BSideWaist, dpP1, dpP2, LegLength / 4, P0)
                LocatePtArc(BSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)
                Call AddArcBP(BSideWaist, P1, P0)
                dpP0.X = -(gdBodyWidth - BInseam)
                dpP0.Y = 0 - Crotch
                Call LocateMid(dpP0, BSideWaist, P1)
                dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                dpP1.Y = -(Crotch - 0.25)
                dpP2.X = -(gdBodyWidth - BInseam)
                dpP2.Y = -Crotch
                LocatePtArc(dpP2, dpP1, P1, 4.5, BInseamPt)
                Call AddArcBP(P0, P1, BInseamPt)
                gdBLegLength = LENGTHOFARC(P0, P1, BInseamPt)

            ' P0 and P1 are placed as on the front; BInseamPt is the midpoint between the
            ' crotch-line inseam corner and P0. The leg arc bows through a point 0.25 left of and
            ' below P0.
            Case 4 ' Tilt B
                dpP0.X = -(gdBodyWidth - BWaist)
                dpP0.Y = 0
                dpP1.X = -(gdBodyWidth - BHip)
                dpP1.Y = -(dHipDepth - 0.5)
                dpP2.X = -(gdBodyWidth - BHip)
                dpP2.Y = -(dHipDepth - 0.125)
                Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
                Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth - 0.25), P1)
                Call AddArcBP(BSideWaist, P1, P0)

                dpP0.X = -(gdBodyWidth - BInseam)
                dpP0.Y = -Crotch
                Call LocateMid(dpP0, P0, BInseamPt)
                dpP1.X = P0.X - 0.25
                dpP1.Y = P0.Y - 0.25
                Call AddArcBP(BInseamPt, dpP1, P0)
                gdBLegLength = LENGTHOFARC(BInseamPt, dpP1, P0)
        End Select

        If gdCbIndent > 0 Then ' if Back Indent > 0, then there is no CB seam; instead of Seamline, we will use Cutline

            ' With no CB seam, BCrotchPt is replaced by the point 4 along the line from the CB
            ' crotch-line corner towards CbWaistPt, and CB is drawn as a plain line.
            dpP1.X = -gdBodyWidth
            dpP1.Y = -Crotch
            Call Locate(dpP1, CbWaistPt, 4, BCrotchPt)

            Call AddLineBP(CbWaistPt, BCrotchPt)

        Else

            ' Body types 0 and 2 get a centre-back line from DrawCB, extended by SeamAll at both
            ' ends; any other type gets a plain line between the unextended points.
            Select Case udtGlobal.BodyType
                Case 0, 2
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll

                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                    Call DrawCB(dpP0, dpP1)
                Case Else
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll

                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll

                    Call AddLineBP(CbWaistPt, BCrotchPt)
            End Select

        End If

        ' The length of this back crotch curve is kept in BCrotchLength so the crotch panel's back
        ' edge can be sized to match it.
        dpP1.X = BCrotchPt.X + 0.25
        dpP1.Y = BCrotchPt.Y

        Call AddArcBP(BCrotchPt, dpP1, BInseamPt)

        BCrotchLength = LENGTHOFARC(BCrotchPt, dpP1, BInseamPt)

        Call CrotchPanel()

    End Sub

    ''' <summary>
    ''' Builds the crotch panel on layer 7. Its fold runs on X = 0 from 2.5 above the crotch line to
    ''' 4 below, its front edge repeats the front crotch curve, and its back edge is sized to
    ''' BCrotchLength. It relies on values the two panel routines set first.
    ''' </summary>
    Friend Sub CrotchPanel()

        gActiveCAD.SetLayer(-1, 7)
        gActiveCAD.SetColor(-1, colUCBack)

        ' The fold spans from the front edge to the back edge, extended by SeamAll at each end.
        dpP0.X = 0
        dpP0.Y = -(Crotch - 2.5) + udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(Crotch + 4) - udtSetting.SeamAll
        Call DrawCF(dpP0, dpP1)

        dpP0.X = -0.125
        dpP0.Y = -(Crotch + 3)
        Call DrawFoldlineText(dpP0)

        '*** Add inseam
        dpP0.X = 0
        dpP0.Y = -(Crotch - 2.5)
        dpP1.X = -0.25
        dpP1.Y = -(Crotch - 2.5)

        Call AddArcBP(dpP0, dpP1, FInseamPt)
        ' The front inseam edge rises from the crotch line at half the crotch width to FInseamPt;
        ' it forms part of the leg opening, so its length is added to gdFLegLength.
        dpP0.X = -(udtSetting.CrotchWidth / 2)
        dpP0.Y = -(Crotch)
        dpP1.X = -(udtSetting.CrotchWidth / 2)
        dpP1.Y = -(Crotch - 0.25)
        Call AddArcBP(dpP0, dpP1, FInseamPt)
        gdFLegLength = gdFLegLength + LENGTHOFARC(dpP0, dpP1, FInseamPt)

        ' The back edge starts on the fold 4 below the crotch line. BInseamPt is first a trial end
        ' point, then replaced by the point BCrotchLength along the arc through it, so the two
        ' back crotch edges match in length.
        dpP0.X = 0
        dpP0.Y = -(Crotch + 4)
        dpP1.X = -0.25
        dpP1.Y = -(Crotch + 4)
        BInseamPt.X = -((udtSetting.CrotchWidth / 2) + 2.5)
        BInseamPt.Y = -(Crotch + 3.625)
        Call LocatePtArc(dpP0, dpP1, BInseamPt, BCrotchLength, BInseamPt)
        Call AddArcBP(dpP0, dpP1, BInseamPt)
        ' The back inseam edge runs from the crotch line down to BInseamPt, and its length is
        ' added to gdBLegLength.
        dpP0.X = -(udtSetting.CrotchWidth / 2)
        dpP0.Y = -(Crotch)
        dpP1.X = -((udtSetting.CrotchWidth / 2) + 0.125)
        dpP1.Y = -(Crotch + 0.25)
        Call AddArcBP(dpP0, dpP1, BInseamPt)
        gdBLegLength = gdBLegLength + LENGTHOFARC(dpP0, dpP1, BInseamPt)


        dpP0.X = -1.5
        dpP0.Y = -(Crotch + 1)

        gsPieceName = "Crotch Panel"
        Call DrawText(dpP0, 7)

        ' Seam allowance is added only when SeamAll is positive.
        If udtSetting.SeamAll > 0 Then Call AddSeams(7, colUCBack, True)

        ' One Shoulder and Ballerina styles put the separated panel further out, at (18, 15); all
        ' other styles use (8, 8).
        If (udtStyleText.UStyle = "One Shoulder" Or udtStyleText.UStyle = "Ballerina" Or udtStyleText.LeotardStyle = "One Shoulder" Or udtStyleText.LeotardStyle = "Ballerina") Then
            dpP0.X = 18 : dpP0.Y = 15 ' location of Top Left separated piece
        Else
            dpP0.X = 8 : dpP0.Y = 8 ' location of Top Left separated piece
        End If

        Call SeparatePieces(7, dpP0)

    End Sub

    ''' <summary>
    ''' Front piece for the version without a crotch panel: the leg arc ends on the crotch line at
    ''' (−FInseam, −Crotch), and a horizontal line closes the piece back to CF.
    ''' </summary>
    Friend Sub FrontLeotardLegStyle(ByVal FSideWaist As Point2d, ByVal CfWaistPt As Point2d)

        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)
        Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction

        dHipDepth = Crotch / 2 - 1
        FInseam = udtSetting.CrotchWidth / 2

        ' Define runners as straight lines with literal slopes
        Select Case udtStyle.LeotardLegStyle

            ' The leg arc runs from the lower hip point to the inseam corner through a point 0.25
            ' above that corner.
            Case 1 ' Basic
            dpP1.X = -FHip
            dpP1.Y = -(dHipDepth - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(dHipDepth - 0.125)
            Call AddArcBP(FSideWaist, dpP1, dpP2)

            dpP0.X = -FHip
            dpP0.Y = -(dHipDepth - 0.125)
            dpP1.X = -FInseam
            dpP1.Y = -Crotch + 0.25
            dpP2.X = -FInseam
            dpP2.Y = -Crotch
            Call AddArcBP(dpP0, dpP1, dpP2)
            gdFLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

            Case 2 ' Tilt A
            dpP0.X = -FWaist
            dpP0.Y = 0

            dpP1.X = -FHip
            dpP1.Y = -(dHipDepth - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(dHipDepth - 0.125)
            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)
            LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
            LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 2) - 0.25, P1)
            Call AddArcBP(FSideWaist, P1, P0)
            dpP1.X = -FInseam
            dpP1.Y = -(Crotch - 0.25)
            dpP2.X = -FInseam
            dpP2.Y = -Crotch
            Call AddArcBP(P0, dpP1, dpP2)
            gdFLegLength = LENGTHOFARC(P0, dpP1, dpP2)

            Case 3 ' Flair
            dpP1.X = -FHip
            dpP1.Y = -(dHipDepth - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(dHipDepth - 0.125)
            LegLength = LENGTHOFARC(FSideWaist, dpP1, dpP2)
            LocatePtArc(FSideWaist, dpP1, dpP2, LegLength / 4, P0)
            LocatePtArc(FSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)
            Call AddArcBP(FSideWaist, P1, P0)
            dpP1.X = -FInseam
            dpP1.Y = -(Crotch - 0.25)
            dpP2.X = -FInseam
            dpP2.Y = -Crotch
            Call AddArcBP(P0, dpP1, dpP2)
            gdFLegLength = LENGTHOFARC(P0, dpP1, dpP2)

            ' As the panel version for P0 and P1, but the leg arc passes through (−FInseam,
            ' −(Crotch − 0.25)) to the crotch-line corner.
            Case 4 ' Tilt B
            dpP0.X = -FWaist
            dpP0.Y = 0

            dpP1.X = -FHip
            dpP1.Y = -(dHipDepth - 0.5)
            dpP2.X = -FHip
            dpP2.Y = -(dHipDepth - 0.125)
            Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
            Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth - 0.25), P1)
            Call AddArcBP(FSideWaist, P1, P0)
            dpP1.X = P0.X + 0.25
            dpP1.Y = P0.Y - 0.05
            dpP1.X = -FInseam
            dpP1.Y = -(Crotch - 0.25)
            dpP2.X = -FInseam
            dpP2.Y = -Crotch
            Call AddArcBP(P0, dpP1, dpP2)
            gdFLegLength = LENGTHOFARC(P0, dpP1, dpP2)

        End Select

        ' CF runs from waist to the crotch line, each end extended by SeamAll.
        dpP0.X = CfWaistPt.X
        dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll

        dpP1.X = 0
        dpP1.Y = -(Crotch + udtSetting.SeamAll)

        Call DrawCF(dpP0, dpP1)

        ' The crotch line closes the front from CF to the inseam corner, a length of FInseam.
        dpP0.X = 0
        dpP0.Y = -Crotch
        dpP1.X = -FInseam
        dpP1.Y = -Crotch
        Call AddLineBP(dpP0, dpP1)

    End Sub

    ''' <summary>
    ''' Back piece without a crotch panel. BCrotchPt and BInseamPt both sit on the crotch line and
    ''' are joined by a straight line at the end. Leg curves are drawn only for giBBodySide 0.
    ''' </summary>
    Friend Sub BackLeotardLegStyle(ByVal BSideWaist As Point2d, ByVal CbWaistPt As Point2d)

        Call GetWaist(FWaist, BWaist)
        Call GetHip(FHip, BHip)

        Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.StretchReduction
        dHipDepth = Crotch / 2 - 1
        BInseam = udtSetting.CrotchWidth / 2


        BCrotchPt.X = -gdBodyWidth
        BCrotchPt.Y = -Crotch
        BInseamPt.X = -(gdBodyWidth - BInseam)
        BInseamPt.Y = -Crotch
        ' Define runners as straight lines with literal slopes
        Select Case udtStyle.LeotardLegStyle

            ' The opening is three segments: a hip curve to a point 2.75 in and 2.75 below the
            ' hip, an arc to 0.25 above the inseam corner, then a 0.25 straight drop. gdBLegLength
            ' adds both arcs and that 0.25.
            Case 1 ' Basic
                Select Case giBBodySide
                    Case 0 ' Cylinder
                        dpP1.X = -(gdBodyWidth - BHip)
                        dpP1.Y = -(dHipDepth - 0.5)
                        dpP2.X = -(gdBodyWidth - BHip)
                        dpP2.Y = -(dHipDepth - 0.125)
                        Call AddArcBP(BSideWaist, dpP1, dpP2)

                        dpP0.X = -(gdBodyWidth - BHip)
                        dpP0.Y = -(dHipDepth - 0.125)
                        dpP1.X = -(gdBodyWidth - (BHip - 1.75))
                        dpP1.Y = -(dHipDepth + 2.25)
                        dpP2.X = -(gdBodyWidth - (BHip - 2.75))
                        dpP2.Y = -(dHipDepth + 2.75)
                        Call AddArcBP(dpP0, dpP1, dpP2)
                        LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                        dpP0.X = -(gdBodyWidth - (BHip - 2.75))
                        dpP0.Y = -(dHipDepth + 2.75)
                        dpP1.X = -(gdBodyWidth - BInseam - 0.25)
                        dpP1.Y = -(Crotch - 0.5)
                        dpP2.X = -(gdBodyWidth - BInseam)
                        dpP2.Y = -(Crotch - 0.25)
                        Call AddArcBP(dpP0, dpP1, dpP2)
                        TempLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                        dpP0.X = -(gdBodyWidth - BInseam)
                        dpP0.Y = -Crotch
                        dpP1.X = -(gdBodyWidth - BInseam)
                        dpP1.Y = -(Crotch - 0.25)

                        Call AddLineBP(dpP0, dpP1)
                        gdBLegLength = LegLength + TempLegLength + 0.25

                    Case 1 ' Shaped
                End Select
            ' The opening starts at the midpoint of the side curve and arcs to the inseam corner
            ' through a point 0.125 out and 0.25 up from it.
            Case 2 ' Tilt A
                Select Case giBBodySide
                    Case 0 ' Cylinder
                        dpP1.X = -(gdBodyWidth - BHip)
                        dpP1.Y = -(dHipDepth - 0.5)
                        dpP2.X = -(gdBodyWidth - BHip)
                        dpP2.Y = -(dHipDepth - 0.125)
                        LegLength = LENGTHOFARC(BSideWaist, dpP1, dpP2)
                        LocatePtArc(BSideWaist, dpP1, dpP2, LegLength / 2, P0)
                        LocatePtArc(BSideWaist, dpP1, dpP2, (LegLength / 2) - 0.25, P1)
                        Call AddArcBP(BSideWaist, P1, P0)
                        dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                        dpP1.Y = -(Crotch - 0.25)
                        dpP2.X = -(gdBodyWidth - BInseam)
                        dpP2.Y = -Crotch
                        Call AddArcBP(P0, dpP1, dpP2)
                        gdBLegLength = LENGTHOFARC(P0, dpP1, dpP2)
                    Case 1 ' Shaped
                End Select
            ' As the previous style but starting a quarter of the way down the side curve.
            Case 3 ' Flair
                Select Case giBBodySide
                    Case 0 ' Cylinder
                        dpP0.X = -(gdBodyWidth - BWaist)
                        dpP0.Y = 0
                        dpP1.X = -(gdBodyWidth - BHip)
                        dpP1.Y = -(dHipDepth - 0.5)
                        dpP2.X = -(gdBodyWidth - BHip)
                        dpP2.Y = -(dHipDepth - 0.125)
                        LegLength = LENGTHOFARC(BSideWaist, dpP1, dpP2)
                        LocatePtArc(BSideWaist, dpP1, dpP2, LegLength / 4, P0)
                        LocatePtArc(BSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)
                        Call AddArcBP(BSideWaist, P1, P0)
                        dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                        dpP1.Y = -(Crotch - 0.25)
                        dpP2.X = -(gdBodyWidth - BInseam)
                        dpP2.Y = -Crotch
                        Call AddArcBP(P0, dpP1, dpP2)
                        gdBLegLength = LENGTHOFARC(P0, dpP1, dpP2)
                    Case 1 ' Shaped
                End Select
            ' P1 is reused as the midpoint between the inseam corner and P0. The opening is two
            ' arcs meeting there, and gdBLegLength is their combined length.
            Case 4 ' Tilt B
                Select Case giBBodySide
                    Case 0 ' Cylinder
                        dpP0.X = -(gdBodyWidth - BWaist)
                        dpP0.Y = 0
                        dpP1.X = -(gdBodyWidth - BHip)
                        dpP1.Y = -(dHipDepth - 0.5)
                        dpP2.X = -(gdBodyWidth - BHip)
                        dpP2.Y = -(dHipDepth - 0.125)
                        Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
                        Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth - 0.25), P1)
                        Call AddArcBP(BSideWaist, P1, P0)
                        dpP0.X = -(gdBodyWidth - BInseam)
                        dpP0.Y = -Crotch
                        Call LocateMid(dpP0, P0, P1)
                        dpP1.X = P0.X - 0.25
                        dpP1.Y = P0.Y - 0.25
                        Call AddArcBP(P1, dpP1, P0)
                        TempLegLength = LENGTHOFARC(P1, dpP1, P0)
                        dpP1.X = -(gdBodyWidth - (BInseam + 0.25))
                        dpP1.Y = -(Crotch - 0.25)
                        dpP2.X = -(gdBodyWidth - BInseam)
                        dpP2.Y = -Crotch
                        Call AddArcBP(P1, dpP1, dpP2)
                        LegLength = LENGTHOFARC(P1, dpP1, dpP2)
                        gdBLegLength = LegLength + TempLegLength
                    Case 1 ' Shaped
                End Select
        End Select


        If gdCbIndent > 0 Then ' if Back Indent > zero then there is no CB seam; instead of Seamline, we will use Cutline
            ' Here BCrotchPt is already on the crotch line, so CB is drawn straight to it without
            ' relocating it.
            Call AddLineBP(CbWaistPt, BCrotchPt)
        Else

            Select Case udtGlobal.BodyType
                Case 0, 2
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll

                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                    Call DrawCB(dpP0, dpP1)
                Case Else
                    dpP0.X = CbWaistPt.X
                    dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll

                    dpP1.X = BCrotchPt.X
                    dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                    Call AddLineBP(CbWaistPt, BCrotchPt)

            End Select

        End If

        ' Closes the back along the crotch line from CB to the inseam corner.
        Call AddLineBP(BCrotchPt, BInseamPt)
    End Sub

End Module
