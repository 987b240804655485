Option Strict Off
Option Explicit On

''' <summary>
''' Yoked dress bodices: the dress front or back is drafted whole, the yoke is drafted from its
''' neck, shoulder and armhole points by the yoke routines (modYokes), and the yoke seam is marked
''' across the bodice. Yoke seams (YokeSeam): 1 armscye, 2 shoulder, 3 chest, 4 neckline.
''' </summary>
Partial Module modDressBodices

    Private Sub DressYokeFront(ByVal iYokeSeam As Integer)
        Dim YokeSsPt As modStructures.Point2d
        Dim dYokeDepth As Double
        Try
            DressFront()
            LArmMid.X = ArmscyeTop.X
            LArmMid.Y = ArmscyeTop.Y - 0.25
            Select Case iYokeSeam
                Case 1
                    ' Yoke styles 1 and 4 put the yoke at notch level; others drop it by FYokeDepth.
                    If udtStyle.YokeStyle = 1 Or udtStyle.YokeStyle = 4 Then dYokeDepth = ArmscyeTop.Y Else dYokeDepth = ArmscyeTop.Y - udtSetting.FYokeDepth
                    ArmscyeYokeFront(ShoulderPt, ArmscyeTop, UarmMid, LArmMid, FArmDepth, 0, dYokeDepth)
                    YokeSsPt = ArmscyeTop
                Case 2
                    dYokeDepth = udtMeas.Cf - udtSetting.FNeckDepth - udtSetting.FYokeDepth
                    ShoulderYokeFront(NeckPt, ShoulderPt, ArmscyeTop, UarmMid, LArmMid, FArmDepth, 0, dYokeDepth)
                    YokeSsPt = ShoulderPt
                Case 3
                    ' The chest yoke ends FYokeDepth down the side seam from the armhole depth.
                    Locate(FArmDepth, FSideWaist, udtSetting.FYokeDepth, YokeSsPt)
                    dYokeDepth = YokeSsPt.Y
                    ChestYokeFront(ShoulderPt, YokeSsPt, ArmscyeTop, UarmMid, LArmMid, FArmDepth, 0)
                Case 4
                    dYokeDepth = udtMeas.Cf - udtSetting.FNeckDepth
                    NecklineYokeFront(ShoulderPt, ArmscyeTop, UarmMid, LArmMid, FArmDepth, 0, dYokeDepth)
                    YokeSsPt = ArmscyeTop
            End Select
            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            dpP0.X = 0
            dpP0.Y = dYokeDepth
            DrawMarkings(dpP0, YokeSsPt)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Private Sub DressYokeBack(ByVal iYokeSeam As Integer)
        Dim YokeSsPt As modStructures.Point2d
        Dim dYokeDepth As Double
        Try
            DressBack()
            Select Case iYokeSeam
                Case 1
                    If udtStyle.YokeStyle = 1 Or udtStyle.YokeStyle = 4 Then dYokeDepth = ArmscyeTop.Y Else dYokeDepth = ArmscyeTop.Y - udtSetting.BYokeDepth
                    ArmscyeYokeBack(BNeckPt, ShoulderPt, UarmMid, ArmscyeTop, BArmDepth, dYokeDepth)
                    YokeSsPt = ArmscyeTop
                Case 2
                    dYokeDepth = udtMeas.Cb - udtSetting.BNeckDepth - udtSetting.BYokeDepth
                    ShoulderYokeBack(BNeckPt, ShoulderPt, UarmMid, ArmscyeTop, BArmDepth, dYokeDepth)
                    YokeSsPt = ShoulderPt
                Case 3
                    Locate(BArmDepth, BSideWaist, udtSetting.BYokeDepth, YokeSsPt)
                    dYokeDepth = YokeSsPt.Y
                    ChestYokeBack(BNeckPt, ShoulderPt, YokeSsPt, UarmMid, ArmscyeTop, BArmDepth)
                Case 4
                    dYokeDepth = udtMeas.Cb - udtSetting.BNeckDepth
                    NecklineYokeBack(BNeckPt, ShoulderPt, UarmMid, ArmscyeTop, BArmDepth, dYokeDepth)
                    YokeSsPt = ArmscyeTop
            End Select
            ' DressBack has moved the back across by gdBackXOffset; its yoke seam goes with it.
            gActiveCAD.SetLayer(-1, 104)
            gActiveCAD.SetColor(-1, colUBack)
            dpP0.X = -gdBodyWidth + gdBackXOffset
            dpP0.Y = dYokeDepth
            dpP1.X = YokeSsPt.X + gdBackXOffset
            dpP1.Y = YokeSsPt.Y
            DrawMarkings(dpP0, dpP1)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub DressArmscyeYokeFront()
        DressYokeFront(1)
    End Sub

    Friend Sub DressShoulderYokeFront()
        DressYokeFront(2)
    End Sub

    Friend Sub DressChestYokeFront()
        DressYokeFront(3)
    End Sub

    Friend Sub DressNecklineYokeFront()
        DressYokeFront(4)
    End Sub

    Friend Sub DressArmscyeYokeBack()
        DressYokeBack(1)
    End Sub

    Friend Sub DressShoulderYokeBack()
        DressYokeBack(2)
    End Sub

    Friend Sub DressChestYokeBack()
        DressYokeBack(3)
    End Sub

    Friend Sub DressNecklineYokeBack()
        DressYokeBack(4)
    End Sub

End Module

Partial Module modDressSundresses

    ''' <summary>
    ''' Yoked sundress: the sundress front (and back), with a yoke cut from the top of the front
    ''' FYokeDepth deep: the top edge from centre front to the armhole, down the side and straight
    ''' across to centre front, which lies on the fold.
    ''' </summary>
    Friend Sub DressSundressYokedFront()
        Dim YokeSsPt, YokeCfPt, dpMid As Point2d
        Dim dDepth As Double = udtSetting.FYokeDepth
        Try
            DressSundressFront()
            If dDepth <= 0 Then dDepth = 2
            Locate(FArmDepth, FSideWaist, dDepth, YokeSsPt)
            YokeCfPt.X = 0
            YokeCfPt.Y = CfNeckPt.Y - dDepth

            gActiveCAD.SetLayer(-1, 100)
            gActiveCAD.SetColor(-1, colUFront)
            DrawMarkings(YokeCfPt, YokeSsPt)

            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            dpMid.X = CfNeckPt.X - 0.25
            dpMid.Y = CfNeckPt.Y
            AddArcBP(CfNeckPt, dpMid, FArmDepth)
            AddLineBP(FArmDepth, YokeSsPt)
            AddLineBP(YokeSsPt, YokeCfPt)
            DrawCF(YokeCfPt, CfNeckPt)
            dpP0.X = FArmDepth.X / 2
            dpP0.Y = YokeCfPt.Y + dDepth / 2
            gsPieceName = "Yoke Front"
            DrawText(dpP0, 131)
            If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
            dpP0.X = 0
            dpP0.Y = 5
            SeparatePieces(131, dpP0)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module

