Option Strict Off
Option Explicit On

Partial Module modSlackStyles

    '********************************************************************************************
    'PULLONPANTSBACK()
	
    '
    'To draw pull-on pants back.
    '
    'HISTORY:   Revised 06/30/16     Remove Dartpants option.
    '           Revised 03/23/20     Increase size of LDart1 marking from radius of 1 to 1.5.
    '********************************************************************************************

    Const C_ADJUST_IN_BOTH_PANTS1 As Double = 0.5


    Friend Sub PullOnPantsBack()
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        ' This must come after GetPantDimensions, which fills BDart; set earlier, it would be
        ' overwritten. Pull-on backs always use 0.5 here.
        BDart = C_ADJUST_IN_BOTH_PANTS1 '0.5
        SlackBackPantLength(Ss, Inseam)
        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        ' The side waist moves straight above the side hip so the waist-to-hip side line is
        ' vertical. GetBackKneeLine above has already used the unmoved point.
        BSideWaist.X = BSideHip.X
        If udtStyle.WildCut Then
            ' gdWildCutAngle is in degrees. CbWaistPt and BSideWaist are each passed through
            ' LinePt from BSideHip with their own current distance and the same -dAngle.
            dAngle = DEG2RAD(gdWildCutAngle)

            LegLength = LINELENGTH(BSideHip, CbWaistPt)
            LinePt(BSideHip, CbWaistPt, LegLength, -dAngle, CbWaistPt)

            dpP1.X = -(gdBodyWidth - 3)
            dpP1.Y = CbWaistPt.Y
            LegLength = LINELENGTH(BSideHip, dpP1)
            LinePt(BSideHip, dpP1, LegLength, -dAngle, dpP1)

            LegLength = LINELENGTH(BSideHip, BSideWaist)
            LinePt(BSideHip, BSideWaist, LegLength, -dAngle, BSideWaist)

            AddArcBP(CbWaistPt, dpP1, BSideWaist)
            gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP1, BSideWaist)

            Select Case udtStyle.LClosure
                Case 21
                    DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    AddLineBP(BSideWaist, BSideHip)
            End Select

        Else
            ' Rounding to 3 places keeps tiny float differences from choosing the arc. A level
            ' waist gives a straight line; otherwise the arc passes through a point at CB height
            ' with X = -(gdBodyWidth - 3), e.g. width 10 gives X = -7.
            If Math.Round(CbWaistPt.Y, 3) = Math.Round(BSideWaist.Y, 3) Then
                AddLineBP(CbWaistPt, BSideWaist)
                gdBWaistLength = LINELENGTH(CbWaistPt, BSideWaist)
            Else
                dpP1.X = -(gdBodyWidth - 3)
                dpP1.Y = CbWaistPt.Y
                AddArcBP(CbWaistPt, dpP1, BSideWaist)
                gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP1, BSideWaist)
            End If

            Select Case udtStyle.LClosure
                Case 21
                    DrawMarkings(BSideWaist, BSideHip)
                Case Else
                    AddLineBP(BSideWaist, BSideHip)
            End Select
        End If

        dpP1.X = BSideHip.X
        ' The short hip-shape line runs downward (Y falls toward the hem) by 1 + HipShape, e.g.
        ' 1.5 for HipShape 0.5.
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)

        'Draw grainline.
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)
        '*****************************************************************************

        ' only draw knee line if pants length is more than Seat height.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
        LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, CbWaistPt)
        ' Crotch length is the straight CB segment plus the crotch arc. LegLength is reused as
        ' scratch for the arc length.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        ' LClosure 21 also draws the side seam as markings above, so the two checks must stay in
        ' step.
        If udtStyle.LClosure = 21 Then
            BackSideButtonClosure(CbWaistPt, BSideWaist, BSideHip)
        End If

        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)

        ' With hemline 5, only leg styles 2 and 1 or 4 draw a cuff. Any other leg style gets no
        ' hem at all.
        Select Case udtStyle.PantsHemline
            Case 5
                Select Case udtStyle.PantLegStyle
                    Case 2
                        dpP0.X = BSideHip.X
                        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                        RolledCuff(dpP0, Ss, BCrotchPt, Inseam)
                    Case 1, 4 ' Straight legged.
                        ' The cuff points sit at knee level, BHem/2 either side of the grainline
                        ' and pulled in by KneeCir. Example: hip X 0, BGrain 5, BHem 8, KneeCir
                        ' 0.5 gives -1.5 and -8.5.
                        dpP0.X = BSideHip.X - BGrain + (BHem / 2) - udtSetting.KneeCir
                        dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = BSideHip.X - BGrain - (BHem / 2) + udtSetting.KneeCir
                        dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Case Else
                DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End Select

        If udtMeas.SeatedFigure Then
            DrawBackHipDart(BSideWaist, BSideHip, 112, colLBack)   'Dart for seated figure.
        End If

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2

        ' DrawText reads the global gsPieceName, so it must be set just before each text call.
        gsPieceName = "Back"
        DrawText(dpP0, 112)

        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

    End Sub
    '********************************************************************************************
    'YOKEJEANS()
    '
    'This function is called when option 2 on Slack body form is selected.
    'Draws the FRONT PIECE of a YOKE JEANS and all its details.
    '
    'MODIFISIERING HISTORY:
    'Date:          09/13/06
    '
    'Date:          10/03/06
    'Reason:        The LDART1 variable is no longer drawn for the front piece.
    '********************************************************************************************


    Friend Sub YokeJeans()

        ' Failures are reported through GeneralError with this method's name. PullOnPantsBack and
        ' YokeJeansBack have no handler, so their errors reach the caller.
        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            'Calculate Ss and Inseam from fullness to waist line.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            dpP1.X = FSideHip.X
            ' The point 0.25 above the side hip is the arc's middle point, which gives the side
            ' waist-to-hip curve.
            dpP1.Y = FSideHip.Y + 0.25
            AddArcBP(FSideWaist, dpP1, FSideHip)
            AddLineBP(FSideWaist, CfWaistPt)
            gdFWaistLength = LINELENGTH(FSideWaist, CfWaistPt)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            FilledRectangleMarking(FSideHip)

            'Only draw knee line if seat is higher than knee depth.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt) : LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt) 'add arc
            Select Case udtStyle.LClosure
                Case 9
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            'Draw hemline.
            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            Select Case udtStyle.PantsHemline
                Case 5
                    Select Case udtStyle.PantLegStyle
                        Case 2
                            dpP0.X = FSideHip.X
                            dpP0.Y = FSideHip.Y - (1 + udtSetting.HipShape)
                            dpP1.X = FCrotchExt - 0.75
                            dpP1.Y = FCrotchPt.Y - FCrotchExt
                            RolledCuff(dpP0, Ss, dpP1, Inseam)

                        Case 1, 4 'Straight legged.
                            dpP0.X = FSideHip.X + FGrain + (FHem / 2) - udtSetting.KneeCir
                            dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            dpP1.X = FSideHip.X + FGrain - (FHem / 2) + udtSetting.KneeCir
                            dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                            StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                    End Select
                Case Else
                    DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)

            End Select

            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
            End If

            If udtStyle.LClosure = 9 Then
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            dpP0.X = FSideHip.X / 2
            dpP0.Y = CfWaistPt.Y - 4

            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sProcName, ex)
        End Try

    End Sub
    '********************************************************************************************
    'YOKEJEANSBACK()

    'To draw the BACK PIECE of the JEANS YOKE style. This function is called
    'from the mnuYokeJeans_Click subroutine.
    '
    'MODIFICATION HISTORY:
    '   07/14/11    Set up that seamlines repsent correct Pants Back Length.
    '********************************************************************************************


    Friend Sub YokeJeansBack()

        gActiveCAD.SetLayer(-1, 112)
        gActiveCAD.SetColor(-1, colLBack)

        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        SlackBackPantLength(Ss, Inseam)

        GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y + 0.25
        ' YokeSideWaist lies 1.5 along the side arc from the waist.
        LocatePtArc(BSideWaist, dpP1, BSideHip, 1.5, YokeSideWaist)

        LegLength = LINELENGTH(CbWaistPt, BMidHip)
        ' BackYokePt is one third down the CB line, e.g. 3 for a 9 line.
        Locate(CbWaistPt, BMidHip, LegLength / 3, BackYokePt)

        ' Only the hip-to-yoke part of the side curve goes on this piece; the part above belongs
        ' to the yoke.
        AddArcBP(BSideHip, dpP1, YokeSideWaist)
        AddLineBP(BackYokePt, YokeSideWaist)
        gdYokeLength = LINELENGTH(BackYokePt, YokeSideWaist)

        dpP1.X = BSideHip.X
        dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
        AddLineBP(BSideHip, dpP1)
        FilledRectangleMarking(BSideHip)

        'Draw grainline.
        dpP0.X = BSideHip.X - BGrain
        dpP0.Y = BSideHip.Y
        dpP1.X = BSideHip.X - BGrain
        dpP1.Y = Ss.Y + 2
        DrawGrainline(dpP0, dpP1)
        '*****************************************************************************

        'Only draw knee line if pants length is longer than Knee height.
        If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
            DrawBackKneeline(InseamAtKnee, SsAtKnee)
            gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
        End If

        AddArcBP(BMidHip, BMidCrotch, BCrotchPt) : LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
        AddLineBP(BMidHip, BackYokePt)
        ' The seam above stops at BackYokePt, but the crotch length is still measured from
        ' CbWaistPt. It therefore holds the full back crotch length, including the part cut on the
        ' yoke.
        gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

        DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
        Select Case udtStyle.PantsHemline
            Case 5
                Select Case udtStyle.PantLegStyle
                    Case 2 'Rolled cuff.
                        dpP0.X = BSideHip.X
                        dpP0.Y = BSideHip.Y - (1 + udtSetting.HipShape)
                        dpP1.X = BCrotchPt.X
                        dpP1.Y = BCrotchPt.Y
                        RolledCuff(dpP0, Ss, dpP1, Inseam)

                    Case 1, 4 'Straight legged.
                        dpP0.X = BSideHip.X - BGrain + (BHem / 2) - udtSetting.KneeCir
                        dpP0.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        dpP1.X = BSideHip.X - BGrain - (BHem / 2) + udtSetting.KneeCir
                        dpP1.Y = BSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                        StraightLegRolledCuff(dpP0, Ss, dpP1, Inseam)
                End Select
            Case Else
                DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
        End Select

        If udtSetting.SeamAll > 0 Then
            AddSeams(112, colLBack, True)
        End If
        '
        '*****************************************************************************************
        'Write text.
        '*****************************************************************************************
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = CbWaistPt.Y - 7

        gsPieceName = "Back"
        DrawText(dpP0, 112)

        dpP0.X = FSideHip.X
        dpP0.Y = 0
        SeparatePieces(112, dpP0)

        ' JeansYoke must run here, after this piece is drawn. It reads BackYokePt, YokeSideWaist
        ' and gdYokeLength, which only this sub sets, and its own GetPantDimensions call does not
        ' reset them.
        JeansYoke()

    End Sub
    '********************************************************************************************
    'JEANSYOKE()

    'To draw the JEANS YOKE or LINING for jeans style. This subroutine is
    'called from the mnuYokeJeans click subroutine.
    '********************************************************************************************


    Friend Sub JeansYoke()
        GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
        CalcOneBackPantDartPoint(RDart1, LDart1, DartPt1)
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)

        ' This is the dart angle at DartPt1. The side waist and yoke side points are both turned
        ' about DartPt1 by it, so the dart is taken out of the yoke.
        dAngle = CalcAngle(DartPt1, RDart1, LDart1)

        AddLineBP(CbWaistPt, BackYokePt)

        LegLength = LINELENGTH(DartPt1, BSideWaist)
        LinePt(DartPt1, BSideWaist, LegLength, dAngle, BSideWaist)

        LegLength = LINELENGTH(DartPt1, YokeSideWaist)
        LinePt(DartPt1, YokeSideWaist, LegLength, dAngle, YokeSideWaist)

        ' This puts YokeSideWaist back on the BackYokePt line at gdYokeLength from the back piece.
        ' The yoke seam then stays as long as the seam it joins, whatever the dart rotation did to
        ' it.
        Locate(BackYokePt, YokeSideWaist, gdYokeLength, YokeSideWaist)

        dpP0.X = CbWaistPt.X + 0.25
        dpP0.Y = CbWaistPt.Y
        AddArcBP(CbWaistPt, dpP0, BSideWaist)

        ' This overwrites the back waist length with the yoke's waist arc.
        gdBWaistLength = LENGTHOFARC(CbWaistPt, dpP0, BSideWaist)

        AddLineBP(BSideWaist, YokeSideWaist)
        AddLineBP(BackYokePt, YokeSideWaist)
        If udtSetting.SeamAll > 0 Then
            AddSeams(132, colYBack, True)
        End If

        'Write text.
        dpP0.X = CbWaistPt.X + 1
        dpP0.Y = CbWaistPt.Y - 1
        gsPieceName = "Jeans Yoke"
        DrawText(dpP0, 132)

        dpP0.X = FSideHip.X
        ' The yoke is separated with a Y of 3, unlike the 0 used for the back piece.
        dpP0.Y = 3
        SeparatePieces(132, dpP0)

    End Sub
    '********************************************************************************************
    'PRINCESSSEAMPANTFRONT()

    'This subroutine draws the FRONT PIECE of a PRINCESS SEAM PANTS and all
    'its details. That is, the front piece and also the side front piece. This subroutine
    'is called from the mnuPrincessSeamPants_Click subroutine.
    '
    'Revision History:
    '08/22/03   Repositioned the Side Front piece so that the pieces do
    '           not overlap when rotated. The Front piece is now rotated to the
    '           left and the Side Front piece is rotated to the right when
    '           Rotate to Cut is selected.
    '09/24/03   Included setting to delete start spacing when the Rotate to
    '           Cut option is executed.
    '
    'Revision 09/25/03
    '   Create text after seperate pieces is executed so that the text set up
    '   is not deleted during the wild cut text command.
    'Revision 09/26/03  Set up origin in terms of the grainline/width of the
    '   garment(static_const_value) variable, instead of 2.
    '
    'Revision History:
    '02/13/04   Changed function call to DrawPantsHemline to
    '           DrawPantsFrontHemline as this routine now provides for
    '           both Front and Back Cuff hemlines.
    '
    'Revision History:
    '07/31/04   Include option to not shape the Waist or Side Front waist if the
    '           Side waist style is a straight line. Also changed the setting
    '           to draw text in studio that also draws text outside of the
    '           garment location from a Radiobutton setting to a general setting.
    '
    'Revision 05/25/05
    '   PRINTS
    '   Text(s) will be placed in position of original piece for easy identification
    '   of parts. For example, FRONT and SIDE FRONT angle so they all run the same
    '   direction.
    '
    'Modification dated 12/05/05
    '   Change the way the pieces are aligned on the print so that all left pieces
    '   point in one direction and so are the right pieces.
    '
    'Modification 09/04/06
    '   Adjust text to original requirements.
    '********************************************************************************************

    Friend Sub PrincessSeamPantFront()
        'Define error handler.

        Try


            'Calculate Ss and Inseam from fullness to waist line.
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist, BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            CalcOneFrontPantDartPoint(RDart1, LDart1, DartPt1)

            'Adjust waist for trouser style.
            If udtStyle.LWaist = 3 Then
                RDart1.X = DartPt1.X
                LDart1.X = DartPt1.X
                CfWaistPt.X = 0
                FSideWaist.X = FSideHip.X
            End If

            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            ' Layer 108 is the Front piece. The vertical line from DartPt1 down to Ss.Y is the
            ' princess seam, drawn again on layer 109 so each piece owns its edge.
            AddLineBP(CfWaistPt, RDart1)
            AddLineBP(RDart1, DartPt1)
            FilledCircleMarking(DartPt1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt) : LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt) 'add arc
            Select Case udtStyle.LClosure
                Case 9
                    DrawMarkings(CfWaistPt, FMidHip)
                Case Else
                    AddLineBP(CfWaistPt, FMidHip)
            End Select
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength

            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt1, dpP1)

            'Only draw this kneeline if seat is higher than knee depth.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                ' The knee line splits at DartPt1.X. The Front part is measured here and the Side
                ' Front part is added below, so gdFKneeWidth is the total.
                dpP0.X = DartPt1.X
                dpP0.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(InseamAtKnee, dpP0)
                gdFKneeWidth = LINELENGTH(dpP0, InseamAtKnee)
            End If

            ' The two grainlines are 4 apart, one per piece, e.g. FGrain 6 puts them 8 and 4 from
            ' the side hip.
            dpP0.X = FSideHip.X + (FGrain + 2)
            dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
            dpP1.X = FSideHip.X + (FGrain + 2)
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            If udtMeas.SeatedFigure Then
                dpP0.X = FMidHip.X
                dpP0.Y = FSideHip.Y
                dpP1.X = DartPt1.X
                dpP1.Y = FSideHip.Y

                DrawDartCenter(dpP0, dpP1)

                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y + 0.5
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHip.Y + 0.5
                DrawMarkings(dpP0, dpP1)

                dpP0.X = DartPt1.X
                dpP0.Y = FSideHip.Y - 0.5
                dpP1.X = FMidHip.X
                dpP1.Y = FSideHip.Y - 0.5
                DrawMarkings(dpP0, dpP1)

            End If

            gActiveCAD.SetLayer(-1, 109)
            gActiveCAD.SetColor(-1, colLSFront)

            AddLineBP(LDart1, DartPt1)
            FilledCircleMarking(DartPt1)
            AddLineBP(LDart1, FSideWaist)

            LegLength = LINELENGTH(CfWaistPt, RDart1)
            ' The waist length leaves out the dart intake between RDart1 and LDart1.
            gdFWaistLength = LegLength + LINELENGTH(LDart1, FSideWaist)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            Select Case udtStyle.LWaist
                Case 3
                    Select Case udtStyle.LClosure
                        Case 21
                            DrawMarkings(FSideWaist, FSideHip)
                        Case Else
                            AddLineBP(FSideWaist, FSideHip)
                    End Select
                Case Else
                    AddArcBP(FSideWaist, dpP1, FSideHip)
            End Select

            FilledRectangleMarking(FSideHip)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)

            dpP1.X = DartPt1.X
            dpP1.Y = Ss.Y
            AddLineBP(DartPt1, dpP1)

            'Only draw kneeline if pants length is longer than SEAT height.
            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                dpP1.X = DartPt1.X
                dpP1.Y = FSideWaist.Y - udtSetting.KneeDepth + udtSetting.SsDrop
                DrawKneeline(dpP1, SsAtKnee)
                gdFKneeWidth = gdFKneeWidth + LINELENGTH(SsAtKnee, dpP1)
            End If

            dpP0.X = FSideHip.X + (FGrain - 2)
            dpP0.Y = CfWaistPt.Y - udtSetting.HipDepth
            dpP1.X = FSideHip.X + (FGrain - 2)
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1) 'Draws grain line.

            'Draw the Split Princess seam whether its Inseam Front, Center Front or Cover Front.
            DrawPrincessPantsFrontSSInseam(DartPt1, FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)

            'Draw hemline.
            Select Case udtStyle.PantLegStyle
                ' Other leg styles get no princess hemline.
                Case Is = 1, 2, 5 'Straight Leg or Rolled Cuff.
                    DrawPrincessPantsFrontHemline(DartPt1, Ss, FSideHip, Inseam, FCrotchExt, CfWaistPt, FCrotchPt)
            End Select


            dpP0.X = FSideHip.X + (FGrain + 0.5)
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Front"
            DrawStyleText(dpP0, 108)

            dpP0.X = FSideHip.X + 2
            dpP0.Y = CfWaistPt.Y - (udtSetting.LFDartLength + 1)
            gsPieceName = "Side Front"
            DrawText(dpP0, 109)

            If udtMeas.SeatedFigure Then
                DrawPantsCrotchTuck(DartPt1, FSideHip)      'Crotch tuck for seated figure.
            End If

            If udtMeas.SeatedFigure Then
                DrawFrontHipDart(FSideWaist, FSideHip, 109, colLSFront)      'Dart for seated figure.
            End If


            If udtStyle.LClosure = 21 Then
                FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)
            End If

            If udtStyle.LClosure = 9 Then
                CutOnFlyFront(CfWaistPt, FMidHip)
            End If

            ' Each layer gets its own seam allowance.
            If udtSetting.SeamAll > 0 Then
                AddSeams(108, colLFront, True)
            End If

            If udtSetting.SeamAll > 0 Then
                AddSeams(109, colLSFront, True)
            End If


            If giGarmentType = 5 Then
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.X = 0
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case 2
                        dpP0.X = 0
                        dpP0.Y = -(CfWaistPt.Y + 7)
                    Case Else
                        dpP0.X = 0
                        dpP0.Y = -CfWaistPt.Y
                End Select

                SeparatePieces(108, dpP0)
                ' gdSloperYOffset records the CF waist height used for this offset.
                gdSloperYOffset = CfWaistPt.Y
            End If

            If giGarmentType = 5 Then
                Select Case udtStyle.ULength
                    Case 1, 3
                        dpP0.X = -3
                        dpP0.Y = -(CfWaistPt.Y + 3)
                    Case 2
                        dpP0.X = -3
                        dpP0.Y = -(CfWaistPt.Y + 7)
                    Case Else
                        dpP0.X = -3
                        dpP0.Y = -CfWaistPt.Y
                End Select
            Else
                ' Outside garment type 5, the Front layer is not separated and only the Side Front
                ' moves 3 left.
                dpP0.X = -3
                dpP0.Y = 0
            End If

            SeparatePieces(109, dpP0)

        Catch ex As Exception
            Dim sProcName As String = Reflection.MethodBase.GetCurrentMethod().Name

            GeneralError(sProcName, ex)
        End Try
    End Sub
End Module
