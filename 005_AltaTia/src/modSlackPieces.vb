Option Strict Off
Option Explicit On

''' <summary>
''' Slack fronts and backs drafted as the pull-on and darted slacks beside them: darted front,
''' elastic-back back, and the tiered and puzzle slacks built on them.
''' </summary>
Partial Module modSlackStyles

    ''' <summary>
    ''' Darted slack front: the pull-on front's leg, crotch and hem, with the waist drawn through
    ''' the front darts (one, two or three), or the casing of a Full Elastic or Drawstring waist, and
    ''' the side curving from the waist to the hip (marked where a Side Button placket laps it).
    ''' </summary>
    Friend Sub DartedSlacksFront()
        Dim DartPt3 As Point2d
        Try
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip,
                              FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist,
                              BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackFrontPantLength(Ss, Inseam)
            GetFrontKneeLine(FSideWaist, FSideHip, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            Select Case udtStyle.LWaist
                Case 3, 10 : DrawPantsFrontCasing(CfWaistPt, FSideWaist, FSideHip)
                Case Else
                    Select Case udtStyle.NumFWaistDarts
                        Case 0
                            AddLineBP(CfWaistPt, FSideWaist)
                            gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
                        Case 1 : DrawOneFrontPantDart(FSideWaist, RDart1, LDart1, DartPt1)
                        Case 2 : DrawTwoFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2)
                        Case Else : DrawThreeFrontPantDarts(FSideWaist, RDart1, LDart1, DartPt1, RDart2, LDart2, DartPt2, RDart3, LDart3, DartPt3)
                    End Select
            End Select
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)

            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y + 0.25
            If udtStyle.LClosure = 15 Then DrawMarkings(FSideWaist, FSideHip) Else AddArcBP(FSideWaist, dpP1, FSideHip)
            dpP1.X = FSideHip.X
            dpP1.Y = FSideHip.Y - (1.0# + udtSetting.HipShape)
            AddLineBP(FSideHip, dpP1)
            FilledRectangleMarking(FSideHip)

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawKneeline(InseamAtKnee, SsAtKnee)
                gdFKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If

            dpP0.X = FSideHip.X + FGrain
            dpP0.Y = FSideHip.Y
            dpP1.X = FSideHip.X + FGrain
            dpP1.Y = Ss.Y + 2.0#
            DrawGrainline(dpP0, dpP1)

            AddArcBP(FMidHip, FMidCrotch, FCrotchPt)
            LegLength = LENGTHOFARC(FMidHip, FMidCrotch, FCrotchPt)
            AddLineBP(CfWaistPt, FMidHip)
            gdFCrotchLength = LINELENGTH(CfWaistPt, FMidHip) + LegLength
            If udtStyle.LClosure = 15 Then FrontSideButtonClosure(CfWaistPt, FSideWaist, FSideHip)

            DrawPantsFrontSSInseam(FSideHip, FSideWaist, FCrotchExt, FCrotchPt, FGrain, FHem, Ss, Inseam, SsAtKnee.Y)
            DrawPantsFrontHemline(Ss, FSideHip, FSideWaist, Inseam, FCrotchExt, FCrotchPt)
            If udtMeas.SeatedFigure = True Then
                DrawPantsCrotchTuck(FMidHip, FSideHip)
                DrawFrontHipDart(FSideWaist, FSideHip, 108, colLFront)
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
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Slack back with an elastic back waist: the darted back's leg and crotch, with the waist
    ''' drawn by the elastic back darts.
    ''' </summary>
    Friend Sub ElasticSlacksBack()
        Try
            GetPantDimensions(CfWaistPt, CbWaistPt, FSideWaist, BSideWaist, FMidHip, BMidHip, FSideHip, BSideHip, FCrotchPt, BCrotchPt, FMidCrotch, BMidCrotch, FWaist,
                              BWaist, FGrain, BGrain, FHem, BHem, FCrotchExt, BCrotchExt, FDart, BDart, SDart)
            SlackBackPantLength(Ss, Inseam)
            GetBackKneeLine(BSideWaist, BSideHip, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee, InseamAtKnee)

            If udtStyle.WildCut Then
                DrawWildCutElasticPantBackDarts(BSideWaist, CbWaistPt)
            Else
                DrawElasticPantBackDarts(BSideWaist)
            End If
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)

            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y + 0.25
            AddArcBP(BSideWaist, dpP1, BSideHip)
            FilledRectangleMarking(BSideHip)
            dpP1.X = BSideHip.X
            dpP1.Y = BSideHip.Y - (1 + udtSetting.HipShape)
            AddLineBP(BSideHip, dpP1)

            dpP0.X = BSideHip.X - BGrain
            dpP0.Y = BSideHip.Y
            dpP1.X = BSideHip.X - BGrain
            dpP1.Y = Ss.Y + 2
            DrawGrainline(dpP0, dpP1)

            If udtSetting.PantsFinLength > udtSetting.KneeDepth - gdCrotchDepth Then
                DrawBackKneeline(InseamAtKnee, SsAtKnee)
                gdBKneeWidth = LINELENGTH(InseamAtKnee, SsAtKnee)
            End If
            AddArcBP(BMidHip, BMidCrotch, BCrotchPt)
            LegLength = LENGTHOFARC(BMidHip, BMidCrotch, BCrotchPt)
            AddLineBP(BMidHip, CbWaistPt)
            gdBCrotchLength = LINELENGTH(CbWaistPt, BMidHip) + LegLength

            DrawPantsBackSSInseam(BSideHip, BSideWaist, BCrotchExt, BCrotchPt, BGrain, BHem, Ss, Inseam, SsAtKnee.Y)
            DrawPantsBackHemline(Ss, Inseam, BSideHip, BSideWaist)
            If udtSetting.SeamAll > 0 Then AddSeams(112, colLBack, True)

            dpP0.X = -(gdBodyWidth - 2)
            dpP0.Y = CbWaistPt.Y - 4
            gsPieceName = "Back"
            DrawText(dpP0, 112)
            GetSeparatePiecesBackOffset(dpP0)
            SeparatePieces(112, dpP0)
            gdBackXOffset = dpP0.X
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Marks the tier seams across a leg: iTiers tiers of equal depth from the hip line
    ''' (side and crotch) down to the hem (side seam and inseam ends).
    ''' </summary>
    Private Sub DrawLegTiers(ByVal SideTop As Point2d, ByVal CrotchTop As Point2d, ByVal SideHem As Point2d, ByVal InseamHem As Point2d, ByVal iTiers As Integer, Optional ByVal dMoved As Double = 0)
        Dim i As Integer
        Dim dpSide, dpInseam As Point2d
        For i = 1 To iTiers - 1
            Locate(SideTop, SideHem, LINELENGTH(SideTop, SideHem) * i / iTiers, dpSide)
            Locate(CrotchTop, InseamHem, LINELENGTH(CrotchTop, InseamHem) * i / iTiers, dpInseam)
            ' the back was moved beside the front (SeparatePieces) before its tiers are drawn
            dpSide.X += dMoved : dpInseam.X += dMoved
            DrawMarkings(dpSide, dpInseam)
        Next
    End Sub

    ''' <summary>
    ''' Tiered slacks: the pull-on front cut in tiers below the crotch (three, or the tiers set).
    ''' </summary>
    Friend Sub TieredSlacksFront()
        Try
            PullOnPantsFront()
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            DrawLegTiers(FSideHip, FCrotchPt, Ss, Inseam, IIf(udtStyle.NumTiers > 1, udtStyle.NumTiers, 3))
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub TieredSlacksBack()
        Try
            PullOnPantsBack()
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)
            DrawLegTiers(BSideHip, BCrotchPt, Ss, Inseam, IIf(udtStyle.NumTiers > 1, udtStyle.NumTiers, 3), FSideHip.X)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Puzzle slacks: the pull-on leg (the darted one with its casing for a Full Elastic or
    ''' Drawstring waist) cut by a curved seam from the side hip down across the thigh to the
    ''' inseam half-way to the hem.
    ''' </summary>
    Friend Sub PuzzleSlacksFront()
        Try
            If udtStyle.LWaist = 3 Or udtStyle.LWaist = 10 Then DartedSlacksFront() Else PullOnPantsFront()
            gActiveCAD.SetLayer(-1, 108)
            gActiveCAD.SetColor(-1, colLFront)
            DrawPuzzleSeam(FSideHip, FCrotchPt, Inseam)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub PuzzleSlacksBack()
        Try
            If udtStyle.LWaist = 3 Or udtStyle.LWaist = 10 Then DartedSlacksBack() Else PullOnPantsBack()
            gActiveCAD.SetLayer(-1, 112)
            gActiveCAD.SetColor(-1, colLBack)
            DrawPuzzleSeam(BSideHip, BCrotchPt, Inseam, FSideHip.X)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub DrawPuzzleSeam(ByVal SideHip As Point2d, ByVal CrotchPt As Point2d, ByVal InseamHem As Point2d, Optional ByVal dMoved As Double = 0)
        Dim dpEnd, dpMid As Point2d
        Locate(CrotchPt, InseamHem, LINELENGTH(CrotchPt, InseamHem) / 2, dpEnd)
        LocateMid(SideHip, dpEnd, dpMid)
        dpMid.Y = dpMid.Y - 1
        ' the back was moved beside the front (SeparatePieces) before its seam is drawn
        SideHip.X += dMoved : dpMid.X += dMoved : dpEnd.X += dMoved
        AddArcBP(SideHip, dpMid, dpEnd)
    End Sub

End Module