Partial Module modSheathDolmanStyles

    ''' <summary>
    ''' Yoked dolman sheath front: the dolman front, with a yoke cut from its neck, shoulder and
    ''' sleeve down to the underarm and across to centre front, as the yoked dolman dress does.
    ''' </summary>
    Friend Sub SheathYokedDolmanFront()
        Try
            SheathDolmanFront()
            DrawDolmanYokeFront()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub SheathYokedDolmanPrincessFront()
        Try
            SheathDolmanShoulderPrincessFront()
            DrawDolmanYokeFront()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub SheathYokedDolmanBack()
        Try
            SheathDolmanBack()
            DrawDolmanYokeBack()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    Friend Sub SheathYokedDolmanPrincessBack()
        Try
            SheathDolmanShoulderPrincessBack()
            DrawDolmanYokeBack()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' The yoke level: 1.5 above the underarm point (half-way along the underarm seam), lowered
    ''' by the yoke depth for yoke styles 2 and 3.
    ''' </summary>
    Private Function DolmanYokeLevel(ByVal ArmDepth As Point2d, ByVal dYokeDepth As Double, ByRef UnderarmPt As Point2d) As Double
        Locate(ArmDepth, BottomWristPt, LINELENGTH(ArmDepth, BottomWristPt) / 2, UnderarmPt)
        Select Case udtStyle.YokeStyle
            Case 2, 3
                Return UnderarmPt.Y + 1.5 - dYokeDepth
            Case Else
                Return UnderarmPt.Y + 1.5
        End Select
    End Function

    Private Sub DrawDolmanYokeFront()
        Dim UnderarmPt, YokePt As Point2d
        YokePt.X = 0
        YokePt.Y = DolmanYokeLevel(FArmDepth, udtSetting.FYokeDepth, UnderarmPt)
        gActiveCAD.SetLayer(-1, 100)
        gActiveCAD.SetColor(-1, colUFront)
        DrawMarkings(YokePt, UnderarmPt)

        gActiveCAD.SetLayer(-1, 131)
        gActiveCAD.SetColor(-1, colYFront)
        DrawYokeFrontNeckline(YokePt.Y)
        AddLineBP(NeckPt, TopWristPt)
        AddLineBP(TopWristPt, BottomWristPt)
        AddLineBP(BottomWristPt, UnderarmPt)
        AddLineBP(UnderarmPt, YokePt)
        dpP0.X = NeckPt.X - 1
        dpP0.Y = YokePt.Y + 1
        gsPieceName = "Yoke Front"
        DrawText(dpP0, 131)
        If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
        dpP0.X = 0
        dpP0.Y = 5
        SeparatePieces(131, dpP0)
    End Sub

    Private Sub DrawDolmanYokeBack()
        Dim UnderarmPt, YokePt As Point2d
        YokePt.X = -gdBodyWidth
        YokePt.Y = DolmanYokeLevel(BArmDepth, udtSetting.BYokeDepth, UnderarmPt)
        gActiveCAD.SetLayer(-1, 132)
        gActiveCAD.SetColor(-1, colYBack)
        DrawYokeBackNeckline(YokePt.Y)
        AddLineBP(NeckPt, TopWristPt)
        AddLineBP(TopWristPt, BottomWristPt)
        AddLineBP(BottomWristPt, UnderarmPt)
        AddLineBP(UnderarmPt, YokePt)
        dpP0.X = NeckPt.X + 1
        dpP0.Y = YokePt.Y + 1
        gsPieceName = "Yoke Back"
        DrawText(dpP0, 132)
        If udtSetting.SeamAll > 0 Then AddSeams(132, colYBack, True)
        GetSeparatePiecesBackOffset(dpP0)
        dpP0.Y = 5
        SeparatePieces(132, dpP0)
    End Sub

