Option Strict Off
Option Explicit On

''' <summary>
''' Drop skirts hung from a yoke, a dropped waist or an empire bodice, drafted as
''' DropSkirtStraightFront drafts the straight one: waist and hip from the drop waist, hem from
''' CalcFrontDropSkirtHemline, centre front seams, side seam, hem shape, label and seams on
''' piece 108. The front is cut twice for the back.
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
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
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
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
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
        Catch ex As Exception
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
