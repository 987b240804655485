Option Strict Off
Option Explicit On

''' <summary>
''' Drop skirts hung from a yoke, a dropped waist or an empire bodice, drafted as
''' DropSkirtStraightFront drafts the straight one: waist and hip from the drop waist, hem from
''' CalcFrontDropSkirtHemline, centre front seams, side seam, hem shape, label and seams on
''' piece 108. Each front hands on to its back ported from 011 (the draped front to the
''' straight back, as in 011).
''' </summary>
Partial Module modDressDropSkirts

    ''' <summary>
    ''' Draws the lines every drop skirt shares once its side waist and side hem are placed.
    ''' </summary>
    Private Sub FinishDropSkirtFront()
        AddLineBP(CfWaistPt, FSideWaist)
        FilledRectangleMarking(FSideWaist)
        AddLineBP(FSideWaist, FSideHem)
        Select Case udtStyle.TrainStyle
            Case 1
                Call CutOnTrainStraightFront(CfHem, FSideHem)
            Case Else
                Call SkirtFrontHemShapes(CfHem, FSideHem)
        End Select
        gdFWaistLength = LINELENGTH(CfWaistPt, FSideWaist)
        gdFHemline = LINELENGTH(CfHem, FSideHem)
        dpP0.X = -4
        dpP0.Y = CfWaistPt.Y - 4
        gsPieceName = "Skirt Front"
        DrawText(dpP0, 108)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(108, colLFront, True)
        End If
    End Sub

    ''' <summary>
    ''' Flared drop skirt: the side seam swings out from the side waist by the hem flare.
    ''' </summary>
    Friend Sub DropSkirtFlared()
        Try
            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            FSideHem.X = FSideHem.X - udtSetting.HemFlare
            Call DropSkirtFrontSeams(CfWaistPt, CfHem, eaLayers.L_FRONT, colLFront)
            FinishDropSkirtFront()
            Call DropSkirtFlaredBack()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Flared back (112), ported from 011; the flared front hands on to it.
    ''' </summary>
    Friend Sub DropSkirtFlaredBack()

        colLayerColor = colLBack
        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        Call DropSkirtBackSeams(CbWaistPt, CbHem, eaLayers.L_BACK, colLBack)
        AddLineBP(CbWaistPt, BSideWaist)
        FilledRectangleMarking(BSideWaist)

        dAngle = INCHtoRAD(BSideWaist, BSideHem, udtSetting.HemFlare)
        If udtSetting.FlareDepth = 0 Then
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSidePivot, BSideHem)
        Else
            BSidePivot.X = BSideWaist.X
            BSidePivot.Y = BSideWaist.Y - udtSetting.FlareDepth
            LegLength = LINELENGTH(BSidePivot, BSideHem)
            LinePt(BSidePivot, BSideHem, LegLength, dAngle, BSideHem)
            AddLineBP(BSideWaist, BSidePivot)
            AddLineBP(BSidePivot, BSideHem)
        End If
        dpP1.X = CbHem.X + 3
        dpP1.Y = CbHem.Y
        DrawHemlineCurve(CbHem, dpP1, BSideHem)
        gdBHemline = LENGTHOFARC(CbHem, dpP1, BSideHem) + gdBHemlineExt

        If udtSetting.SeamAll > 0 Then
            Locate(BSidePivot, BSideHem, udtSetting.SeamAll, P0)
            LinePt(BSidePivot, P0, udtSetting.SeamAll, gdRAngle, P0)
            Locate(BSideHem, BSidePivot, udtSetting.SeamAll, P1)
            LinePt(BSideHem, P1, udtSetting.SeamAll, -gdRAngle, P1)
            Locate(P1, P0, -udtSetting.HemWidth, P0)
            Locate(BSideHem, BSidePivot, -udtSetting.HemWidth, P2)
            DrawHemlineSeam(P0, P1)
            dpP2.X = CbHem.X
            dpP2.Y = CbHem.Y - udtSetting.HemWidth
            dpP1.X = CbHem.X + 3
            dpP1.Y = CbHem.Y - udtSetting.HemWidth
            DrawHemlineSeamCurve(P2, dpP1, dpP2)
            DrawHemlineSeam(P2, P0)

        End If

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = CbWaistPt.Y - 2
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(112, colLBack, True)
        End If

        Call GetSeparatePiecesBackOffset(dpP0)
        dpP0.X = Math.Min(dpP0.X, Math.Min(FSideWaist.X, FSideHem.X) - Math.Max(BSideWaist.X, BSideHem.X) - 3)
        Select Case giGarmentType
            Case 16
                dpP0.Y = -3
        End Select
        Call SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' Gathered drop skirt: a rectangle as wide as the drop waist times the gather ratio, its side
    ''' hanging straight; gather markings along the waist.
    ''' </summary>
    Friend Sub DropSkirtGathered()
        Dim dRatio As Double = udtSetting.SkirtGathers
        Try
            If dRatio < 1 Then dRatio = 1
            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            Call DropSkirtFrontSeams(CfWaistPt, CfHem, eaLayers.L_FRONT, colLFront)
            ' The widest of waist and hip is gathered by the ratio, e.g. 10 at ratio 2 gives 20.
            FSideWaist.X = Math.Min(FSideWaist.X, FSideHip.X) * dRatio
            FSideHem.X = FSideWaist.X
            FinishDropSkirtFront()
            dpP0.X = CfWaistPt.X - 1 : dpP0.Y = CfWaistPt.Y - 0.5
            dpP1.X = FSideWaist.X + 1 : dpP1.Y = FSideWaist.Y - 0.5
            DrawMarkings(dpP0, dpP1)
            Call DropSkirtGatheredBack()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

    ''' <summary>
    ''' Gathered back (112), ported from 011; the gathered front hands on to it.
    ''' </summary>
    Friend Sub DropSkirtGatheredBack()

        colLayerColor = colLBack
        Call GetHip(FHip, BHip)
        Call GetDropBackWaistHip(BSideWaist, BSideHip)
        Call CalcBackDropSkirtHemline(CbHem, BSideHip, BSideHem)
        Call DropSkirtBackSeams(CbWaistPt, CbHem, eaLayers.L_BACK, colLBack)
        ' The back side is measured from centre back: X = -(gdBodyWidth - SkirtGathers x BHip).
        BSideWaist.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
        BSideHem.X = -(gdBodyWidth - (udtSetting.SkirtGathers * BHip))
        BSideHem.Y = CbHem.Y
        Call DropSkirtBackSeams(CbWaistPt, CbHem, eaLayers.L_BACK, colLBack)

        AddLineBP(BSideWaist, CbWaistPt)
        FilledRectangleMarking(BSideWaist)
        AddLineBP(BSideWaist, BSideHem)

        Select Case udtStyle.TrainStyle
            Case 1
                Call CutOnTrainStraightBack(CbHem, BSideHem)
            Case Else
                Call SkirtBackHemShapes(CbHem, BSideHem)
        End Select

        dpP0.X = -(gdBodyWidth - 2)
        dpP0.Y = BSideHem.Y + 2
        gsPieceName = "Skirt Back"
        DrawText(dpP0, 112)
        If udtSetting.SeamAll > 0 Then
            Call AddSeams(112, colLBack, False)
        End If

        ' Worked example: gathers 2 and BHip 9 move the back piece 27 to the left, which is 1.5
        ' times its width.
        dpP0.X = -(udtSetting.SkirtGathers * BHip * 1.5)
        dpP0.Y = 0
        Select Case giGarmentType
            Case 16
                dpP0.Y = -3
        End Select
        Call SeparatePieces(112, dpP0)
    End Sub

    ''' <summary>
    ''' Draped drop skirt: the side waist is extended by three drape folds, each a pleat width
    ''' deep, marked as fold lines running down to the centre front at hip level.
    ''' </summary>
    Friend Sub DropDrapedSkirt()
        Dim iFold As Integer
        Dim dFold As Double = udtSetting.PleatWidth
        Try
            If dFold <= 0 Then dFold = 1
            Call GetHip(FHip, BHip)
            Call GetDropFrontWaistHip(FSideWaist, FSideHip)
            Call CalcFrontDropSkirtHemline(CfHem, FSideHip, FSideHem)
            Call DropSkirtFrontSeams(CfWaistPt, CfHem, eaLayers.L_FRONT, colLFront)
            FSideWaist.X = FSideWaist.X - 3 * dFold
            FSideWaist.Y = FSideWaist.Y + 3 * dFold
            FinishDropSkirtFront()
            dpP1.X = 0
            dpP1.Y = FSideHip.Y
            For iFold = 1 To 3
                Locate(FSideWaist, FSideHem, iFold * dFold * 2, dpP0)
                DrawMarkings(dpP0, dpP1)
            Next
            Call DropSkirtStraightBack()
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