End Module

Partial Module modSheathYoked

    ''' <summary>
    ''' Decorative yoke of the deco sheath: the piece above the upper front, from the neckline and
    ''' the inner half of the shoulder down to the seam that runs from the shoulder midpoint to
    ''' 2 in from centre front, 2 above the yoke level (5 below the neckline depth), and centre
    ''' front at the yoke level.
    ''' </summary>
    Friend Sub DecoYokeFront(ByVal NeckPt As modStructures.Point2d, ByVal ShoulderPt As modStructures.Point2d, ByVal ArmscyeTop As modStructures.Point2d,
                             ByVal UArmMid As modStructures.Point2d, ByVal LArmMid As modStructures.Point2d, ByVal FArmDepth As modStructures.Point2d)
        Dim dpYoke, dpNCf, dpMidShoulder As modStructures.Point2d
        Try
            dpYoke.X = 0
            dpYoke.Y = udtMeas.Cf - udtSetting.FNeckDepth - 5
            dpNCf.X = -2
            dpNCf.Y = dpYoke.Y + 2
            LocateMid(NeckPt, ShoulderPt, dpMidShoulder)

            DrawYokeFrontNeckline(dpYoke.Y)
            gActiveCAD.SetLayer(-1, 131)
            gActiveCAD.SetColor(-1, colYFront)
            AddLineBP(NeckPt, dpMidShoulder)
            AddLineBP(dpMidShoulder, dpNCf)
            AddLineBP(dpNCf, dpYoke)
            dpP0.X = -2
            dpP0.Y = dpNCf.Y + 2
            gsPieceName = "Yoke Front"
            DrawText(dpP0, 131)
            If udtSetting.SeamAll > 0 Then AddSeams(131, colYFront, True)
            dpP0.X = 0
            dpP0.Y = 5
            SeparatePieces(131, dpP0)
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
