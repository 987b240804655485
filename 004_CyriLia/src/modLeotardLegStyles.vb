' Draws the leg openings, crotch seams, centre-front and centre-back lines and an optional crotch
' panel for leotard-style pattern pieces, adding lines and three-point arcs through gActiveCAD on
' the caller's layer or on layer pairs picked by giComponentFlag. Each drawing sub recomputes
' crotch depth and hip level from udtMeas and udtSetting, then branches on
' udtStyle.LeotardLegStyle (1–5) and the body side. Coordinates put the waist on Y = 0 with Y
' negative downward, centre front at X = 0 and centre back at X = -gdBodyWidth. The crotch-panel
' and princess entry points hand off to BackLegCut, FrontPrincessLegCut or BackPrincessLegCut when
' no panel applies, and most paths end in DrawLegStylesCenterFront or DrawLegStylesCenterBack.
' Points and lengths persist in module fields between calls: back style 5 reads FHip from the last
' front call, and CrotchPanel reads FInseamPt, Crotch and BCrotchLength, so the front sub must run
' before the back sub that triggers it.
Imports DevExpress.XtraEditors

Module modLeotardLegStyles

    ''' <summary>
    ''' Scratch points shared by every sub in the module and never reset between calls, so a point
    ''' one sub leaves behind (FInseamPt, LBInseamPt, MidHip, P0) is exactly what the next sub or
    ''' CrotchPanel reads. dpP0–dpP2 and P0–P3 are reassigned many times inside one branch, so read
    ''' each use against its most recent assignment, not its first.
    ''' </summary>
    Dim Int1, Int2, Inseam, FInseamPt, BInseamPt, Ss, FMidCrotchPt As Point2d
    Dim CrotchInt, MidHip, MidCrotch, dpP0, dpP1, dpP2, FCrotchPt As Point2d
    Dim BCrotchPt, P0, P1, P3 As Point2d
    Dim FSideHip, BSideHip, BMidCrotchPt, LBInseamPt As Point2d
    ''' <summary>
    ''' Crotch and dHipDepth are recomputed at the top of every drawing sub from the crotch
    ''' measurement. FWaist and FHip are only set by the front subs through
    ''' GetLeotardLegStylesFrontWaistHip, yet BackLegCut style 5 reads FHip, so that path uses
    ''' whatever the last front call stored.
    ''' </summary>
    Dim FWaist, BWaist, FInseam, BInseam, dHipDepth, Crotch As Double
    ''' <summary>
    ''' LegLength serves two roles: first as the length of a side-seam reference curve used only to
    ''' place the leg start, then as the length of a drawn leg arc. TempLegLength holds the other
    ''' piece when a leg line is drawn in two parts, and BCrotchLength carries the back crotch seam
    ''' length to CrotchPanel.
    ''' </summary>
    Dim FExtension, TempLegLength, BCrotchLength, LegLength, FHip, BHip As Double
    Dim FCrotchExt, BCrotchExt, BGrain As Double
    ''' <summary>
    ''' Receives the status output of FindArcInt; the intersection points themselves come back in
    ''' Int1 and Int2.
    ''' </summary>
    Dim lReturnVal As Long
    ''' <summary>
    ''' Receives the result of gActiveCAD.Last, which is called right after DrawCB so glEHandle0
    ''' refers to the centre-back line just drawn.
    ''' </summary>
    Dim bReturnVal As Boolean = False
    ''' <summary>
    ''' Dart points from GetFrontDartPoint or GetBackDartPoint. Callers pin RDart1.Y to the centre
    ''' waist and, at the front, LDart1.Y to the side waist, so the dart legs start on the waist
    ''' line.
    ''' </summary>
    Dim LDart1, RDart1 As Point2d
    ''' <summary>
    ''' Half the waist dart width. Front dart legs start at LDart1.X - FWDart and RDart1.X + FWDart,
    ''' back legs at RDart1.X ± BWDart; for component flag 5 the width is 0, so both legs then start
    ''' at the dart point itself.
    ''' </summary>
    Dim FWDart, BWDart As Double

    ''' <summary>
    ''' Draws the front leg opening for the chosen leg style, then the crotch seam and centre front
    ''' through DrawLegStylesCenterFront; style 5 instead draws its own crotch extension and
    ''' centre-front line and exits early. It leaves FCrotchPt, FInseamPt and, for style 5, MidHip
    ''' in the module fields, and CrotchPanel later reuses FInseamPt. Body side 0 works at negative
    ''' X, side 1 mirrors to positive X.
    ''' </summary>
    Friend Sub FrontPanelLegCut(ByVal FSideWaist As Point2d, ByVal CfWaistPt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetExtensions(FExtension, 0)
        GetLeotardLegStylesFrontWaistHip(FWaist, FHip)
        ' Half the crotch length less 1.25, scaled by the four-way stretch reduction. For example
        ' CrotchLength 24.5 with reduction 1 gives (12.25 - 1.25) * 1 = 11, and dHipDepth, the
        ' level of the side hip points, is then 11 / 2 - 1 = 4.5 below the waist.
        Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction
        dHipDepth = (Crotch / 2) - 1

        ' With a crotch panel the front crotch point is raised 2.5 above the crotch line and the
        ' inseam point sits 1 beyond half the crotch width, 0.25 lower. With Crotch 11 and
        ' CrotchWidth 3 this gives FCrotchPt (0, -8.5) and FInseamPt (-2.5, -8.75); without a
        ' panel both points lie SeamAll below the crotch line, half the crotch width apart.
        If (udtStyle.CrotchPanel = True) Then
            FCrotchPt.X = 0
            FCrotchPt.Y = -(Crotch - 2.5)
            FInseamPt.X = -(udtSetting.CrotchWidth / 2 + 1)
            FInseamPt.Y = -(Crotch - 2.25)
        Else
            FCrotchPt.X = 0
            FCrotchPt.Y = -(Crotch + udtSetting.SeamAll)
            FInseamPt.X = -(udtSetting.CrotchWidth / 2)
            FInseamPt.Y = FCrotchPt.Y
        End If

        ' Each style fixes where the leg opening leaves the side seam: style 1 at the hip points,
        ' 2 halfway along the waist-to-hip curve, 3 a quarter along it, 4 below the hip, while 5
        ' builds a crotch extension. Any other value draws no leg line here but still reaches
        ' DrawLegStylesCenterFront below.
        Select Case (udtStyle.LeotardLegStyle)
            Case 1
                ' Side 0 draws on the negative-X half and records gdFLegLength; side 1 draws the
                ' mirror image, negating X for the hip points and the inseam end, and leaves
                ' gdFLegLength as it was.
                Select Case (giFBodySide)
                    Case 0
                        ' Side seam from the side waist to the hip line. With dHipDepth 4.5 the
                        ' curve passes (-FHip, -4.0) and ends at (-FHip, -4.375), just above hip
                        ' depth, where the leg arc then starts.
                        dpP1.X = -FHip
                        dpP1.Y = -(dHipDepth - 0.5)
                        dpP2.X = -FHip
                        dpP2.Y = -(dHipDepth - 0.125)
                        AddArcBP(FSideWaist, dpP1, dpP2)

                        ' The leg arc starts where the side seam ended, uses a middle point 0.25
                        ' toward centre front at the same height, and ends at the inseam point.
                        dpP0.X = -FHip
                        dpP0.Y = -(dHipDepth - 0.125)
                        dpP1.X = -(FHip - 0.25)
                        dpP1.Y = dpP0.Y
                        AddArcBP(dpP0, dpP1, FInseamPt)
                        ' gdFLegLength holds only this leg arc, not the side seam above it;
                        ' CrotchPanel later adds its leg-edge arc to this total.
                        gdFLegLength = LENGTHOFARC(dpP0, dpP1, FInseamPt)

                    Case 1
                        ' Mirrored side: the hip points sit at +FHip and the middle point moves
                        ' 0.25 back toward X = 0 from there.
                        dpP1.X = FHip
                        dpP1.Y = -(dHipDepth - 0.5)
                        dpP2.X = FHip
                        dpP2.Y = -(dHipDepth - 0.125)
                        AddArcBP(FSideWaist, dpP1, dpP2)

                        dpP0.X = FHip
                        dpP0.Y = -(dHipDepth - 0.125)
                        dpP1.X = FHip - 0.25
                        dpP1.Y = dpP0.Y
                        ' The inseam end is FInseamPt reflected across centre front; the module
                        ' field itself keeps its side-0 X.
                        dpP2.X = -FInseamPt.X
                        dpP2.Y = FInseamPt.Y
                        AddArcBP(dpP0, dpP1, dpP2)

                End Select

            Case 2
                Select Case (giFBodySide)
                    Case 0
                        dpP0.X = -FWaist   'locate top end of waist dart
                        dpP0.Y = 0

                        dpP1.X = -FHip  ' locate hipline
                        dpP1.Y = -(dHipDepth - 0.5)

                        dpP2.X = -FHip   'point on waist
                        dpP2.Y = -(dHipDepth - 0.125)

                        ' The reference curve runs from the waist-dart top at (-FWaist, 0) through
                        ' the two hip points and is never drawn. Its length only places P0 halfway
                        ' along it and P1 0.25 before that, so the leg opening leaves the side
                        ' seam higher than in style 1.
                        LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                        LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
                        LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 2) - 0.25, P1)

                        ' The side seam stops at P0, using P1 as its middle point, so the part of
                        ' the reference curve below P0 is left to the leg opening.
                        AddArcBP(FSideWaist, P1, P0)

                        ' The leg arc from P0 takes a middle point 0.25 toward centre front at
                        ' P0's height and ends at the inseam point.
                        dpP1.X = P0.X + 0.25
                        dpP1.Y = P0.Y
                        AddArcBP(P0, dpP1, FInseamPt)
                        ' Only the leg arc from P0 to the inseam counts toward gdFLegLength.
                        gdFLegLength = LENGTHOFARC(P0, dpP1, FInseamPt)

                    Case 1
                        dpP0.X = FWaist   'locate top end of waist dart
                        dpP0.Y = 0

                        dpP1.X = FHip  ' locate hipline
                        dpP1.Y = -(dHipDepth - 0.5)

                        dpP2.X = FHip   'point on waist
                        dpP2.Y = -(dHipDepth - 0.125)

                        ' Mirror of side 0, measured on the positive-X copy of the same reference
                        ' curve.
                        LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                        LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
                        LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 2) - 0.25, P1)

                        AddArcBP(FSideWaist, P1, P0)
                        ' On the mirrored side, moving toward centre front means subtracting 0.25
                        ' from X.
                        dpP1.X = P0.X - 0.25
                        dpP1.Y = P0.Y
                        dpP2.X = -FInseamPt.X
                        dpP2.Y = FInseamPt.Y
                        AddArcBP(P0, dpP1, dpP2)

                End Select

            Case 3
                Select Case (giFBodySide)
                    Case 0
                        dpP1.X = -FHip  ' locate hipline
                        dpP1.Y = -(dHipDepth - 0.5)

                        dpP2.X = -FHip   'point on waist
                        dpP2.Y = -(dHipDepth - 0.125)

                        ' Unlike style 2, the reference curve here starts at FSideWaist itself and
                        ' P0 is only a quarter of its length down, so the leg opening leaves the
                        ' side seam higher still.
                        LegLength = LENGTHOFARC(FSideWaist, dpP1, dpP2)

                        LocatePtArc(FSideWaist, dpP1, dpP2, LegLength / 4, P0)
                        LocatePtArc(FSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)

                        ' Side seam from the side waist to P0, with P1 0.25 before P0 along the
                        ' reference curve as its middle point.
                        AddArcBP(FSideWaist, P1, P0)
                        dpP1.X = P0.X + 0.25
                        dpP1.Y = P0.Y
                        AddArcBP(P0, dpP1, FInseamPt)
                        ' gdFLegLength again counts only the leg arc below P0.
                        gdFLegLength = LENGTHOFARC(P0, dpP1, FInseamPt)

                    Case 1
                        dpP1.X = FHip  ' locate hipline
                        dpP1.Y = -(dHipDepth - 0.5)

                        dpP2.X = FHip   'point on waist
                        dpP2.Y = -(dHipDepth - 0.125)

                        ' Mirrored quarter-length placement on the positive-X side; gdFLegLength
                        ' is not updated for side 1.
                        LegLength = LENGTHOFARC(FSideWaist, dpP1, dpP2)

                        LocatePtArc(FSideWaist, dpP1, dpP2, LegLength / 4, P0)
                        LocatePtArc(FSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)

                        AddArcBP(FSideWaist, P1, P0)
                        dpP1.X = P0.X - 0.25
                        dpP1.Y = P0.Y
                        dpP2.X = -FInseamPt.X
                        dpP2.Y = FInseamPt.Y
                        AddArcBP(P0, dpP1, dpP2)

                End Select

            Case 4
                Select Case (giFBodySide)

                    Case 0
                        dpP0.X = -FWaist   'locate top end of waist dart
                        dpP0.Y = 0

                        dpP1.X = -FHip  ' locate hipline
                        dpP1.Y = -(dHipDepth - 0.5)

                        dpP2.X = -FHip   'point on waist
                        dpP2.Y = -(dHipDepth - 0.125)

                        'draw front side curve with proper distance below hip (gdCrotchDepth - udtSetting.HipDepth)
                        Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)  ' find point on hip line
                        ' dpP1 and dpP2 share X, so both points fall on the vertical through the
                        ' hip, below dpP2 by the distance between crotch depth and hip depth. For
                        ' example gdCrotchDepth 9 and HipDepth 7 put P0 2 below dpP2, and P1 sits
                        ' 0.25 above P0.
                        Locate(dpP2, dpP1, -((gdCrotchDepth - udtSetting.HipDepth) - 0.25), P1)  ' find point on hip line
                        AddArcBP(FSideWaist, P1, P0)

                        ' Leg arc from the lowered start P0, with a middle point 0.25 toward
                        ' centre front, to the inseam point.
                        dpP1.X = P0.X + 0.25
                        dpP1.Y = P0.Y
                        AddArcBP(P0, dpP1, FInseamPt)
                        gdFLegLength = LENGTHOFARC(P0, dpP1, FInseamPt)

                    Case 1
                        dpP0.X = FWaist   'locate top end of waist dart
                        dpP0.Y = 0

                        dpP1.X = FHip  ' locate hipline
                        dpP1.Y = -(dHipDepth - 0.5)

                        dpP2.X = FHip   'point on waist
                        dpP2.Y = -(dHipDepth - 0.125)

                        'draw front side curve with proper distance below hip (gdCrotchDepth - udtSetting.HipDepth)
                        Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)  ' find point on hip line
                        ' Same lowered placement on the positive-X side; the vertical line through
                        ' FHip keeps the offsets purely in Y.
                        Locate(dpP2, dpP1, -((gdCrotchDepth - udtSetting.HipDepth) - 0.25), P1)  ' find point on hip line
                        AddArcBP(FSideWaist, P1, P0)

                        ' Middle point 0.25 toward X = 0, then the arc ends at the mirrored inseam
                        ' point.
                        dpP1.X = P0.X - 0.25
                        dpP1.Y = P0.Y
                        dpP2.X = -FInseamPt.X
                        dpP2.Y = FInseamPt.Y
                        AddArcBP(P0, dpP1, dpP2)

                End Select

            Case 5
                ' Style 5 ignores giFBodySide. The extension length comes from the front hip, so
                ' FHip 9 with gdFCrotch 0.25 gives FCrotchExt 9 * 0.25 - 0.5 = 1.75.
                FCrotchExt = (FHip * gdFCrotch) - 0.5

                ' The double negation leaves X = FCrotchExt - 1.5, e.g. 0.25 for an extension of
                ' 1.75; Y sits 3 below the crotch line, so Crotch 11 gives Inseam (0.25, -14).
                Inseam.X = -(-(FCrotchExt - 1.5))
                Inseam.Y = -(Crotch + 3)
                ' Ss is the leg-opening corner on the crotch line, 0.5 inside the hip line.
                Ss.X = -(FHip - 0.5)
                Ss.Y = -Crotch

                ''draw curve to FSideWaist
                dpP1.X = -FHip
                dpP1.Y = -(dHipDepth - 0.25)
                dpP2.X = -FHip
                dpP2.Y = -dHipDepth
                ' Style 5's side seam ends exactly at dHipDepth, with its middle point 0.25 above.
                AddArcBP(FSideWaist, dpP1, dpP2)

                dpP0.X = -FHip
                dpP0.Y = -dHipDepth
                dpP1.X = Ss.X
                dpP1.Y = Ss.Y
                ' A straight line continues the side seam from the hip down to Ss on the crotch
                ' line.
                AddLineBP(dpP0, dpP1)

                dpP1.X = FCrotchExt
                dpP1.Y = -Crotch
                ' Edge of the extension from Inseam up to its tip at (FCrotchExt, -Crotch).
                AddLineBP(Inseam, dpP1)

                dpP1.X = Ss.X + 0.25
                dpP1.Y = Ss.Y
                AddArcBP(Ss, dpP1, Inseam)
                ' The leg arc joins Ss to Inseam with a middle point 0.25 toward centre front, and
                ' only this arc counts toward gdFLegLength.
                gdFLegLength = LENGTHOFARC(Ss, dpP1, Inseam)

                dpP0.X = 0
                dpP0.Y = 0
                dpP1.X = 0
                dpP1.Y = -(Crotch + FCrotchExt)
                dpP2.X = FCrotchExt
                dpP2.Y = -Crotch
                P0.X = FCrotchExt - 0.25
                P0.Y = -Crotch
                ' The two lines given to FindInt are the centre-front vertical X = 0 and the
                ' horizontal crotch line through (FCrotchExt, -Crotch) and (FCrotchExt - 0.25,
                ' -Crotch), so CrotchInt falls at (0, -Crotch).
                FindInt(dpP0, dpP1, dpP2, P0, CrotchInt)
                ' MidHip is then raised 3. It stays in the module field, and the style-5
                ' centre-front line ends on it here; both princess front subs set it the same way.
                LocateMid(dpP1, CrotchInt, MidHip)
                ' MidHip is the midpoint between (0, -(Crotch + FCrotchExt)) and CrotchInt on
                ' centre front, and MidCrotch is halfway along the crotch line to the extension
                ' tip.
                LocateMid(dpP2, CrotchInt, MidCrotch)
                MidHip.Y = MidHip.Y + 3

                ' With Crotch 11 and FCrotchExt 1.75, MidHip lies at (0, -11.875) before the raise
                ' and (0, -8.875) after it. The arc from there dips through a point 0.25 lower and
                ' ends at the extension tip (1.75, -11).
                dpP0.X = FCrotchExt
                dpP0.Y = -Crotch
                dpP1.X = MidHip.X
                dpP1.Y = MidHip.Y - 0.25
                AddArcBP(MidHip, dpP1, dpP0)

        End Select

        ' Only style 5 acts in this second Select. It closes centre front from the waist to
        ' MidHip, drawing nothing for One Shoulder and Ballerina and starting 2 below the waist
        ' for Cut Out, then leaves before DrawLegStylesCenterFront. Every other style value falls
        ' through to that call.
        Select Case udtStyle.LeotardLegStyle
            Case Is <> 5

            Case Else
                Select Case udtStyleText.UStyle
                    Case "One Shoulder", "Ballerina"

                    Case "Cut Out"
                        dpP0.X = CfWaistPt.X
                        dpP0.Y = CfWaistPt.Y - 2
                        AddLineBP(dpP0, MidHip)
                    Case Else
                        AddLineBP(CfWaistPt, MidHip)
                End Select

                Exit Sub
        End Select

        'call procedure to draw legstyles
        DrawLegStylesCenterFront(CfWaistPt, FCrotchPt, FInseamPt, iLayerNum, LayerColor)

    End Sub

    ''' <summary>
    ''' Back counterpart of FrontPanelLegCut when a crotch panel is used. It raises the back crotch
    ''' point 4, stops the leg line short of the crotch line so the panel can take over, draws the
    ''' crotch seam and centre back, and for body side 0 adds CrotchPanel. Without a panel, or for
    ''' style 5, everything goes to BackLegCut. Centre back is X = -gdBodyWidth; side 0 works toward
    ''' X = 0 and side 1 mirrors about centre back.
    ''' </summary>
    Friend Sub BackPanelLegCut(ByVal BSideWaist As Point2d, ByVal CbWaistPt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        If (udtStyle.CrotchPanel = False Or udtStyle.LeotardLegStyle = 5) Then
            BackLegCut(BSideWaist, CbWaistPt, iLayerNum, LayerColor)
        Else
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, LayerColor)

            GetLeotardLegStylesBackWaistHip(BWaist, BHip)
            Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction
            dHipDepth = (Crotch / 2) - 1

            ' Half the crotch width, measured from centre back toward the side.
            BInseam = (udtSetting.CrotchWidth / 2)

            ' The back crotch point is raised 4 above the crotch line. CrotchPanel extends 4 below
            ' the crotch line at centre, so together with the front's 2.5 the panel takes up the
            ' length removed from both pieces.
            BCrotchPt.X = -gdBodyWidth
            BCrotchPt.Y = -(Crotch - 4)

            Select Case (udtStyle.LeotardLegStyle)

                Case 1
                    Select Case (giBBodySide)
                        Case 0
                            dpP1.X = -(gdBodyWidth - BHip)
                            dpP1.Y = -(dHipDepth - 0.5)
                            dpP2.X = -(gdBodyWidth - BHip)
                            dpP2.Y = -(dHipDepth - 0.125)
                            AddArcBP(BSideWaist, dpP1, dpP2)

                            ' This arc is the full back leg curve as BackLegCut draws it, but here
                            ' it is never drawn. Measuring 5 along it from the inseam end gives
                            ' BInseamPt, and 5.25 gives the new middle point, so the drawn leg arc
                            ' from the hip stops 5 short of the crotch.
                            dpP0.X = -(gdBodyWidth - (BHip - 2.75))
                            dpP0.Y = -(dHipDepth + 2.75)
                            dpP1.X = -(gdBodyWidth - BInseam - 0.25)
                            dpP1.Y = -(Crotch - 0.5)
                            dpP2.X = -(gdBodyWidth - BInseam)
                            dpP2.Y = -(Crotch - 0.25)
                            LocatePtArc(dpP2, dpP1, dpP0, 5, BInseamPt)

                            LocatePtArc(dpP2, dpP1, dpP0, 5.25, dpP1)
                            dpP0.X = -(gdBodyWidth - BHip)
                            dpP0.Y = -(dHipDepth - 0.125)

                            AddArcBP(dpP0, dpP1, BInseamPt)
                            ' gdBLegLength holds the shortened leg arc; CrotchPanel later adds its
                            ' back leg-edge arc.
                            gdBLegLength = LENGTHOFARC(dpP0, dpP1, BInseamPt)

                        Case 1
                            ' Mirrored side: hip points at -(gdBodyWidth + BHip). The inseam point
                            ' is still found on the side-0 geometry and then reflected.
                            dpP1.X = -(gdBodyWidth + BHip)
                            dpP1.Y = -(dHipDepth - 0.5)
                            dpP2.X = dpP1.X
                            dpP2.Y = -(dHipDepth - 0.125)
                            AddArcBP(BSideWaist, dpP1, dpP2)

                            dpP0.X = -(gdBodyWidth - (BHip - 2.75))
                            dpP0.Y = -(dHipDepth + 2.75)
                            dpP1.X = -(gdBodyWidth - BInseam - 0.25)
                            dpP1.Y = -(Crotch - 0.5)
                            dpP2.X = -(gdBodyWidth - BInseam)
                            dpP2.Y = -(Crotch - 0.25)
                            LocatePtArc(dpP2, dpP1, dpP0, 5, BInseamPt)

                            ' Reflects BInseamPt about centre back; with gdBodyWidth 8 and
                            ' BInseamPt.X -5, |BInseamPt.X| is 5 and LBInseamPt.X = -(8 + (8 - 5))
                            ' = -11.
                            LBInseamPt.X = -(gdBodyWidth + (gdBodyWidth - Math.Abs(BInseamPt.X)))
                            LBInseamPt.Y = BInseamPt.Y

                            dpP1.X = LBInseamPt.X - 0.25
                            ' The mirrored leg arc starts at the inseam point, takes a middle
                            ' point 0.25 further out and 0.1 up, and ends at the mirrored hip
                            ' point.
                            dpP1.Y = LBInseamPt.Y + 0.1
                            dpP2.X = -(gdBodyWidth + BHip)
                            dpP2.Y = -(dHipDepth - 0.125)

                            AddArcBP(LBInseamPt, dpP1, dpP2)

                    End Select

                Case 2
                    Select Case (giBBodySide)

                        Case 0
                            dpP0.X = -(gdBodyWidth - BWaist)   'locate top end of waist dart
                            dpP0.Y = 0

                            dpP1.X = -(gdBodyWidth - BHip)  ' locate hipline
                            dpP1.Y = -(dHipDepth - 0.5)

                            dpP2.X = -(gdBodyWidth - BHip)   'point on waist
                            dpP2.Y = -(dHipDepth - 0.125)

                            ' As at the front, the reference curve from the waist-dart top through
                            ' the hip points only places P0 halfway along it and P1 0.25 before.
                            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                            LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
                            LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 2) - 0.25, P1)
                            AddArcBP(BSideWaist, P1, P0)

                            ' LocateMid overwrites P1 with the midpoint between the inseam corner
                            ' on the crotch line and P0. That point serves both as the end of the
                            ' reference inseam arc and as the middle point of the drawn leg arc.
                            dpP0.X = -(gdBodyWidth - BInseam)  ' reset crotch depth
                            dpP0.Y = -Crotch
                            LocateMid(dpP0, P0, P1)
                            dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                            dpP1.Y = -(Crotch - 0.25)
                            dpP2.X = -(gdBodyWidth - BInseam)
                            dpP2.Y = -Crotch
                            ' BInseamPt lies 4.5 along the reference arc from the inseam corner,
                            ' so the drawn arc P0 → P1 → BInseamPt stops short of the crotch line.
                            LocatePtArc(dpP2, dpP1, P1, 4.5, BInseamPt)

                            AddArcBP(P0, P1, BInseamPt)
                            gdBLegLength = LENGTHOFARC(P0, P1, BInseamPt)

                        Case 1
                            dpP0.X = -(gdBodyWidth - BInseam)  ' reset crotch depth
                            dpP0.Y = -Crotch
                            LocateMid(dpP0, P0, P1)

                            dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                            dpP1.Y = -(Crotch - 0.25)
                            dpP2.X = -(gdBodyWidth - BInseam)
                            dpP2.Y = -Crotch
                            LocatePtArc(dpP2, dpP1, P1, 4.5, BInseamPt)

                            ' Mirrored construction on the negative side of centre back: the
                            ' inseam point is found as LBInseamPt there, and BInseamPt is then
                            ' reflected back so the crotch-seam code below can mirror it again.
                            dpP0.X = -(gdBodyWidth + BWaist)   'locate top end of waist dart
                            dpP0.Y = 0

                            dpP1.X = -(gdBodyWidth + BHip)  ' locate hipline
                            dpP1.Y = -(dHipDepth - 0.5)

                            dpP2.X = -(gdBodyWidth + BHip)   'point on waist
                            dpP2.Y = -(dHipDepth - 0.125)

                            LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                            LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
                            LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 2) - 0.25, P1)
                            AddArcBP(BSideWaist, P1, P0)

                            ' Inseam corner on the mirrored side, BInseam further from the side
                            ' seam than centre back.
                            dpP0.X = -(gdBodyWidth + BInseam)  ' reset crotch depth
                            dpP0.Y = -Crotch
                            LocateMid(dpP0, P0, P1)
                            dpP1.X = -(gdBodyWidth + (BInseam + 0.125))
                            dpP1.Y = -(Crotch - 0.25)
                            dpP2.X = -(gdBodyWidth + BInseam)
                            dpP2.Y = -Crotch
                            LocatePtArc(dpP2, dpP1, P1, 4.5, LBInseamPt)

                            AddArcBP(LBInseamPt, P1, P0)
                            ' Reflects LBInseamPt about centre back into the side-0 position;
                            ' gdBodyWidth 8 and LBInseamPt.X -11 give BInseamPt.X = -(8 + (8 -
                            ' 11)) = -5.
                            BInseamPt.X = -(gdBodyWidth + (gdBodyWidth + LBInseamPt.X))
                            BInseamPt.Y = LBInseamPt.Y

                    End Select

                Case 3
                    Select Case (giBBodySide)

                        Case 0
                            dpP0.X = -(gdBodyWidth - BWaist)   'locate top end of waist dart
                            dpP0.Y = 0

                            dpP1.X = -(gdBodyWidth - BHip)  ' locate hipline
                            dpP1.Y = -(dHipDepth - 0.5)

                            dpP2.X = -(gdBodyWidth - BHip)   'point on waist
                            dpP2.Y = -(dHipDepth - 0.125)

                            ' Style 3 measures the reference curve from BSideWaist and places P0 a
                            ' quarter along it, higher than style 2's halfway point; the inseam is
                            ' then shortened by 4.5 in the same way.
                            LegLength = LENGTHOFARC(BSideWaist, dpP1, dpP2)

                            LocatePtArc(BSideWaist, dpP1, dpP2, LegLength / 4, P0)
                            LocatePtArc(BSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)

                            AddArcBP(BSideWaist, P1, P0)

                            dpP0.X = -(gdBodyWidth - BInseam)  ' reset crotch depth
                            dpP0.Y = 0 - Crotch
                            ' P1 becomes the midpoint between the inseam corner and P0, as in
                            ' style 2.
                            LocateMid(dpP0, P0, P1)
                            dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                            dpP1.Y = -(Crotch - 0.25)
                            dpP2.X = -(gdBodyWidth - BInseam)
                            dpP2.Y = -Crotch
                            LocatePtArc(dpP2, dpP1, P1, 4.5, BInseamPt)

                            AddArcBP(P0, P1, BInseamPt)
                            gdBLegLength = LENGTHOFARC(P0, P1, BInseamPt)

                        Case 1
                            dpP0.X = -(gdBodyWidth - BInseam)  ' reset crotch depth
                            dpP0.Y = -Crotch
                            LocateMid(dpP0, P0, P1)
                            dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                            dpP1.Y = -(Crotch - 0.25)
                            dpP2.X = -(gdBodyWidth - BInseam)
                            dpP2.Y = -Crotch
                            LocatePtArc(dpP2, dpP1, P1, 4.5, BInseamPt)

                            dpP0.X = -(gdBodyWidth + BWaist)   'locate top end of waist dart
                            dpP0.Y = 0

                            dpP1.X = -(gdBodyWidth + BHip)  ' locate hipline
                            dpP1.Y = -(dHipDepth - 0.5)

                            dpP2.X = -(gdBodyWidth + BHip)   'point on waist
                            dpP2.Y = -(dHipDepth - 0.125)

                            ' Mirrored quarter-length placement, then LBInseamPt on the mirrored
                            ' side and reflection back into BInseamPt.
                            LegLength = LENGTHOFARC(BSideWaist, dpP1, dpP2)

                            LocatePtArc(BSideWaist, dpP1, dpP2, LegLength / 4, P0)
                            LocatePtArc(BSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)

                            AddArcBP(BSideWaist, P1, P0)

                            dpP0.X = -(gdBodyWidth + BInseam)  ' reset crotch depth
                            dpP0.Y = -Crotch
                            LocateMid(dpP0, P0, P1)
                            dpP1.X = -(gdBodyWidth + (BInseam + 0.125))
                            dpP1.Y = -(Crotch - 0.25)
                            dpP2.X = -(gdBodyWidth + BInseam)
                            dpP2.Y = -Crotch
                            LocatePtArc(dpP2, dpP1, P1, 4.5, LBInseamPt)

                            AddArcBP(LBInseamPt, P1, P0)
                            ' Same reflection about centre back as in style 2.
                            BInseamPt.X = -(gdBodyWidth + (gdBodyWidth + LBInseamPt.X))
                            BInseamPt.Y = LBInseamPt.Y

                    End Select

                Case 4
                    Select Case (giBBodySide)

                        Case 0
                            dpP0.X = -(gdBodyWidth - BWaist)   'locate top end of waist dart
                            dpP0.Y = 0

                            dpP1.X = -(gdBodyWidth - BHip)  ' locate hipline
                            dpP1.Y = -(dHipDepth - 0.5)

                            dpP2.X = -(gdBodyWidth - BHip)   'point on waist
                            dpP2.Y = -(dHipDepth - 0.125)

                            'draw front side curve with proper distance below hip (gdCrotchDepth - udtSetting.HipDepth)
                            Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0) 'find point on hip line
                            ' Points on the vertical below the hip, as in the front style 4: P0 at
                            ' crotch depth minus hip depth below dpP2, P1 0.25 above it.
                            Locate(dpP2, dpP1, -((gdCrotchDepth - udtSetting.HipDepth) - 0.25), P1) 'find point on hip line
                            AddArcBP(BSideWaist, P1, P0)

                            dpP0.X = -(gdBodyWidth - BInseam)  ' reset crotch depth
                            dpP0.Y = -Crotch
                            ' BInseamPt becomes the midpoint between the inseam corner on the
                            ' crotch line and P0, so the leg line is one arc from there up to P0.
                            LocateMid(dpP0, P0, BInseamPt)

                            dpP1.X = P0.X - 0.25
                            dpP1.Y = P0.Y - 0.25
                            ' The arc's middle point is 0.25 in from P0 and 0.25 below it.
                            AddArcBP(BInseamPt, dpP1, P0)
                            gdBLegLength = LENGTHOFARC(BInseamPt, dpP1, P0)

                        Case 1
                            dpP0.X = -(gdBodyWidth - BInseam)  ' reset crotch depth
                            dpP0.Y = -Crotch
                            LocateMid(dpP0, P0, BInseamPt)

                            dpP0.X = -(gdBodyWidth + BWaist)   'locate top end of waist dart
                            dpP0.Y = 0

                            dpP1.X = -(gdBodyWidth + BHip)  ' locate hipline
                            dpP1.Y = -(dHipDepth - 0.5)

                            dpP2.X = -(gdBodyWidth + BHip)   'point on waist
                            dpP2.Y = -(dHipDepth - 0.125)

                            'draw front side curve with proper distance below hip (gdCrotchDepth - udtSetting.HipDepth)
                            Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)  'find point on hip line
                            Locate(dpP2, dpP1, -((gdCrotchDepth - udtSetting.HipDepth) - 0.25), P1)  'find point on hip line
                            AddArcBP(BSideWaist, P1, P0)

                            dpP0.X = -(gdBodyWidth + BInseam)  ' reset crotch depth
                            dpP0.Y = -Crotch
                            ' Mirrored inseam point is the midpoint between the mirrored corner
                            ' and P0, then reflected back into BInseamPt below.
                            LocateMid(dpP0, P0, LBInseamPt)

                            dpP1.X = P0.X + 0.25
                            dpP1.Y = P0.Y - 0.25
                            AddArcBP(LBInseamPt, dpP1, P0)
                            BInseamPt.X = -(gdBodyWidth + (gdBodyWidth + LBInseamPt.X))
                            BInseamPt.Y = LBInseamPt.Y

                    End Select

            End Select

            ' Crotch seam between the raised crotch point and the inseam point. Side 1 rebuilds
            ' LBInseamPt from BInseamPt and arcs toward BCrotchPt; side 0 arcs the other way and
            ' stores BCrotchLength, which CrotchPanel uses to size the panel's back seam.
            Select Case giBBodySide
                Case 1
                    LBInseamPt.X = -(gdBodyWidth + (gdBodyWidth - Math.Abs(BInseamPt.X)))
                    LBInseamPt.Y = BInseamPt.Y
                    ' Middle point 0.25 further from the body than the crotch point, mirroring the
                    ' side-0 offset.
                    BMidCrotchPt.X = BCrotchPt.X - 0.25
                    BMidCrotchPt.Y = BCrotchPt.Y

                    AddArcBP(LBInseamPt, BMidCrotchPt, BCrotchPt)

                Case Else
                    BMidCrotchPt.X = BCrotchPt.X + 0.25
                    BMidCrotchPt.Y = BCrotchPt.Y

                    AddArcBP(BCrotchPt, BMidCrotchPt, BInseamPt)
                    BCrotchLength = LENGTHOFARC(BCrotchPt, BMidCrotchPt, BInseamPt)

            End Select

            'call procedure to draw legstyles
            DrawLegStylesCenterBack(CbWaistPt, BCrotchPt, BInseamPt, iLayerNum, LayerColor)

            ' CrotchPanel runs only for body side 0, the branch that set BCrotchLength above, and
            ' not for the "Little Boy" leg style; it also reads Crotch and FInseamPt left by the
            ' front sub.
            If udtStyle.CrotchPanel = True And giBBodySide = 0 And udtStyleText.LeotardLegStyle <> "Little Boy" Then
                CrotchPanel()
            End If
        End If

    End Sub


    ''' <summary>
    ''' Draws the back leg opening without a crotch panel: the crotch point stays on the crotch line
    ''' at centre back and the inseam point is half the crotch width toward the side. Styles 1–4
    ''' draw a straight crotch line, then the leg curve down to the inseam; style 5 draws a back
    ''' crotch extension built from the module's front and back hip values. Unless the leg style
    ''' text is "Little Boy", DrawLegStylesCenterBack then draws centre back.
    ''' </summary>
    Friend Sub BackLegCut(ByVal BSideWaist As Point2d, ByVal CbWaistPt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetLeotardLegStylesBackWaistHip(BWaist, BHip)
        Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction
        dHipDepth = (Crotch / 2) - 1

        BInseam = (udtSetting.CrotchWidth / 2)
        ' With gdBodyWidth 8, CrotchWidth 3 and Crotch 11, BCrotchPt is (-8, -11) and BInseamPt
        ' (-6.5, -11).
        BCrotchPt.X = -gdBodyWidth
        BCrotchPt.Y = -Crotch

        BInseamPt.X = -(gdBodyWidth - BInseam)
        BInseamPt.Y = -Crotch

        If udtStyle.LeotardLegStyle <> 5 Then
            'only draw inseam here if legstyle = maillot
            Select Case giBBodySide
                ' Side 1 moves the inseam point across centre back to -(gdBodyWidth + BInseam);
                ' only side 0 records BCrotchLength.
                Case 1
                    BInseamPt.X = -(gdBodyWidth + BInseam)
                    AddLineBP(BCrotchPt, BInseamPt)
                Case Else
                    AddLineBP(BCrotchPt, BInseamPt)
                    BCrotchLength = LINELENGTH(BCrotchPt, BInseamPt)

            End Select
        End If

        Select Case (udtStyle.LeotardLegStyle)

            Case 1
                Select Case (giBBodySide)
                    Case 0
                        dpP1.X = -(gdBodyWidth - BHip)
                        dpP1.Y = -(dHipDepth - 0.5)
                        dpP2.X = -(gdBodyWidth - BHip)
                        dpP2.Y = -(dHipDepth - 0.125)
                        AddArcBP(BSideWaist, dpP1, dpP2)

                        ' The leg opening is two arcs meeting at a point 2.75 in from the hip line
                        ' and 2.75 below dHipDepth, followed by a 0.25 vertical drop to the crotch
                        ' line.
                        dpP0.X = -(gdBodyWidth - BHip)
                        dpP0.Y = -(dHipDepth - 0.125)
                        dpP1.X = -(gdBodyWidth - (BHip - 1.75))
                        dpP1.Y = -(dHipDepth + 2.25)
                        dpP2.X = -(gdBodyWidth - (BHip - 2.75))
                        dpP2.Y = -(dHipDepth + 2.75)
                        AddArcBP(dpP0, dpP1, dpP2)
                        LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                        ' Second arc from that meeting point toward the inseam, with a middle
                        ' point 0.25 past the inseam X and 0.5 above the crotch line, ending 0.25
                        ' above the inseam corner.
                        dpP0.X = -(gdBodyWidth - (BHip - 2.75))
                        dpP0.Y = -(dHipDepth + 2.75)
                        dpP1.X = -(gdBodyWidth - BInseam - 0.25)
                        dpP1.Y = -(Crotch - 0.5)
                        dpP2.X = -(gdBodyWidth - BInseam)
                        dpP2.Y = -(Crotch - 0.25)
                        AddArcBP(dpP0, dpP1, dpP2)

                        TempLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                        dpP0.X = -(gdBodyWidth - BInseam)
                        dpP0.Y = -Crotch
                        dpP1.X = -(gdBodyWidth - BInseam)
                        dpP1.Y = -(Crotch - 0.25)
                        ' Closes the last 0.25 straight down to the crotch line, so the leg line
                        ' meets the crotch line square.
                        AddLineBP(dpP0, dpP1)

                        ' Total leg length is both arcs plus the 0.25 vertical drop.
                        gdBLegLength = LegLength + TempLegLength + 0.25

                    Case 1
                        dpP1.X = -(gdBodyWidth + BHip)
                        dpP1.Y = -(dHipDepth - 0.5)
                        dpP2.X = dpP1.X
                        dpP2.Y = -(dHipDepth - 0.125)
                        AddArcBP(BSideWaist, dpP1, dpP2)

                        ' Mirrored two-arc construction on the far side of centre back;
                        ' gdBLegLength is not set for side 1.
                        dpP0.X = -(gdBodyWidth + BHip)
                        dpP0.Y = -(dHipDepth - 0.125)
                        dpP1.X = -(gdBodyWidth + (BHip - 2))
                        dpP1.Y = -(dHipDepth + 2.25)
                        dpP2.X = -(gdBodyWidth + (BHip - 2.75))
                        dpP2.Y = -(dHipDepth + 2.75)
                        AddArcBP(dpP0, dpP1, dpP2)
                        LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                        dpP0.X = -(gdBodyWidth + (BHip - 2.75))
                        dpP0.Y = -(dHipDepth + 2.75)
                        dpP1.X = -(gdBodyWidth + BInseam + 0.25)
                        dpP1.Y = -(Crotch - 0.5)
                        dpP2.X = -(gdBodyWidth + BInseam)
                        dpP2.Y = -(Crotch - 0.25)
                        AddArcBP(dpP0, dpP1, dpP2)

                        TempLegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                        dpP0.X = -(gdBodyWidth + BInseam)
                        dpP0.Y = -Crotch
                        dpP1.X = -(gdBodyWidth + BInseam)
                        dpP1.Y = -(Crotch - 0.25)
                        AddLineBP(dpP0, dpP1)

                End Select

            Case 2
                Select Case (giBBodySide)
                    Case 0
                        dpP1.X = -(gdBodyWidth - BHip)
                        dpP1.Y = -(dHipDepth - 0.5)
                        dpP2.X = -(gdBodyWidth - BHip)
                        dpP2.Y = -(dHipDepth - 0.125)
                        ' The back measures the reference curve from BSideWaist, not from the dart
                        ' top as the front style 2 does; P0 sits halfway along and P1 0.25 before.
                        LegLength = LENGTHOFARC(BSideWaist, dpP1, dpP2)

                        LocatePtArc(BSideWaist, dpP1, dpP2, LegLength / 2, P0)
                        LocatePtArc(BSideWaist, dpP1, dpP2, (LegLength / 2) - 0.25, P1)
                        AddArcBP(BSideWaist, P1, P0)

                        dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                        dpP1.Y = -(Crotch - 0.25)
                        dpP2.X = -(gdBodyWidth - BInseam)
                        dpP2.Y = -Crotch
                        ' The leg arc runs from P0 to the inseam corner on the crotch line, with a
                        ' middle point 0.125 toward the side and 0.25 above.
                        AddArcBP(P0, dpP1, dpP2)
                        gdBLegLength = LENGTHOFARC(P0, dpP1, dpP2)

                    Case 1
                        dpP1.X = -(gdBodyWidth + BHip)
                        dpP1.Y = -(dHipDepth - 0.5)
                        dpP2.X = -(gdBodyWidth + BHip)
                        dpP2.Y = -(dHipDepth - 0.125)
                        LegLength = LENGTHOFARC(BSideWaist, dpP1, dpP2)

                        LocatePtArc(BSideWaist, dpP1, dpP2, LegLength / 2, P0)
                        LocatePtArc(BSideWaist, dpP1, dpP2, (LegLength / 2) - 0.25, P1)
                        AddArcBP(BSideWaist, P1, P0)

                        dpP1.X = -(gdBodyWidth + BInseam + 0.125)
                        dpP1.Y = -(Crotch - 0.25)
                        dpP2.X = -(gdBodyWidth + BInseam)
                        dpP2.Y = -Crotch
                        ' Mirrored leg arc ending at the inseam corner across centre back.
                        AddArcBP(P0, dpP1, dpP2)

                End Select

            Case 3
                Select Case (giBBodySide)
                    Case 0
                        dpP0.X = -(gdBodyWidth - BWaist)   'locate top end of waist dart
                        dpP0.Y = 0

                        dpP1.X = -(gdBodyWidth - BHip)  ' locate hipline
                        dpP1.Y = -(dHipDepth - 0.5)

                        dpP2.X = -(gdBodyWidth - BHip)   'point on waist
                        dpP2.Y = -(dHipDepth - 0.125)

                        ' Quarter-length placement from BSideWaist gives a higher leg start than
                        ' style 2.
                        LegLength = LENGTHOFARC(BSideWaist, dpP1, dpP2)

                        LocatePtArc(BSideWaist, dpP1, dpP2, LegLength / 4, P0)
                        LocatePtArc(BSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)

                        AddArcBP(BSideWaist, P1, P0)

                        dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                        dpP1.Y = -(Crotch - 0.25)
                        dpP2.X = -(gdBodyWidth - BInseam)
                        dpP2.Y = -Crotch
                        ' Same leg arc to the inseam corner as style 2, only starting higher.
                        AddArcBP(P0, dpP1, dpP2)
                        gdBLegLength = LENGTHOFARC(P0, dpP1, dpP2)

                    Case 1
                        dpP0.X = -(gdBodyWidth + BWaist)   'locate top end of waist dart
                        dpP0.Y = 0

                        dpP1.X = -(gdBodyWidth + BHip)  ' locate hipline
                        dpP1.Y = -(dHipDepth - 0.5)

                        dpP2.X = -(gdBodyWidth + BHip)   'point on waist
                        dpP2.Y = -(dHipDepth - 0.125)

                        LegLength = LENGTHOFARC(BSideWaist, dpP1, dpP2)

                        LocatePtArc(BSideWaist, dpP1, dpP2, LegLength / 4, P0)
                        LocatePtArc(BSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)
                        AddArcBP(BSideWaist, P1, P0)

                        dpP1.X = -(gdBodyWidth + BInseam + 0.125)
                        dpP1.Y = -(Crotch - 0.25)
                        dpP2.X = -(gdBodyWidth + BInseam)
                        dpP2.Y = -Crotch
                        AddArcBP(P0, dpP1, dpP2)

                End Select

            Case 4
                Select Case (giBBodySide)
                    Case 0
                        dpP0.X = -(gdBodyWidth - BWaist)   'locate top end of waist dart
                        dpP0.Y = 0

                        dpP1.X = -(gdBodyWidth - BHip)  ' locate hipline
                        dpP1.Y = -(dHipDepth - 0.5)

                        dpP2.X = -(gdBodyWidth - BHip)   'point on waist
                        dpP2.Y = -(dHipDepth - 0.125)

                        'draw front side curve with proper distance below hip (gdCrotchDepth - udtSetting.HipDepth)
                        Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
                        Locate(dpP2, dpP1, -((gdCrotchDepth - udtSetting.HipDepth) - 0.25), P1)
                        AddArcBP(BSideWaist, P1, P0)

                        ' P1 is reset to the midpoint between the inseam corner and P0, and the
                        ' leg line is drawn as two arcs meeting there.
                        dpP0.X = -(gdBodyWidth - BInseam)
                        dpP0.Y = -Crotch
                        LocateMid(dpP0, P0, P1)

                        dpP1.X = P0.X - 0.25
                        dpP1.Y = P0.Y - 0.25
                        ' First arc P1 → P0 with a middle point 0.25 in from P0 and 0.25 below it.
                        AddArcBP(P1, dpP1, P0)
                        TempLegLength = LENGTHOFARC(P1, dpP1, P0)

                        dpP1.X = -(gdBodyWidth - (BInseam + 0.25))
                        dpP1.Y = -(Crotch - 0.25)
                        dpP2.X = -(gdBodyWidth - BInseam)
                        dpP2.Y = -Crotch
                        AddArcBP(P1, dpP1, dpP2)
                        LegLength = LENGTHOFARC(P1, dpP1, dpP2)
                        ' gdBLegLength is the sum of the upper arc and the arc from P1 to the
                        ' inseam corner.
                        gdBLegLength = LegLength + TempLegLength

                    Case 1
                        dpP0.X = -(gdBodyWidth + BWaist)   'locate top end of waist dart
                        dpP0.Y = 0

                        dpP1.X = -(gdBodyWidth + BHip)  ' locate hipline
                        dpP1.Y = -(dHipDepth - 0.5)

                        dpP2.X = -(gdBodyWidth + BHip)   'point on waist
                        dpP2.Y = -(dHipDepth - 0.125)

                        'draw front side curve with proper distance below hip (gdCrotchDepth - udtSetting.HipDepth)
                        Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
                        Locate(dpP2, dpP1, -((gdCrotchDepth - udtSetting.HipDepth) - 0.25), P1)
                        AddArcBP(BSideWaist, P1, P0)

                        dpP0.X = -(gdBodyWidth + BInseam)
                        dpP0.Y = -Crotch
                        ' Mirrored midpoint and two arcs; the middle point moves 0.25 toward
                        ' centre back's far side.
                        LocateMid(dpP0, P0, P1)

                        dpP1.X = P0.X + 0.25
                        dpP1.Y = P0.Y - 0.25
                        AddArcBP(P1, dpP1, P0)

                        dpP1.X = -(gdBodyWidth + (BInseam + 0.25))
                        dpP1.Y = -(Crotch - 0.25)
                        dpP2.X = -(gdBodyWidth + BInseam)
                        dpP2.Y = -Crotch
                        AddArcBP(P1, dpP1, dpP2)

                End Select

            Case 5
                ' BackLegCut never sets FHip, so this uses the value left by the last front call.
                ' The back extension scales the back hip instead, e.g. BHip 10 with gdBCrotch 0.3
                ' gives BCrotchExt 3.
                FCrotchExt = FHip * gdFCrotch - 0.5
                BCrotchExt = BHip * gdBCrotch
                BGrain = (FHip + (FHip * gdFCrotch)) / 2

                ' The inseam end lies beyond centre back by BCrotchExt - 1.5 and 3 below the
                ' crotch line; gdBodyWidth 12, BCrotchExt 3 and Crotch 11 give (-13.5, -14).
                Inseam.X = -(gdBodyWidth + (BCrotchExt - 1.5))
                Inseam.Y = -(Crotch + 3)

                ' Ss is the leg-opening corner on the crotch line, 0.5 from the side line toward
                ' centre back.
                Ss.X = -(gdBodyWidth - BHip + 0.5)
                Ss.Y = -Crotch

                ''draw backside curve
                dpP1.X = -(gdBodyWidth - BHip)
                dpP1.Y = -(dHipDepth - 0.25)
                dpP2.X = -(gdBodyWidth - BHip)
                dpP2.Y = -dHipDepth
                AddArcBP(BSideWaist, dpP1, dpP2)

                'draw line to ss
                dpP0.X = -(gdBodyWidth - BHip)
                dpP0.Y = -dHipDepth
                AddLineBP(dpP0, Ss)

                ' draw line on bcrotchpt to ss extension
                BCrotchPt.X = -(gdBodyWidth + BCrotchExt)
                BCrotchPt.Y = -Crotch
                AddLineBP(BCrotchPt, Inseam)

                dpP1.X = Ss.X - 0.5
                dpP1.Y = Ss.Y
                AddArcBP(Inseam, dpP1, Ss)
                ' gdBLegLength is this one leg arc from Inseam to Ss, whose middle point sits 0.5
                ' toward centre back from Ss.
                gdBLegLength = LENGTHOFARC(Inseam, dpP1, Ss)

                dpP1.X = BCrotchPt.X + 0.25
                dpP1.Y = BCrotchPt.Y
                dpP2.X = -gdBodyWidth
                dpP2.Y = -dHipDepth
                P0.X = -gdBodyWidth
                P0.Y = -(dHipDepth - 0.25)
                ' The lines given to FindInt are the horizontal crotch line through BCrotchPt and
                ' the centre-back vertical X = -gdBodyWidth, so CrotchInt falls at (-gdBodyWidth,
                ' -Crotch).
                FindInt(BCrotchPt, dpP1, dpP2, P0, CrotchInt)

                LocateMid(BCrotchPt, CrotchInt, MidCrotch)
                LocateMid(dpP2, CrotchInt, MidHip)
                ' MidCrotch starts halfway along the extension and is pushed a further third of
                ' the extension outward. With gdBodyWidth 12 and BCrotchExt 3 its X goes from
                ' -13.5 to -14.5, while MidHip, the midpoint of the hip point and CrotchInt, lands
                ' at Y -7.75 for dHipDepth 4.5 and Crotch 11.
                MidCrotch.X = MidCrotch.X + ((BCrotchPt.X - CrotchInt.X) / 3)

                P1.X = MidCrotch.X + 0.25
                P1.Y = MidCrotch.Y
                ' The curve from MidCrotch to MidHip uses a middle point 0.25 toward the body;
                ' then the extension edge and centre back are joined to it with straight lines.
                AddArcBP(MidCrotch, P1, MidHip)

                AddLineBP(BCrotchPt, MidCrotch)
                AddLineBP(CbWaistPt, MidHip)

        End Select

        If udtStyleText.LeotardLegStyle <> "Little Boy" Then
            'call procedure to draw legstyles
            DrawLegStylesCenterBack(CbWaistPt, BCrotchPt, BInseamPt, iLayerNum, LayerColor)
        End If
    End Sub

    ''' <summary>
    ''' Front leg cut for princess-seamed garments. Without a crotch panel it defers to
    ''' FrontPrincessLegCut; with one, each style's leg line is split where the vertical through the
    ''' side dart point meets it. The outer leg part, side seam and outer dart leg go on the
    ''' side-front layer and the inner leg part and inner dart leg on the front layer, followed by
    ''' the crotch seam and centre front. Component flag 5 picks the piY layer pair and a zero dart
    ''' width.
    ''' </summary>
    Friend Sub FrontPanelPrincessLegCut(ByVal FSideWaist As Point2d, ByVal CfWaistPt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        If udtStyle.CrotchPanel = False Then
            FrontPrincessLegCut(FSideWaist, CfWaistPt, iLayerNum, LayerColor)
        Else
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, LayerColor)

            GetLeotardLegStylesFrontWaistHip(FWaist, FHip)
            Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction
            dHipDepth = (Crotch / 2) - 1
            ' FInseam is assigned but the leg lines below are built from FInseamPt.
            FInseam = (udtSetting.CrotchWidth / 2)

            ' Raised crotch point as in FrontPanelLegCut, but the inseam point is only 0.5 beyond
            ' half the crotch width, 0.25 below the crotch point.
            FCrotchPt.X = 0
            FCrotchPt.Y = -(Crotch - 2.5)
            FInseamPt.X = -(udtSetting.CrotchWidth / 2 + 0.5)
            FInseamPt.Y = -(Crotch - 2.25)

            ' LDart1 is pinned to the side waist height and RDart1 to the centre-front waist
            ' height, so each dart leg starts on its own waist point.
            GetFrontDartPoint(RDart1, LDart1)
            RDart1.Y = CfWaistPt.Y
            LDart1.Y = FSideWaist.Y

            Select Case (giComponentFlag)
                Case 5
                    'APP
                    gActiveCAD.SetLayer(-1, piYSFront)
                    gActiveCAD.SetColor(-1, colYSFront)
                    FWDart = 0.0
                Case Else
                    gActiveCAD.SetLayer(-1, piUSFront)
                    gActiveCAD.SetColor(-1, colUSFront)
                    'Calculate the new dart location
                    FWDart = GetFrontDartWidth(FWaist, FHip) / 2
            End Select

            Select Case (udtStyle.LeotardLegStyle)

                Case 1
                    dpP1.X = -FHip
                    dpP1.Y = -(dHipDepth - 0.5)
                    dpP2.X = -FHip
                    dpP2.Y = -(dHipDepth - 0.125)
                    AddArcBP(FSideWaist, dpP1, dpP2)

                    dpP0.X = -FHip
                    dpP0.Y = -(dHipDepth - 0.125)
                    dpP1.X = -(FHip - 0.25)
                    dpP1.Y = dpP0.Y
                    ' P0 lies straight below LDart1, 1 below the front crotch point, so LDart1–P0
                    ' is a vertical through the dart. FindArcInt crosses it with the full leg arc
                    ' from the hip to FInseamPt, giving the split point Int1.
                    P0.X = LDart1.X
                    P0.Y = FCrotchPt.Y - 1

                    FindArcInt(LDart1, P0, dpP0, dpP1, FInseamPt, Int1, Int2, lReturnVal)

                    dpP0.X = -FHip
                    dpP0.Y = -(dHipDepth - 0.125)
                    Locate(dpP0, Int1, 0.25, dpP1)
                    dpP1.X = -(FHip - 0.25)
                    dpP1.Y = dpP0.Y
                    ' Outer leg arc from the hip point to Int1 on the side-front layer, its length
                    ' kept in LegLength for the total below.
                    AddArcBP(dpP0, dpP1, Int1)
                    LegLength = LENGTHOFARC(dpP0, dpP1, Int1)

                    ' Outer dart leg from FWDart outside LDart1 at the waist down to Int1, so the
                    ' dart closes on the leg line.
                    dpP0.X = LDart1.X - FWDart
                    dpP0.Y = LDart1.Y
                    AddLineBP(dpP0, Int1)

                    Select Case (giComponentFlag)
                        Case 5
                            gActiveCAD.SetLayer(-1, piYFront)
                            gActiveCAD.SetColor(-1, colYFront)
                        Case Else
                            gActiveCAD.SetLayer(-1, piUFront)
                            gActiveCAD.SetColor(-1, colUFront)

                    End Select

                    ' Inner dart leg on the front layer, from FWDart beyond RDart1 to the same
                    ' Int1.
                    dpP0.X = RDart1.X + FWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)
                    dpP0.X = -FHip
                    dpP0.Y = -(dHipDepth - 0.125)
                    dpP1.X = -(FHip - 0.25)
                    dpP1.Y = dpP0.Y

                    ' The inner leg arc's middle point is 0.25 along the full leg arc from
                    ' FInseamPt; gdFLegLength sums the inner and outer parts.
                    LocatePtArc(FInseamPt, dpP1, dpP0, 0.25, dpP1)
                    AddArcBP(FInseamPt, dpP1, Int1)
                    gdFLegLength = LENGTHOFARC(FInseamPt, dpP1, Int1) + LegLength

                Case 2

                    dpP0.X = -FWaist   'locate top end of waist dart
                    dpP0.Y = 0

                    dpP1.X = -FHip  ' locate hipline
                    dpP1.Y = -(dHipDepth - 0.5)

                    dpP2.X = -FHip   'point on waist
                    dpP2.Y = -(dHipDepth - 0.125)

                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                    ' The leg start is held in P3 here because P0 is reused for the lower end of
                    ' the dart vertical; P3 is halfway along the waist-dart-to-hip curve and P1
                    ' 0.25 before it.
                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P3)
                    LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 2) - 0.25, P1)

                    AddArcBP(FSideWaist, P1, P3)
                    dpP1.X = P3.X + 0.25
                    dpP1.Y = P3.Y
                    P0.X = LDart1.X
                    P0.Y = FCrotchPt.Y - 1

                    ' The split point Int1 is where the dart vertical crosses the leg arc from P3
                    ' to the inseam point.
                    FindArcInt(LDart1, P0, P3, dpP1, FInseamPt, Int1, Int2, lReturnVal)

                    dpP1.X = P3.X + 0.25
                    dpP1.Y = P3.Y
                    AddArcBP(P3, dpP1, Int1)
                    ' Outer part P3 → Int1 on the side-front layer; its length is added to the
                    ' inner part below.
                    LegLength = LENGTHOFARC(P3, dpP1, Int1)

                    dpP0.X = LDart1.X - FWDart
                    dpP0.Y = LDart1.Y
                    AddLineBP(dpP0, Int1)

                    Select Case giComponentFlag
                        Case 5
                            gActiveCAD.SetLayer(-1, piYFront)
                            gActiveCAD.SetColor(-1, colYFront)
                        Case Else
                            gActiveCAD.SetLayer(-1, piUFront)
                            gActiveCAD.SetColor(-1, colUFront)
                    End Select

                    dpP1.X = P3.X + 0.25
                    dpP1.Y = P3.Y
                    ' Inner part from FInseamPt to Int1, its middle point 0.25 along the leg arc
                    ' from the inseam end.
                    LocatePtArc(FInseamPt, dpP1, P3, 0.25, dpP1)
                    AddArcBP(FInseamPt, dpP1, Int1)
                    gdFLegLength = LENGTHOFARC(FInseamPt, dpP1, Int1) + LegLength

                    dpP0.X = RDart1.X + FWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)

                Case 3
                    dpP1.X = -FHip  ' locate hipline
                    dpP1.Y = -(dHipDepth - 0.5)

                    dpP2.X = -FHip   'point on waist
                    dpP2.Y = -(dHipDepth - 0.125)

                    LegLength = LENGTHOFARC(FSideWaist, dpP1, dpP2)

                    ' Quarter-length leg start from FSideWaist, held in P3 for the same reason as
                    ' in style 2.
                    LocatePtArc(FSideWaist, dpP1, dpP2, LegLength / 4, P3)
                    LocatePtArc(FSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)

                    AddArcBP(FSideWaist, P1, P3)

                    dpP1.X = P3.X + 0.25
                    dpP1.Y = P3.Y
                    P0.X = LDart1.X
                    P0.Y = FCrotchPt.Y - 1

                    ' Int1 is where the dart vertical meets the leg arc from the higher start P3.
                    FindArcInt(LDart1, P0, P3, dpP1, FInseamPt, Int1, Int2, lReturnVal)

                    dpP1.X = P3.X + 0.25
                    dpP1.Y = P3.Y
                    AddArcBP(P3, dpP1, Int1)
                    LegLength = LENGTHOFARC(P3, dpP1, Int1)

                    dpP0.X = LDart1.X - FWDart
                    dpP0.Y = LDart1.Y
                    AddLineBP(dpP0, Int1)

                    Select Case giComponentFlag
                        Case 5
                            gActiveCAD.SetLayer(-1, piYFront)
                            gActiveCAD.SetColor(-1, colYFront)
                        Case Else
                            gActiveCAD.SetLayer(-1, piUFront)
                            gActiveCAD.SetColor(-1, colUFront)
                    End Select

                    dpP1.X = P3.X + 0.25
                    dpP1.Y = P3.Y
                    LocatePtArc(FInseamPt, dpP1, P3, 0.25, dpP1)
                    AddArcBP(FInseamPt, dpP1, Int1)
                    ' Total front leg length is the inner arc plus the outer arc kept in
                    ' LegLength.
                    gdFLegLength = LENGTHOFARC(FInseamPt, dpP1, Int1) + LegLength

                    dpP0.X = RDart1.X + FWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)

                Case 4
                    dpP1.X = -FHip
                    dpP1.Y = -(dHipDepth - 0.5)

                    dpP2.X = -FHip   'point on waist
                    dpP2.Y = -(dHipDepth - 0.125)

                    'draw front side curve with proper distance below hip (gdCrotchDepth - udtSetting.HipDepth)
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P3) ' find point on hip line
                    ' Leg start below the hip on the vertical through it, as in FrontPanelLegCut
                    ' style 4, stored in P3.
                    Locate(dpP2, dpP1, -((gdCrotchDepth - udtSetting.HipDepth) - 0.25), P1)  ' find point on hip line
                    AddArcBP(FSideWaist, P1, P3)

                    dpP1.X = P3.X + 0.25
                    dpP1.Y = P3.Y
                    P0.X = LDart1.X
                    P0.Y = FCrotchPt.Y - 1


                    ' Int1 splits the lowered leg arc at the dart vertical.
                    FindArcInt(LDart1, P0, P3, dpP1, FInseamPt, Int1, Int2, lReturnVal)


                    dpP1.X = P3.X + 0.25
                    dpP1.Y = P3.Y
                    AddArcBP(P3, dpP1, Int1)
                    LegLength = LENGTHOFARC(P3, dpP1, Int1)

                    dpP0.X = LDart1.X - FWDart
                    dpP0.Y = LDart1.Y
                    AddLineBP(dpP0, Int1)

                    Select Case giComponentFlag
                        Case 5
                            gActiveCAD.SetLayer(-1, piYFront)
                            gActiveCAD.SetColor(-1, colYFront)
                        Case Else
                            gActiveCAD.SetLayer(-1, piUFront)
                            gActiveCAD.SetColor(-1, colUFront)
                    End Select

                    dpP1.X = P3.X + 0.25
                    dpP1.Y = P3.Y
                    LocatePtArc(FInseamPt, dpP1, P3, 0.25, dpP1)
                    AddArcBP(FInseamPt, dpP1, Int1)
                    ' gdFLegLength again sums the two parts of the split leg line.
                    gdFLegLength = LENGTHOFARC(FInseamPt, dpP1, Int1) + LegLength

                    dpP0.X = RDart1.X + FWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)

            End Select

            dpP1.X = -0.25
            dpP1.Y = -(Crotch - 2.5)

            ' Crotch seam from the raised crotch point, bowing 0.25 toward the side, to FInseamPt.
            ' It lands on whichever layer the style branch left active, which is the front layer
            ' after styles 1–4.
            AddArcBP(FCrotchPt, dpP1, FInseamPt)

            ' Centre front and the crotch seam in DrawLegStylesCenterFront belong to the front
            ' layer, so it is made active again before them.
            Select Case giComponentFlag
                Case 5
                    gActiveCAD.SetLayer(-1, piYFront)
                    gActiveCAD.SetColor(-1, colYFront)
                Case Else
                    gActiveCAD.SetLayer(-1, piUFront)
                    gActiveCAD.SetColor(-1, colUFront)
            End Select

            ' As in FrontPanelLegCut, style 5 draws only a centre-front line to MidHip and exits
            ' early. MidHip is set here as FrontPanelLegCut sets it for style 5: on centre front,
            ' half the crotch extension below crotch depth, raised 3.
            Select Case udtStyle.LeotardLegStyle
                Case Is <> 5
                    'LEOTARD 1 (false) Render everything in all other styles, (true) include only line for APP style 5
                Case Else
                    MidHip.X = 0
                    MidHip.Y = -(Crotch + ((FHip * gdFCrotch) - 0.5) / 2) + 3
                    Select Case udtStyleText.UStyle
                        Case "One Shoulder", "Ballerina"

                        Case "Cut Out"
                            dpP0.X = CfWaistPt.X
                            dpP0.Y = CfWaistPt.Y - 2
                            AddLineBP(dpP0, MidHip)
                        Case Else
                            AddLineBP(CfWaistPt, MidHip)
                    End Select

                    Exit Sub
            End Select

            'call procedure to draw legstyles
            DrawLegStylesCenterFront(CfWaistPt, FCrotchPt, FInseamPt, iLayerNum, LayerColor)

        End If

    End Sub


    ''' <summary>
    ''' Back princess leg cut with a crotch panel; without one it defers to BackPrincessLegCut. The
    ''' back crotch point is raised 4 as in BackPanelLegCut, and the vertical through RDart1 either
    ''' splits the crotch seam (styles 1 and 4) or ends the leg arc (styles 2 and 3), giving the
    ''' side-back and back layers their parts. It then stores BCrotchLength, draws centre back for
    ''' garment type 12, runs DrawLegStylesCenterBack and, for body side 0, CrotchPanel.
    ''' </summary>
    Friend Sub BackPanelPrincessLegCut(ByVal BSideWaist As Point2d, ByVal CbWaistPt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        If (udtStyle.CrotchPanel = False) Then
            BackPrincessLegCut(BSideWaist, CbWaistPt, iLayerNum, LayerColor)
        Else
            gActiveCAD.SetLayer(-1, iLayerNum)
            gActiveCAD.SetColor(-1, LayerColor)

            GetLeotardLegStylesBackWaistHip(BWaist, BHip)
            Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction
            dHipDepth = (Crotch / 2) - 1

            BInseam = (udtSetting.CrotchWidth / 2)
            BCrotchPt.X = -gdBodyWidth
            BCrotchPt.Y = -(Crotch - 4)

            ' With a centre-back indent, BCrotchPt is placed 4 along the line from the
            ' crotch-depth centre-back point toward CbWaistPt rather than straight up, so it stays
            ' on the indented centre back.
            If gdCbIndent > 0.0 Then
                ' Reset the center back waist
                dpP1.X = -gdBodyWidth
                dpP1.Y = -Crotch
                Locate(dpP1, CbWaistPt, 4.0, BCrotchPt)
            End If

            ' Only RDart1 is used below, with its Y pinned to the centre-back waist.
            GetBackDartPoint(RDart1, LDart1)
            RDart1.Y = CbWaistPt.Y

            Select Case giComponentFlag
                Case 5
                    'APP
                    gActiveCAD.SetLayer(-1, piYSBack)
                    gActiveCAD.SetColor(-1, colYSBack)
                    BWDart = 0.0
                Case Else
                    gActiveCAD.SetLayer(-1, piUSBack)
                    gActiveCAD.SetColor(-1, colUSBack)
                    'Calculate the new dart location
                    BWDart = GetBackDartWidth(BWaist, BHip) / 2
            End Select

            Select Case udtStyle.LeotardLegStyle
                Case 1
                    dpP1.X = -(gdBodyWidth - BHip)
                    ' The side seam's middle point here is 0.25 above hip depth, not 0.5 as in
                    ' BackPanelLegCut.
                    dpP1.Y = -(dHipDepth - 0.25)

                    dpP2.X = -(gdBodyWidth - BHip)
                    dpP2.Y = -(dHipDepth - 0.125)
                    AddArcBP(BSideWaist, dpP1, dpP2)

                    dpP0.X = -(gdBodyWidth - (BHip - 2.75))
                    dpP0.Y = -(dHipDepth + 2.75)
                    dpP1.X = -(gdBodyWidth - BInseam - 0.25)
                    dpP1.Y = -(Crotch - 0.5)
                    dpP2.X = -(gdBodyWidth - BInseam)
                    dpP2.Y = -(Crotch - 0.25)
                    ' Same shortening as BackPanelLegCut style 1: BInseamPt and the leg arc's
                    ' middle point lie 5 and 5.25 along the full back leg curve from its inseam
                    ' end.
                    LocatePtArc(dpP2, dpP1, dpP0, 5, BInseamPt)

                    LocatePtArc(dpP2, dpP1, dpP0, 5.25, dpP1)
                    dpP0.X = -(gdBodyWidth - BHip)
                    dpP0.Y = -(dHipDepth - 0.125)

                    AddArcBP(dpP0, dpP1, BInseamPt)
                    gdBLegLength = LENGTHOFARC(dpP0, dpP1, BInseamPt)

                    ' A vertical 20 down from RDart1 crosses the crotch seam arc from BCrotchPt to
                    ' BInseamPt at Int1, splitting that seam between the side-back and back
                    ' pieces.
                    dpP1.X = BCrotchPt.X + 0.25
                    dpP1.Y = BCrotchPt.Y
                    P1.X = RDart1.X
                    P1.Y = RDart1.Y - 20

                    FindArcInt(RDart1, P1, BCrotchPt, dpP1, BInseamPt, Int1, Int2, lReturnVal)

                    dpP1.X = BCrotchPt.X + 0.25
                    dpP1.Y = BCrotchPt.Y
                    ' Middle point for the side-back part, 0.25 along the crotch seam from
                    ' BInseamPt; that part Int1 → BInseamPt is drawn on the side-back layer.
                    LocatePtArc(BInseamPt, dpP1, BCrotchPt, 0.25, dpP1)
                    AddArcBP(Int1, dpP1, BInseamPt)

                    Select Case giComponentFlag
                        Case 5
                            gActiveCAD.SetLayer(-1, piYBack)
                            gActiveCAD.SetColor(-1, colYBack)
                        Case Else
                            gActiveCAD.SetLayer(-1, piUBack)
                            gActiveCAD.SetColor(-1, colUBack)
                    End Select

                    dpP1.X = BCrotchPt.X + 0.25
                    dpP1.Y = BCrotchPt.Y
                    ' Back-layer part of the crotch seam, BCrotchPt to Int1, followed by the dart
                    ' leg toward centre back.
                    AddArcBP(BCrotchPt, dpP1, Int1)

                    dpP0.X = RDart1.X - BWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)

                    Select Case giComponentFlag
                        Case 5
                            gActiveCAD.SetLayer(-1, piYSBack)
                            gActiveCAD.SetColor(-1, colYSBack)
                        Case Else
                            gActiveCAD.SetLayer(-1, piUSBack)
                            gActiveCAD.SetColor(-1, colUSBack)
                    End Select

                    ' The dart leg on the side away from centre back belongs to the side-back
                    ' piece, so the layer is switched back first.
                    dpP0.X = RDart1.X + BWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)

                Case 2
                    dpP0.X = -(gdBodyWidth - BWaist)   'locate top end of waist dart
                    dpP0.Y = 0

                    dpP1.X = -(gdBodyWidth - BHip)  ' locate hipline
                    dpP1.Y = -(dHipDepth - 0.5)

                    dpP2.X = -(gdBodyWidth - BHip)   'point on waist
                    dpP2.Y = -(dHipDepth - 0.125)

                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
                    LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 2) - 0.25, P1)
                    AddArcBP(BSideWaist, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam)  ' reset crotch depth
                    dpP0.Y = -Crotch
                    LocateMid(dpP0, P0, P1)

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                    dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam)
                    dpP2.Y = -Crotch
                    LocatePtArc(dpP2, dpP1, P1, 4.5, BInseamPt)
                    ' Int1 is placed straight below RDart1 at the inseam height instead of being
                    ' found by intersection, and the leg arc ends there.
                    Int1.X = RDart1.X
                    Int1.Y = BInseamPt.Y

                    ' The leg arc's middle point sits 0.25 above BInseamPt; for garment types 10
                    ' and 6 it keeps BInseamPt's X, otherwise it moves 0.5 toward the side.
                    If giGarmentType = 10 Or giGarmentType = 6 Then
                        dpP1.X = BInseamPt.X
                    Else
                        dpP1.X = BInseamPt.X + 0.5
                    End If

                    dpP1.Y = BInseamPt.Y + 0.25

                    AddArcBP(P0, dpP1, Int1)
                    gdBLegLength = LENGTHOFARC(P0, dpP1, Int1)

                    dpP0.X = RDart1.X + BWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)

                    Select Case giComponentFlag
                        Case 5
                            gActiveCAD.SetLayer(-1, piYBack)
                            gActiveCAD.SetColor(-1, colYBack)
                        Case Else
                            gActiveCAD.SetLayer(-1, piUBack)
                            gActiveCAD.SetColor(-1, colUBack)
                    End Select

                    dpP1.X = BCrotchPt.X + 0.25
                    dpP1.Y = BCrotchPt.Y
                    ' The crotch seam from the raised crotch point to Int1 is drawn on the back
                    ' layer, so the dart vertical ends where both seams meet.
                    AddArcBP(BCrotchPt, dpP1, Int1)

                    dpP0.X = RDart1.X - BWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)

                Case 3
                    dpP0.X = -(gdBodyWidth - BWaist)   'locate top end of waist dart
                    dpP0.Y = 0

                    dpP1.X = -(gdBodyWidth - BHip)  ' locate hipline
                    dpP1.Y = -(dHipDepth - 0.5)

                    dpP2.X = -(gdBodyWidth - BHip)   'point on waist
                    dpP2.Y = -(dHipDepth - 0.125)

                    LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                    LocatePtArc(dpP0, dpP1, dpP2, LegLength / 4, P0)
                    LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 4) - 0.25, P1)
                    AddArcBP(BSideWaist, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam)
                    dpP0.Y = -Crotch
                    LocateMid(dpP0, P0, P1)

                    dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                    dpP1.Y = -(Crotch - 0.25)
                    dpP2.X = -(gdBodyWidth - BInseam)
                    dpP2.Y = -Crotch
                    ' After the usual 4.5 shortening, BInseamPt.X is forced onto the dart X, so
                    ' BInseamPt and Int1 coincide and later crotch-seam lengths end at the dart.
                    LocatePtArc(dpP2, dpP1, P1, 4.5, BInseamPt)
                    BInseamPt.X = RDart1.X
                    Int1.X = RDart1.X
                    Int1.Y = BInseamPt.Y

                    ' Middle point 0.25 above the inseam point and 0.25 (types 10 and 6) or 0.5
                    ' toward the side.
                    If giGarmentType = 10 Or giGarmentType = 6 Then
                        dpP1.X = BInseamPt.X + 0.25
                    Else
                        dpP1.X = BInseamPt.X + 0.5
                    End If

                    dpP1.Y = BInseamPt.Y + 0.25
                    AddArcBP(P0, dpP1, Int1)
                    gdBLegLength = LENGTHOFARC(P0, dpP1, Int1)

                    dpP0.X = RDart1.X + BWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)

                    Select Case giComponentFlag
                        Case 5
                            gActiveCAD.SetLayer(-1, piYBack)
                            gActiveCAD.SetColor(-1, colYBack)
                        Case Else
                            gActiveCAD.SetLayer(-1, piUBack)
                            gActiveCAD.SetColor(-1, colUBack)
                    End Select

                    dpP1.X = BCrotchPt.X + 0.25
                    dpP1.Y = BCrotchPt.Y
                    AddArcBP(BCrotchPt, dpP1, Int1)

                    dpP0.X = RDart1.X - BWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)

                Case 4
                    dpP0.X = -(gdBodyWidth - BWaist)   'locate top end of waist dart
                    dpP0.Y = 0

                    dpP1.X = -(gdBodyWidth - BHip)  ' locate hipline
                    dpP1.Y = -(dHipDepth - 0.5)

                    dpP2.X = -(gdBodyWidth - BHip)   'point on waist
                    dpP2.Y = -(dHipDepth - 0.125)

                    'draw front side curve with proper distance below hip (gdCrotchDepth - udtSetting.HipDepth)
                    Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)  'find point on hip line
                    Locate(dpP2, dpP1, -((gdCrotchDepth - udtSetting.HipDepth) - 0.25), P1)  'find point on hip line
                    AddArcBP(BSideWaist, P1, P0)

                    dpP0.X = -(gdBodyWidth - BInseam)  ' reset crotch depth
                    dpP0.Y = -Crotch
                    ' BInseamPt becomes the midpoint between the inseam corner on the crotch line
                    ' and P0, as in BackPanelLegCut style 4.
                    LocateMid(dpP0, P0, BInseamPt)

                    dpP1.X = BCrotchPt.X + 0.25
                    dpP1.Y = -(Crotch - 4)

                    P1.X = RDart1.X
                    P1.Y = RDart1.Y - 20

                    ' Int1 is where a vertical 20 down from RDart1 meets the crotch seam arc
                    ' through the raised crotch point; P3 is 0.25 along that arc from BInseamPt.
                    FindArcInt(RDart1, P1, BCrotchPt, dpP1, BInseamPt, Int1, Int2, lReturnVal)
                    LocatePtArc(BInseamPt, dpP1, BCrotchPt, 0.25, P3)

                    dpP1.X = P0.X - 0.25
                    dpP1.Y = P0.Y - 0.25
                    AddArcBP(BInseamPt, dpP1, P0)
                    gdBLegLength = LENGTHOFARC(BInseamPt, dpP1, P0)
                    ' The leg arc BInseamPt → P0 and the side-back part of the crotch seam Int1 →
                    ' BInseamPt both go on the side-back layer.
                    AddArcBP(Int1, P3, BInseamPt)

                    dpP0.X = RDart1.X + BWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)

                    Select Case giComponentFlag
                        Case 5
                            gActiveCAD.SetLayer(-1, piYBack)
                            gActiveCAD.SetColor(-1, colYBack)
                        Case Else
                            gActiveCAD.SetLayer(-1, piUBack)
                            gActiveCAD.SetColor(-1, colUBack)
                    End Select

                    dpP1.X = BCrotchPt.X + 0.25
                    dpP1.Y = BCrotchPt.Y
                    AddArcBP(BCrotchPt, dpP1, Int1)

                    dpP0.X = RDart1.X - BWDart
                    dpP0.Y = RDart1.Y
                    AddLineBP(dpP0, Int1)

            End Select

            ' Whatever layer the style branch ended on, the crotch length and centre back below
            ' belong to the back layer.
            Select Case giComponentFlag
                Case 5
                    gActiveCAD.SetLayer(-1, piYBack)
                    gActiveCAD.SetColor(-1, colYBack)
                Case Else
                    gActiveCAD.SetLayer(-1, piUBack)
                    gActiveCAD.SetColor(-1, colUBack)
            End Select
            dpP1.X = BCrotchPt.X + 0.25
            dpP1.Y = BCrotchPt.Y
            ' BCrotchLength is measured along the same crotch seam arc used above, from the raised
            ' crotch point to BInseamPt, and CrotchPanel sizes its back seam from it.
            BCrotchLength = LENGTHOFARC(BCrotchPt, dpP1, BInseamPt)

            ' Only garment type 12 draws centre back here. A seam line runs from SeamAll above the
            ' waist to SeamAll below the crotch point and is tagged as the mirror line; Maillot
            ' with other lengths gets a plain line, and One Shoulder or Ballerina with other
            ' UStyles or Maillot lengths gets none.
            Select Case (giGarmentType)
                Case 12
                    Select Case (udtStyleText.BodiceStyle)
                        Case "One Shoulder", "Ballerina"
                            Select Case (udtStyleText.UStyle)
                                Case "Maillot"
                                    If (udtStyle.ULength = 1) Or (udtStyle.ULength = 2) Then
                                        dpP0.X = CbWaistPt.X
                                        dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                        dpP1.X = BCrotchPt.X
                                        dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                        DrawCB(dpP0, dpP1)
                                        ' Last is called straight after DrawCB so glEHandle0 is
                                        ' the centre-back line when SetMirrorLineXData tags it;
                                        ' drawing anything in between would tag the wrong entity.
                                        bReturnVal = gActiveCAD.Last(glEHandle0)
                                        Call SetMirrorLineXData(glEHandle0)
                                    End If
                                Case "Bikini", "Tankini"
                                    dpP0.X = CbWaistPt.X
                                    dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                    dpP1.X = BCrotchPt.X
                                    dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                    DrawCB(dpP0, dpP1)
                                    bReturnVal = gActiveCAD.Last(glEHandle0)
                                    Call SetMirrorLineXData(glEHandle0)
                                Case Else

                            End Select
                        Case Else
                            Select Case (udtStyleText.UStyle)

                                Case "Maillot"
                                    Select Case (udtStyle.ULength)
                                        Case 1, 2
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                            dpP1.X = BCrotchPt.X
                                            dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                            DrawCB(dpP0, dpP1)
                                            bReturnVal = gActiveCAD.Last(glEHandle0)
                                            Call SetMirrorLineXData(glEHandle0)

                                        Case Else
                                            AddLineBP(CbWaistPt, BCrotchPt)

                                    End Select
                                Case Else
                                    dpP0.X = CbWaistPt.X
                                    dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                    dpP1.X = BCrotchPt.X
                                    dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                    DrawCB(dpP0, dpP1)
                                    bReturnVal = gActiveCAD.Last(glEHandle0)
                                    Call SetMirrorLineXData(glEHandle0)
                            End Select
                    End Select
            End Select

            'call procedure to draw legstyles
            DrawLegStylesCenterBack(CbWaistPt, BCrotchPt, BInseamPt, iLayerNum, LayerColor)

            ' cut additional notches for crotch panel if body side is middle
            If giBBodySide = 0 And udtStyleText.LeotardLegStyle <> "Little Boy" Then
                CrotchPanel()
            End If
        End If

    End Sub
    ''' <summary>
    ''' Front princess leg cut without a crotch panel. The crotch and inseam points sit SeamAll
    ''' below the crotch line, and for styles 1–4 the vertical down from LDart1 meets a reference
    ''' leg arc at Int1, splitting the leg line there. The side-front layer gets the side seam,
    ''' outer leg part and outer dart leg, the front layer gets the inner dart leg and inner leg
    ''' part, and gdFLegLength sums both parts. Style 5 only draws a centre-front line to MidHip;
    ''' the others end in DrawLegStylesCenterFront.
    ''' </summary>
    Friend Sub FrontPrincessLegCut(ByVal FSideWaist As Point2d, ByVal CfWaistPt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetLeotardLegStylesFrontWaistHip(FWaist, FHip)
        Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction
        dHipDepth = (Crotch / 2) - 1
        FInseam = udtSetting.CrotchWidth / 2

        GetFrontDartPoint(RDart1, LDart1)
        RDart1.Y = CfWaistPt.Y
        LDart1.Y = FSideWaist.Y

        Select Case giComponentFlag
            Case 5
                'APP
                gActiveCAD.SetLayer(-1, piYSFront)
                gActiveCAD.SetColor(-1, colYSFront)
                FWDart = 0.0
            Case Else
                gActiveCAD.SetLayer(-1, piUSFront)
                gActiveCAD.SetColor(-1, colUSFront)
                'Calculate the new dart location
                FWDart = GetFrontDartWidth(FWaist, FHip) / 2
        End Select

        ' With Crotch 11, SeamAll 0.375 and CrotchWidth 3, FCrotchPt is (0, -11.375) and FInseamPt
        ' (-1.5, -11.375).
        FCrotchPt.X = 0
        FCrotchPt.Y = -(Crotch + udtSetting.SeamAll)
        FInseamPt.X = -(udtSetting.CrotchWidth / 2)
        FInseamPt.Y = FCrotchPt.Y

        Select Case (udtStyle.LeotardLegStyle)

            Case 1
                dpP1.X = -FHip
                dpP1.Y = -(dHipDepth - 0.5)
                dpP2.X = -FHip
                dpP2.Y = -(dHipDepth - 0.125)
                AddArcBP(FSideWaist, dpP1, dpP2)

                dpP0.X = -FHip
                dpP0.Y = -(dHipDepth - 0.125)
                ' The reference leg arc runs from the hip point through a point 0.25 above the
                ' crotch line to (-FInseam, -Crotch), and the dart vertical reaches 1 below the
                ' crotch line so it always spans that arc's end height.
                dpP1.X = -FInseam
                dpP1.Y = -Crotch + 0.25
                dpP2.X = -FInseam
                dpP2.Y = -Crotch
                P0.X = LDart1.X
                P0.Y = -(Crotch + 1)

                FindArcInt(LDart1, P0, dpP0, dpP1, dpP2, Int1, Int2, lReturnVal)

                dpP0.X = -FHip
                dpP0.Y = -(dHipDepth - 0.125)
                ' The leg arc's middle point starts 0.25 from the hip toward Int1 and is then
                ' lifted 0.1.
                Locate(dpP0, Int1, 0.25, dpP1)
                dpP1.Y = dpP1.Y + 0.1
                AddArcBP(dpP0, dpP1, Int1)
                LegLength = LENGTHOFARC(dpP0, dpP1, Int1)

                dpP0.X = LDart1.X - FWDart
                dpP0.Y = LDart1.Y
                AddLineBP(dpP0, Int1)

                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, piYFront)
                        gActiveCAD.SetColor(-1, colYFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, piUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select

                dpP0.X = RDart1.X + FWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)

                dpP1.X = -FInseam + 0.05
                dpP1.Y = -(Crotch - 0.25)
                ' Inner leg part from FInseamPt, below the crotch line by SeamAll, through a point
                ' 0.05 toward centre front and 0.25 above the crotch line, to Int1.
                AddArcBP(FInseamPt, dpP1, Int1)
                ' Total front leg length is the inner part plus the outer part kept in LegLength.
                gdFLegLength = LENGTHOFARC(FInseamPt, dpP1, Int1) + LegLength

            Case 2

                dpP0.X = -FWaist   'locate top end of waist dart
                dpP0.Y = 0

                dpP1.X = -FHip  ' locate hipline
                dpP1.Y = -(dHipDepth - 0.5)

                dpP2.X = -FHip   'point on waist
                dpP2.Y = -(dHipDepth - 0.125)

                LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                ' P3 holds the leg start halfway along the waist-dart-to-hip curve, since P0 is
                ' reused for the lower end of the dart vertical.
                LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P3)
                LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 2) - 0.25, P1)

                AddArcBP(FSideWaist, P1, P3)

                dpP1.X = -FInseam
                dpP1.Y = -Crotch + 0.25
                dpP2.X = -FInseam
                dpP2.Y = -Crotch
                P0.X = LDart1.X
                P0.Y = -(Crotch + 1)

                ' Int1 is where the dart vertical meets the reference arc from P3 down to the
                ' crotch line at half the crotch width.
                FindArcInt(LDart1, P0, P3, dpP1, dpP2, Int1, Int2, lReturnVal)

                dpP1.X = P3.X + 0.25
                dpP1.Y = P3.Y
                AddArcBP(P3, dpP1, Int1)
                LegLength = LENGTHOFARC(P3, dpP1, Int1)

                dpP0.X = LDart1.X - FWDart
                dpP0.Y = LDart1.Y
                AddLineBP(dpP0, Int1)

                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, piYFront)
                        gActiveCAD.SetColor(-1, colYFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, piUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select

                dpP1.X = -FInseam
                dpP1.Y = -(Crotch - 0.25)
                ' Inner part from FInseamPt through (-FInseam, 0.25 above the crotch line) to
                ' Int1.
                AddArcBP(FInseamPt, dpP1, Int1)
                gdFLegLength = LENGTHOFARC(FInseamPt, dpP1, Int1) + LegLength

                dpP0.X = RDart1.X + FWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)

            Case 3
                dpP1.X = -FHip  ' locate hipline
                dpP1.Y = -(dHipDepth - 0.5)

                dpP2.X = -FHip   'point on waist
                dpP2.Y = -(dHipDepth - 0.125)

                LegLength = LENGTHOFARC(FSideWaist, dpP1, dpP2)

                LocatePtArc(FSideWaist, dpP1, dpP2, LegLength / 4, P3)
                LocatePtArc(FSideWaist, dpP1, dpP2, (LegLength / 4) - 0.25, P1)

                AddArcBP(FSideWaist, P1, P3)

                dpP1.X = P3.X + 0.25
                ' Style 3's reference arc uses a middle point 0.25 toward centre front and 0.05
                ' below P3.
                dpP1.Y = P3.Y - 0.05
                dpP2.X = -FInseam
                dpP2.Y = -Crotch
                P0.X = LDart1.X
                P0.Y = -(Crotch + 1)

                FindArcInt(LDart1, P0, P3, dpP1, dpP2, Int1, Int2, lReturnVal)

                dpP1.X = P3.X + 0.25
                dpP1.Y = P3.Y
                AddArcBP(P3, dpP1, Int1)
                LegLength = LENGTHOFARC(P3, dpP1, Int1)

                dpP0.X = LDart1.X - FWDart
                dpP0.Y = LDart1.Y
                AddLineBP(dpP0, Int1)

                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, piYFront)
                        gActiveCAD.SetColor(-1, colYFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, piUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select

                dpP1.X = -FInseam
                dpP1.Y = -(Crotch - 0.25)
                AddArcBP(FInseamPt, dpP1, Int1)
                gdFLegLength = LENGTHOFARC(FInseamPt, dpP1, Int1) + LegLength

                dpP0.X = RDart1.X + FWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)

            Case 4
                dpP1.X = -FHip
                dpP1.Y = -(dHipDepth - 0.5)

                dpP2.X = -FHip   'point on waist
                dpP2.Y = -(dHipDepth - 0.125)

                'draw front side curve with proper distance below hip (gdCrotchDepth - udtSetting.HipDepth)
                Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P3)  'find point on hip line
                ' Leg start on the vertical below the hip, P1 0.25 above it, as in the other style
                ' 4 branches.
                Locate(dpP2, dpP1, -((gdCrotchDepth - udtSetting.HipDepth) - 0.25), P1) 'find point on hip line
                AddArcBP(FSideWaist, P1, P3)

                dpP1.X = -FInseam
                dpP1.Y = -Crotch + 0.25
                dpP2.X = -FInseam
                dpP2.Y = -Crotch
                P0.X = LDart1.X
                P0.Y = -(Crotch + 1)


                FindArcInt(LDart1, P0, P3, dpP1, dpP2, Int1, Int2, lReturnVal)


                dpP1.X = P3.X + 0.25
                ' Outer part's middle point is 0.25 toward centre front and 0.1 above P3.
                dpP1.Y = P3.Y + 0.1
                AddArcBP(P3, dpP1, Int1)
                LegLength = LENGTHOFARC(P3, dpP1, Int1)

                dpP0.X = LDart1.X - FWDart
                dpP0.Y = LDart1.Y
                AddLineBP(dpP0, Int1)

                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, piYFront)
                        gActiveCAD.SetColor(-1, colYFront)
                    Case Else
                        gActiveCAD.SetLayer(-1, piUFront)
                        gActiveCAD.SetColor(-1, colUFront)
                End Select

                ' Inner part's middle point is 0.1 toward centre front from the half crotch width,
                ' 0.25 above the crotch line.
                dpP1.X = -(FInseam - 0.1)
                dpP1.Y = -(Crotch - 0.25)
                AddArcBP(FInseamPt, dpP1, Int1)
                gdFLegLength = LENGTHOFARC(FInseamPt, dpP1, Int1) + LegLength

                dpP0.X = RDart1.X + FWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)


        End Select

        ' Centre front and the crotch seam belong to the front layer, whichever layer the style
        ' branch left active.
        Select Case giComponentFlag
            Case 5
                gActiveCAD.SetLayer(-1, piYFront)
                gActiveCAD.SetColor(-1, colYFront)
            Case Else
                gActiveCAD.SetLayer(-1, piUFront)
                gActiveCAD.SetColor(-1, colUFront)
        End Select

        Select Case udtStyle.LeotardLegStyle
            Case Is <> 5
                'LEOTARD 1 (false) Render everything in all other styles, (true) include only line for APP style 5
            Case Else
                ' For style 5 only garment type 12 checks the bodice style. Other types always
                ' start the line at the waist origin. MidHip is set as FrontPanelLegCut sets it.
                MidHip.X = 0
                MidHip.Y = -(Crotch + ((FHip * gdFCrotch) - 0.5) / 2) + 3
                If (giGarmentType = 12) Then
                    Select Case (udtStyleText.BodiceStyle)
                        Case "One Shoulder", "Ballerina"
                        Case "Cut Out"
                            dpP0.X = 0.0
                            dpP0.Y = -2.0
                            AddLineBP(dpP0, MidHip)
                        Case Else
                            dpP0.X = 0.0
                            dpP0.Y = 0.0
                            AddLineBP(dpP0, MidHip)
                    End Select
                Else
                    dpP0.X = 0.0
                    dpP0.Y = 0.0
                    AddLineBP(dpP0, MidHip)
                End If
                Exit Sub
        End Select
        DrawLegStylesCenterFront(CfWaistPt, FCrotchPt, FInseamPt, iLayerNum, LayerColor)

    End Sub

    ''' <summary>
    ''' Back princess leg cut without a crotch panel: crotch and inseam points sit on the crotch
    ''' line. For styles 1–4 a vertical down from RDart1 meets the leg's reference arc at Int1,
    ''' splitting the leg line and receiving both dart legs, and gdBLegLength sums the pieces.
    ''' Centre back and the straight crotch line are then drawn by garment type; types other than 6,
    ''' 10, 11 and 12 get neither, and DrawLegStylesCenterBack is not called here.
    ''' </summary>
    Friend Sub BackPrincessLegCut(ByVal BSideWaist As Point2d, ByVal CbWaistPt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        GetLeotardLegStylesBackWaistHip(BWaist, BHip)
        Crotch = ((udtMeas.CrotchLength / 2) - 1.25) * udtSetting.FourWayStretchReduction
        dHipDepth = (Crotch / 2) - 1

        BInseam = (udtSetting.CrotchWidth / 2)
        BCrotchPt.X = -gdBodyWidth
        BCrotchPt.Y = -Crotch

        BInseamPt.X = -(gdBodyWidth - BInseam)
        BInseamPt.Y = -Crotch

        ' Only RDart1 is used below; its Y is pinned to the centre-back waist.
        GetBackDartPoint(RDart1, RDart1)
        RDart1.Y = CbWaistPt.Y

        Select Case giComponentFlag
            Case 5
                'APP
                gActiveCAD.SetLayer(-1, piYSBack)
                gActiveCAD.SetColor(-1, colYSBack)
                BWDart = 0.0
            Case Else
                gActiveCAD.SetLayer(-1, piUSBack)
                gActiveCAD.SetColor(-1, colUSBack)
                'Calculate the new dart location
                BWDart = GetBackDartWidth(BWaist, BHip) / 2
        End Select

        Select Case udtStyle.LeotardLegStyle
            Case 1
                dpP1.X = -(gdBodyWidth - BHip)
                dpP1.Y = -(dHipDepth - 0.25)
                dpP2.X = -(gdBodyWidth - BHip)
                dpP2.Y = -(dHipDepth - 0.125)
                AddArcBP(BSideWaist, dpP1, dpP2)

                ' The reference arc is BackLegCut's second leg arc, from the point 2.75 in and
                ' 2.75 below hip depth to 0.25 above the inseam corner; a vertical 15 down from
                ' RDart1 meets it at Int1.
                dpP0.X = -(gdBodyWidth - (BHip - 2.75))
                dpP0.Y = -(dHipDepth + 2.75)

                dpP1.X = -(gdBodyWidth - BInseam - 0.25)
                dpP1.Y = -(Crotch - 0.5)

                dpP2.X = -(gdBodyWidth - BInseam)
                dpP2.Y = -(Crotch - 0.25)

                P1.X = RDart1.X
                P1.Y = RDart1.Y - 15

                FindArcInt(RDart1, P1, dpP0, dpP1, dpP2, Int1, Int2, lReturnVal)

                dpP0.X = -(gdBodyWidth - BHip)
                dpP0.Y = -(dHipDepth - 0.125)
                dpP1.X = -(gdBodyWidth - (BHip - 1.75))
                dpP1.Y = -(dHipDepth + 2)
                ' Side-back part of the leg line from the hip point through (1.75 in, 2 below hip
                ' depth) to Int1.
                AddArcBP(dpP0, dpP1, Int1)
                TempLegLength = LENGTHOFARC(dpP0, dpP1, Int1)

                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, piYBack)
                        gActiveCAD.SetColor(-1, colYBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, piUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                End Select

                dpP0.X = -(gdBodyWidth - BInseam)
                dpP0.Y = -Crotch
                dpP1.X = -(gdBodyWidth - BInseam - 0.25)
                dpP1.Y = -(Crotch - 0.5)

                ' Back part from the inseam corner on the crotch line, through the reference arc's
                ' middle point, to Int1.
                AddArcBP(dpP0, dpP1, Int1)
                LegLength = LENGTHOFARC(dpP0, dpP1, Int1)
                dpP0.X = RDart1.X - BWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)

                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, piYSBack)
                        gActiveCAD.SetColor(-1, colYSBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, piUSBack)
                        gActiveCAD.SetColor(-1, colUSBack)
                End Select

                ' gdBLegLength is the side-back part plus the back part.
                gdBLegLength = TempLegLength + LegLength

                dpP0.X = RDart1.X + BWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)

            Case 2
                dpP0.X = -(gdBodyWidth - BWaist)   'locate top end of waist dart
                dpP0.Y = 0

                dpP1.X = -(gdBodyWidth - BHip)  ' locate hipline
                dpP1.Y = -(dHipDepth - 0.5)

                dpP2.X = -(gdBodyWidth - BHip)   'point on waist
                dpP2.Y = -(dHipDepth - 0.125)

                LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                LocatePtArc(dpP0, dpP1, dpP2, LegLength / 2, P0)
                LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 2) - 0.25, P1)
                AddArcBP(BSideWaist, P1, P0)

                dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                dpP1.Y = -(Crotch - 0.25)

                dpP2.X = -(gdBodyWidth - BInseam)
                dpP2.Y = -Crotch

                ' A vertical 10 down from RDart1 meets the reference arc from P0 to the inseam
                ' corner at Int1.
                P1.X = RDart1.X
                P1.Y = RDart1.Y - 10

                FindArcInt(RDart1, P1, P0, dpP1, dpP2, Int1, Int2, lReturnVal)
                dpP1.X = P0.X - 0.25
                dpP1.Y = P0.Y - 0.25
                ' Side-back part P0 → Int1 with a middle point 0.25 in and 0.25 below P0.
                AddArcBP(P0, dpP1, Int1)
                LegLength = LENGTHOFARC(P0, dpP1, Int1)

                dpP0.X = RDart1.X + BWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)

                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, piYBack)
                        gActiveCAD.SetColor(-1, colYBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, piUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                End Select

                dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                dpP1.Y = -(Crotch - 0.25)
                dpP2.X = -(gdBodyWidth - BInseam)
                dpP2.Y = -Crotch

                ' Back part from the inseam corner to Int1 on the back layer; the two lengths are
                ' summed below.
                AddArcBP(dpP2, dpP1, Int1)
                TempLegLength = LENGTHOFARC(dpP2, dpP1, Int1)

                dpP0.X = RDart1.X - BWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)

                gdBLegLength = TempLegLength + LegLength


            Case 3
                dpP0.X = -(gdBodyWidth - BWaist)   'locate top end of waist dart
                dpP0.Y = 0

                dpP1.X = -(gdBodyWidth - BHip)  ' locate hipline
                dpP1.Y = -(dHipDepth - 0.5)

                dpP2.X = -(gdBodyWidth - BHip)   'point on waist
                dpP2.Y = -(dHipDepth - 0.125)

                LegLength = LENGTHOFARC(dpP0, dpP1, dpP2)

                ' Quarter-length leg start measured from the waist-dart top, then the same split
                ' at a vertical 10 down from RDart1.
                LocatePtArc(dpP0, dpP1, dpP2, LegLength / 4, P0)
                LocatePtArc(dpP0, dpP1, dpP2, (LegLength / 4) - 0.25, P1)
                AddArcBP(BSideWaist, P1, P0)

                dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                dpP1.Y = -(Crotch - 0.25)

                dpP2.X = -(gdBodyWidth - BInseam)
                dpP2.Y = -Crotch

                P1.X = RDart1.X
                P1.Y = RDart1.Y - 10

                FindArcInt(RDart1, P1, P0, dpP1, dpP2, Int1, Int2, lReturnVal)
                dpP1.X = P0.X - 0.25
                dpP1.Y = P0.Y - 0.25
                AddArcBP(P0, dpP1, Int1)
                LegLength = LENGTHOFARC(P0, dpP1, Int1)

                dpP0.X = RDart1.X + BWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)

                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, piYBack)
                        gActiveCAD.SetColor(-1, colYBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, piUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                End Select

                dpP1.X = -(gdBodyWidth - (BInseam + 0.125))
                dpP1.Y = -(Crotch - 0.25)
                dpP2.X = -(gdBodyWidth - BInseam)
                dpP2.Y = -Crotch

                AddArcBP(dpP2, dpP1, Int1)
                TempLegLength = LENGTHOFARC(dpP2, dpP1, Int1)

                dpP0.X = RDart1.X - BWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)

                gdBLegLength = TempLegLength + LegLength

            Case 4
                dpP0.X = -(gdBodyWidth - BWaist)   'locate top end of waist dart
                dpP0.Y = 0

                dpP1.X = -(gdBodyWidth - BHip)  ' locate hipline
                dpP1.Y = -(dHipDepth - 0.5)

                dpP2.X = -(gdBodyWidth - BHip)   'point on waist
                dpP2.Y = -(dHipDepth - 0.125)

                'draw front side curve with proper distance below hip (gdCrotchDepth - udtSetting.HipDepth)
                Locate(dpP2, dpP1, -(gdCrotchDepth - udtSetting.HipDepth), P0)
                Locate(dpP2, dpP1, -((gdCrotchDepth - udtSetting.HipDepth) - 0.25), P1)
                AddArcBP(BSideWaist, P1, P0)

                dpP0.X = -(gdBodyWidth - BInseam)
                dpP0.Y = -Crotch
                ' P1 becomes the midpoint between the inseam corner and P0, and the reference arc
                ' for the dart intersection runs from P1 to the inseam corner.
                LocateMid(dpP0, P0, P1)

                dpP1.X = -(gdBodyWidth - (BInseam + 0.25))
                dpP1.Y = -(Crotch - 0.25)
                dpP2.X = -(gdBodyWidth - BInseam)
                dpP2.Y = -Crotch

                P3.X = RDart1.X
                P3.Y = RDart1.Y - 20

                FindArcInt(RDart1, P3, P1, dpP1, dpP2, Int1, Int2, lReturnVal)

                dpP0.X = RDart1.X + BWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)

                dpP1.X = P0.X - 0.25
                dpP1.Y = P0.Y - 0.25
                ' Three arcs make up the leg line: P1 → P0 and P1 → Int1 on the side-back layer,
                ' then the inseam corner → Int1 on the back layer.
                AddArcBP(P1, dpP1, P0)
                LegLength = LENGTHOFARC(P1, dpP1, P0)

                dpP0.X = P1.X - 0.25
                dpP0.Y = P1.Y
                AddArcBP(P1, dpP0, Int1)
                TempLegLength = LENGTHOFARC(P1, dpP0, Int1)

                Select Case giComponentFlag
                    Case 5
                        gActiveCAD.SetLayer(-1, piYBack)
                        gActiveCAD.SetColor(-1, colYBack)
                    Case Else
                        gActiveCAD.SetLayer(-1, piUBack)
                        gActiveCAD.SetColor(-1, colUBack)
                End Select

                dpP1.X = -(gdBodyWidth - (BInseam + 0.25))
                dpP1.Y = -(Crotch - 0.25)
                dpP2.X = -(gdBodyWidth - BInseam)
                dpP2.Y = -Crotch

                AddArcBP(dpP2, dpP1, Int1)
                ' gdBLegLength sums all three arcs.
                gdBLegLength = LENGTHOFARC(dpP2, dpP1, Int1) + TempLegLength + LegLength

                dpP0.X = RDart1.X - BWDart
                dpP0.Y = RDart1.Y
                AddLineBP(dpP0, Int1)

        End Select

        ' Centre back and the crotch line belong to the back layer.
        Select Case giComponentFlag
            Case 5
                gActiveCAD.SetLayer(-1, piYBack)
                gActiveCAD.SetColor(-1, colYBack)
            Case Else
                gActiveCAD.SetLayer(-1, piUBack)
                gActiveCAD.SetColor(-1, colUBack)
        End Select

        Select Case giGarmentType
            Case 6, 10
                ' Garment types 6 and 10 draw centre back from the waist to the crotch point with
                ' no seam extension, tag it as the mirror line, then draw the straight crotch
                ' line.
                DrawCB(CbWaistPt, BCrotchPt)
                bReturnVal = gActiveCAD.Last(glEHandle0)
                Call SetMirrorLineXData(glEHandle0)
                AddLineBP(BCrotchPt, BInseamPt)

            Case 11
                ' Garment type 11 uses a plain line for an indented centre back or BClosure 1;
                ' otherwise the tagged centre-back line runs from the waist to SeamAll below the
                ' crotch point.
                If (gdCbIndent > 0.0) Then
                    AddLineBP(CbWaistPt, BCrotchPt)
                Else
                    If (udtStyle.BClosure = 1) Then
                        AddLineBP(CbWaistPt, BCrotchPt)
                    Else
                        dpP1.X = BCrotchPt.X
                        dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                        DrawCB(CbWaistPt, dpP1)
                        bReturnVal = gActiveCAD.Last(glEHandle0)
                        Call SetMirrorLineXData(glEHandle0)
                    End If
                End If
                AddLineBP(BCrotchPt, BInseamPt)
            Case 12
                ' Garment type 12 follows the same bodice and UStyle rules as
                ' BackPanelPrincessLegCut, then adds the straight crotch line in every case.
                Select Case (udtStyleText.BodiceStyle)
                    Case "One Shoulder", "Ballerina"
                        Select Case (udtStyleText.UStyle)
                            Case "Maillot"
                                If (udtStyle.ULength = 1) Or (udtStyle.ULength = 2) Then
                                    dpP0.X = CbWaistPt.X
                                    dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                    dpP1.X = BCrotchPt.X
                                    dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                    DrawCB(dpP0, dpP1)
                                    bReturnVal = gActiveCAD.Last(glEHandle0)
                                    Call SetMirrorLineXData(glEHandle0)
                                End If
                            Case "Bikini", "Tankini"
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                dpP1.X = BCrotchPt.X
                                dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                DrawCB(dpP0, dpP1)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                Call SetMirrorLineXData(glEHandle0)
                            Case Else

                        End Select
                    Case Else
                        Select Case (udtStyleText.UStyle)
                            Case "Maillot"
                                Select Case (udtStyle.ULength)
                                    Case 1, 2
                                        dpP0.X = CbWaistPt.X
                                        dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                        dpP1.X = BCrotchPt.X
                                        dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                        DrawCB(dpP0, dpP1)
                                        bReturnVal = gActiveCAD.Last(glEHandle0)
                                        Call SetMirrorLineXData(glEHandle0)
                                    Case Else
                                        AddLineBP(CbWaistPt, BCrotchPt)
                                End Select
                            Case Else
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                dpP1.X = BCrotchPt.X
                                dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                DrawCB(dpP0, dpP1)
                                bReturnVal = gActiveCAD.Last(glEHandle0)
                                Call SetMirrorLineXData(glEHandle0)
                        End Select
                End Select
                AddLineBP(BCrotchPt, BInseamPt)

        End Select

    End Sub
    ''' <summary>
    ''' Draws the separate crotch panel on the piUCBack layer, centred on X = 0 and spanning 2.5
    ''' above to 4 below the crotch line. Its front seam ends at the module's FInseamPt and its back
    ''' seam is measured to BCrotchLength, both left by the preceding front and back subs, so those
    ''' must run first. Its leg-edge arcs are added to gdFLegLength and gdBLegLength; the piece is
    ''' then labelled, given seams when SeamAll is positive, and moved off by SeparatePieces.
    ''' </summary>
    Friend Sub CrotchPanel()


        gActiveCAD.SetLayer(-1, piUCBack)
        gActiveCAD.SetColor(-1, colUCBack)

        dpP0.X = 0
        ' Fold line extended SeamAll past each end; Crotch 11 and SeamAll 0.375 give a line from Y
        ' -8.125 to -15.375, tagged as the mirror line through the last-entity handle.
        dpP0.Y = -(Crotch - 2.5) + udtSetting.SeamAll
        dpP1.X = 0
        dpP1.Y = -(Crotch + 4) - udtSetting.SeamAll
        DrawCF(dpP0, dpP1)
        bReturnVal = gActiveCAD.Last(glEHandle0)
        Call SetMirrorLineXData(glEHandle0)

        ' draw "FOLD"
        dpP0.X = -0.125
        dpP0.Y = -(Crotch + 3)
        Call DrawFoldlineText(dpP0)

        ' draw ss curve on crotch panel
        dpP0.X = 0
        dpP0.Y = -(Crotch - 2.5)
        dpP1.X = -0.25
        dpP1.Y = -(Crotch - 2.5)

        ' Front seam of the panel: the same arc DrawLegStylesCenterFront draws for the panel case,
        ' from the raised front crotch point bowing 0.25 toward the side to FInseamPt.
        AddArcBP(dpP0, dpP1, FInseamPt)

        dpP0.X = -(udtSetting.CrotchWidth / 2)
        dpP0.Y = -Crotch
        dpP1.X = -(udtSetting.CrotchWidth / 2)
        dpP1.Y = -Crotch + 0.25

        ' Leg edge from the crotch line at half the crotch width up to FInseamPt, its length added
        ' to the front leg total.
        AddArcBP(dpP0, dpP1, FInseamPt)
        gdFLegLength = gdFLegLength + LENGTHOFARC(dpP0, dpP1, FInseamPt)

        ' draw ss curve on back panel
        dpP0.X = 0
        dpP0.Y = -(Crotch + 4)
        dpP1.X = -0.25
        dpP1.Y = -(Crotch + 4)
        ' This is only a first guess for the back inseam end; LocatePtArc then moves BInseamPt to
        ' BCrotchLength along the arc from centre, so the panel's back seam matches the back
        ' piece's crotch seam.
        BInseamPt.X = -((udtSetting.CrotchWidth / 2) + 2.5)
        BInseamPt.Y = -(Crotch + 3.625)
        LocatePtArc(dpP0, dpP1, BInseamPt, BCrotchLength, BInseamPt)
        AddArcBP(dpP0, dpP1, BInseamPt)

        dpP0.X = -(udtSetting.CrotchWidth / 2)
        dpP0.Y = -Crotch
        dpP1.X = -((udtSetting.CrotchWidth / 2) + 0.125)
        dpP1.Y = -(Crotch + 0.25)

        ' Back leg edge from the crotch line at half the crotch width, through a point 0.125
        ' further out and 0.25 lower, to the new BInseamPt; its length is added to the back leg
        ' total.
        AddArcBP(dpP0, dpP1, BInseamPt)
        gdBLegLength = gdBLegLength + LENGTHOFARC(dpP0, dpP1, BInseamPt)


        ' now label crotch panel for legs
        dpP0.X = -1.5
        dpP0.Y = -(Crotch + 1)
        gsPieceName = "Crotch Panel"
        Call DrawText(dpP0, piUCBack)


        ' A zero seam allowance leaves the panel as drawn, with no seam added.
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(piUCBack, colUCBack, True)
        End If

        ' Offset for moving the panel clear of the other pieces: fixed for garment type 6, One
        ' Shoulder, Halter, Ballerina and Body Shaper, otherwise 1.5 times the Cf measurement in
        ' Y, e.g. Cf 14 gives 21.
        Select Case (giGarmentType)
            Case 6
                dpP0.X = 8
                dpP0.Y = -8
            Case Else
                Select Case (udtStyleText.BodiceStyle)
                    Case "One Shoulder", "Halter", "Ballerina"
                        dpP0.X = 18
                        dpP0.Y = 20
                    Case Else
                        If udtStyleText.UStyle = "Body Shaper" Then
                            dpP0.X = 8
                            dpP0.Y = 8
                        Else
                            dpP0.X = 8
                            dpP0.Y = udtMeas.Cf * 1.5
                        End If
                End Select
        End Select

        Call SeparatePieces(piUCBack, dpP0)

    End Sub
    ''' <summary>
    ''' Draws the front crotch seam and the centre-front line. Its FCrotchPt and FInseamPt
    ''' parameters hide the module fields of the same names, so the body side 1 mirroring acts on
    ''' the arguments inside this sub. With a crotch panel the seam is an arc bowing 0.25 to the
    ''' side, otherwise a straight line; centre front is a plain line for certain closure, bodice
    ''' and neckline codes and otherwise a DrawCF line extended SeamAll past both ends.
    ''' </summary>
    Friend Sub DrawLegStylesCenterFront(ByVal CfWaistPt As Point2d, ByVal FCrotchPt As Point2d, ByVal FInseamPt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        ' Middle point of the panel crotch arc, 0.25 toward negative X from the crotch point.
        FMidCrotchPt.X = FCrotchPt.X - 0.25
        FMidCrotchPt.Y = FCrotchPt.Y

        If udtStyle.CrotchPanel = True Then
            Select Case giFBodySide
                Case 1
                    ' Side 1 reflects across centre front: FInseamPt.X -2.5 becomes 2.5 and the
                    ' middle point's -0.25 becomes 0.25, so the arc bows outward on the mirrored
                    ' side.
                    FInseamPt.X = -FInseamPt.X
                    FMidCrotchPt.X = -FMidCrotchPt.X
                    AddArcBP(FCrotchPt, FMidCrotchPt, FInseamPt)
                Case Else
                    AddArcBP(FCrotchPt, FMidCrotchPt, FInseamPt)
            End Select
        Else
            Select Case giFBodySide
                Case 1
                    FInseamPt.X = -FInseamPt.X
                    AddLineBP(FCrotchPt, FInseamPt)
                Case Else
                    AddLineBP(FCrotchPt, FInseamPt)
            End Select
        End If

        Select Case (udtStyleText.BodiceStyle)
            Case "One Shoulder", "Ballerina"
                Select Case (udtStyle.ULength)
                    Case 1, 2
                        ' One Shoulder and Ballerina with lengths 1 or 2 use a plain line only for
                        ' UClosure 2; every other case here draws the extended DrawCF line.
                        If (udtStyle.UClosure = 2) Then
                            AddLineBP(CfWaistPt, FCrotchPt)
                        Else
                            ' The DrawCF line reaches SeamAll above the waist and SeamAll below
                            ' the crotch point; CfWaistPt.Y 0, FCrotchPt.Y -8.5 and SeamAll 0.375
                            ' give a line from 0.375 to -8.875.
                            dpP0.X = CfWaistPt.X
                            dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                            dpP1.X = FCrotchPt.X
                            dpP1.Y = FCrotchPt.Y - udtSetting.SeamAll
                            DrawCF(dpP0, dpP1)
                        End If
                    Case Else
                        dpP0.X = CfWaistPt.X
                        dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                        dpP1.X = FCrotchPt.X
                        dpP1.Y = FCrotchPt.Y - udtSetting.SeamAll
                        DrawCF(dpP0, dpP1)
                End Select
            Case "Plunge"
                AddLineBP(CfWaistPt, FCrotchPt)
            Case "Cut Out"
                dpP0.X = CfWaistPt.X
                ' Cut Out starts centre front 2 below the waist, then extends SeamAll above that
                ' start.
                dpP0.Y = CfWaistPt.Y - 2 + udtSetting.SeamAll
                dpP1.X = FCrotchPt.X
                dpP1.Y = FCrotchPt.Y - udtSetting.SeamAll
                DrawCF(dpP0, dpP1)
            Case Else
                ' Remaining bodice styles: UClosure 2, or front necklines 11 and 33, get a plain
                ' line; all others get the extended DrawCF line.
                Select Case (udtStyle.UClosure)
                    Case 2
                        AddLineBP(CfWaistPt, FCrotchPt)
                    Case Else
                        Select Case (udtStyle.FNeckline)
                            Case 11, 33
                                AddLineBP(CfWaistPt, FCrotchPt)
                            Case Else
                                dpP0.X = CfWaistPt.X
                                dpP0.Y = CfWaistPt.Y + udtSetting.SeamAll
                                dpP1.X = FCrotchPt.X
                                dpP1.Y = FCrotchPt.Y - udtSetting.SeamAll
                                DrawCF(dpP0, dpP1)
                        End Select
                End Select
        End Select
    End Sub

    ''' <summary>
    ''' Draws the centre-back line, plus in one case a mirrored crotch arc, chosen by garment type,
    ''' bodice style, UStyle, length, closure, neckline and indent codes. A seam line from DrawCB
    ''' runs from SeamAll above CbWaistPt to SeamAll below BCrotchPt; otherwise a plain line joins
    ''' the two points, and some combinations draw nothing. Its BCrotchPt and BInseamPt parameters
    ''' hide the module fields, but LBInseamPt is read from the module field.
    ''' </summary>
    Friend Sub DrawLegStylesCenterBack(ByVal CbWaistPt As Point2d, ByVal BCrotchPt As Point2d, ByVal BInseamPt As Point2d, ByVal iLayerNum As Integer, ByVal LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        Select Case giGarmentType
            Case 6, 10
                Select Case (udtStyleText.UStyle)
                    ' Body Shaper gets a plain line with no seam extension; every other UStyle for
                    ' types 6 and 10 gets the extended DrawCB line.
                    Case "Body Shaper" ' No seams allowed since look alike
                        AddLineBP(CbWaistPt, BCrotchPt)
                    Case Else
                        dpP0.X = CbWaistPt.X
                        dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                        dpP1.X = BCrotchPt.X
                        dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                        DrawCB(dpP0, dpP1)
                End Select
            Case 12
                Select Case (udtStyleText.BodiceStyle)
                    Case "One Shoulder", "Ballerina"
                        Select Case (udtStyleText.UStyle)
                            Case "Maillot"
                                Select Case (udtStyle.ULength)
                                    Case 1, 2
                                        dpP0.X = CbWaistPt.X
                                        dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                        dpP1.X = BCrotchPt.X
                                        dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                        DrawCB(dpP0, dpP1)
                                    Case Else
                                        ' For One Shoulder or Ballerina Maillot with other
                                        ' lengths, only side 1 draws anything: an arc from the
                                        ' module's LBInseamPt through BCrotchPt to BInseamPt.
                                        If (giBBodySide = 1) Then
                                            AddArcBP(LBInseamPt, BCrotchPt, BInseamPt)
                                        End If
                                End Select
                            Case "Bikini", "Tankini"
                                dpP0.X = CbWaistPt.X
                                dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                dpP1.X = BCrotchPt.X
                                dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                DrawCB(dpP0, dpP1)
                        End Select
                    Case Else
                        ' Other bodice styles: an indented centre back or one of the listed back
                        ' neckline codes gets a plain line, otherwise the extended DrawCB line.
                        If (gdCbIndent > 0) Then
                            AddLineBP(CbWaistPt, BCrotchPt)
                        Else
                            Select Case (udtStyle.BNeckline)
                                Case 14, 15, 17, 18, 19, 20, 21, 23, 24, 25, 27, 31, 32, 33, 39, 40, 41
                                    AddLineBP(CbWaistPt, BCrotchPt)
                                Case Else
                                    dpP0.X = CbWaistPt.X
                                    dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                    dpP1.X = BCrotchPt.X
                                    dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                    DrawCB(dpP0, dpP1)
                            End Select
                        End If
                End Select
            Case Else
                ' For other garment types, body side 1 draws nothing here; only side 0 gets a
                ' centre-back line.
                If giBBodySide <> 0 Then
                Else
                    Select Case (udtStyleText.BodiceStyle)
                        Case "One Shoulder", "Ballerina"
                            ' One Shoulder and Ballerina with lengths 1 or 2 use a plain line for
                            ' BClosure 1 and the extended DrawCB line otherwise.
                            If (udtStyle.ULength = 1 Or udtStyle.ULength = 2) Then
                                If (udtStyle.BClosure = 1) Then
                                    AddLineBP(CbWaistPt, BCrotchPt)
                                Else
                                    dpP0.X = CbWaistPt.X
                                    dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                    dpP1.X = BCrotchPt.X
                                    dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                    DrawCB(dpP0, dpP1)
                                End If
                            Else
                                If (udtStyle.ULength = 2) Then
                                    If (udtStyle.BClosure = 1) Then
                                        AddLineBP(CbWaistPt, BCrotchPt)
                                    Else
                                        dpP0.X = CbWaistPt.X
                                        dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                        dpP1.X = BCrotchPt.X
                                        dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                        DrawCB(dpP0, dpP1)
                                    End If
                                End If
                            End If
                        Case Else
                            ' An indented centre back, a listed back neckline code or BClosure 1
                            ' each give a plain line; only the remaining cases get the extended
                            ' DrawCB line.
                            If (gdCbIndent > 0) Then
                                AddLineBP(CbWaistPt, BCrotchPt)
                            Else
                                Select Case (udtStyle.BNeckline)
                                    Case 14, 15, 17, 18, 19, 20, 21, 23, 24, 25, 27, 31, 32, 33, 39, 40, 41
                                        AddLineBP(CbWaistPt, BCrotchPt)
                                    Case Else
                                        If (udtStyle.BClosure = 1) Then
                                            AddLineBP(CbWaistPt, BCrotchPt)
                                        Else
                                            dpP0.X = CbWaistPt.X
                                            dpP0.Y = CbWaistPt.Y + udtSetting.SeamAll
                                            dpP1.X = BCrotchPt.X
                                            dpP1.Y = BCrotchPt.Y - udtSetting.SeamAll
                                            DrawCB(dpP0, dpP1)
                                        End If
                                End Select
                            End If
                    End Select
                End If
        End Select

    End Sub

End Module
