' Draws the facing pieces for crossover sheath fronts. Corner points come from front-draft globals
' (front neck, shoulder, center-front neck and hem, neck top) and from the measurement and setting
' records, so those must already hold the drafted front. Each routine first selects its layer with
' GetLayer. It then builds the outline from separate line segments, names the piece through
' gsPieceName before DrawText, and adds seam allowances only when SeamAll is positive. Any
' exception goes to GeneralError with the routine's own name.
Imports System.Reflection

Imports CADEngineCameo
Module modCollectionsFacings
    ''' <summary>
    ''' Scratch state shared by the three routines. Each routine sets the points it uses before
    ''' drawing with them, so no value has to survive between calls.
    ''' </summary>
    Private colLayerColor As Color
    Private CfNeckPt As Point2d
    Private FExtension As Double = 0
    Private CfHem As Point2d
    Private dpP0, dpP1, dpP2 As Point2d
    Private P0, P1 As Point2d
    Private ShoulderPt As Point2d
    Private iLayerNum As Integer = 0

#Region "Facings"
    '***************************************************************************************************************************************
    'SUB: SheathPleatedCrossoverFacingFront
    '
    'Description: This subroutine will create a front crossover facing.
    '***************************************************************************************************************************************
    Friend Sub SheathPleatedCrossoverFacingFront()

        Dim P4 As New Point2d

        Try

            Call GetLayer(iLayerNum, colLayerColor, LayerConstant.colFacingFrontNum)
            Call GetCfNeckPoint(CfNeckPt)

            ' FExtension is the X that the crossover edge aims at: the bust point less 1, plus
            ' half the button width, plus HALF_INCH. For example, BustPoint 9 and ButtonWidth 1
            ' give 8.5 + HALF_INCH.
            FExtension = udtMeas.BustPoint - 1 + (udtSetting.ButtonWidth / 2 + HALF_INCH)

            P4.X = FExtension
            P4.Y = -udtSetting.LYokeDepth / 2

            CfHem.X = CfNeckPt.X
            CfHem.Y = -udtSetting.FinLength
            ' P0 is where the line from the front neck point through P4 meets the vertical
            ' center-front line from the neck point down to the finished length. The hem point is
            ' then moved to P0.X so the front edge drops straight from P0.
            Call FindInt(gdpFNeckPt, P4, CfNeckPt, CfHem, P0) 'Find P0

            CfHem.X = P0.X
            CfHem.Y = -udtSetting.FinLength

            Call AddLineBP(gdpFNeckPt, gdpCfNeckPt)
            Call DrawCF(P0, CfHem)
            Call AddLineBP(gdpCfNeckPt, gdpCfHem)

            ' ShoulderPt lies FacingWidth along the neck-to-shoulder line, so the facing covers
            ' that much of the shoulder seam.
            Call Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, ShoulderPt)

            Call AddLineBP(gdpFNeckPt, ShoulderPt)

            ' The inner edge sits FacingWidth left of P0. It runs from the center-front neck
            ' height down to the hem and joins back to ShoulderPt.
            P4.X = P0.X - udtSetting.FacingWidth
            P4.Y = gdpCfNeckPt.Y
            Call AddLineBP(ShoulderPt, P4)

            dpP1.X = P0.X - udtSetting.FacingWidth
            dpP1.Y = CfHem.Y
            Call AddLineBP(P4, dpP1)
            Call AddLineBP(gdpCfHem, dpP1)

            P4.X = P0.X
            P4.Y = P0.Y - 2
            gsPieceName = "Facing Front"
            Call DrawText(P4, 129)

            If udtSetting.SeamAll > 0 Then	'Add SeamLine
                Call AddSeams(129, colFacingFront, True)
            End If

        Catch ex As Exception
            Dim strMsg As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(strMsg, ex)
        End Try
    End Sub
    '***************************************************************************************************************************************
    'SUB: SheathCrossoverFacingFront
    '
    'Description: This subroutine will create a front crossover facing.
    '***************************************************************************************************************************************
    Friend Sub SheathCrossoverFacingFront()
        Try

            Call GetLayer(iLayerNum, colLayerColor, LayerConstant.colFacingFrontNum)

            ' The left facing runs from the front neck point to gdpNeckTop, then straight down
            ' from there to the finished length.
            Call AddLineBP(gdpFNeckPt, gdpNeckTop)

            Call Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, ShoulderPt)

            Call AddLineBP(gdpFNeckPt, ShoulderPt)

            CfHem.X = gdpNeckTop.X
            CfHem.Y = -udtSetting.FinLength
            Call AddLineBP(gdpNeckTop, CfHem)

            ' The inner corners sit FacingWidth left of gdpNeckTop, at neck-top height and at hem
            ' height.
            dpP0.X = gdpNeckTop.X - udtSetting.FacingWidth
            dpP0.Y = gdpNeckTop.Y
            Call AddLineBP(ShoulderPt, dpP0)

            dpP1.X = gdpNeckTop.X - udtSetting.FacingWidth
            dpP1.Y = CfHem.Y
            Call AddLineBP(dpP0, dpP1)
            Call AddLineBP(CfHem, dpP1)

            dpP0.X = dpP1.X + HALF_INCH
            dpP0.Y = gdpNeckTop.Y - 2
            gsPieceName = "Left Facing Front"
            Call DrawText(dpP0, iLayerNum)

            If udtSetting.SeamAll > 0 Then    ' Add seams
                Call AddSeams(iLayerNum, colLayerColor, True)
            End If

        Catch ex As Exception
            Dim strMsg As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(strMsg, ex)
        End Try
    End Sub
    '***************************************************************************************************************************************
    'SUB: SheathCrossoverFacingRightFront
    '
    ' Description: This subroutine will draw the right front facing on the pattern layout.
    '***************************************************************************************************************************************
    Friend Sub SheathCrossoverFacingRightFront()
        Try
            Call GetLayer(iLayerNum, colLayerColor, LayerConstant.colFacingRightFrontNum)

            ' Here the front edge is one segment from the neck point straight to the stored
            ' center-front hem. The inner edge goes directly from ShoulderPt to the hem corner
            ' FacingWidth to its left.
            Call AddLineBP(gdpFNeckPt, gdpCfHem)
            Call Locate(gdpFNeckPt, gdpFShldPt, udtSetting.FacingWidth, ShoulderPt)
            Call AddLineBP(gdpFNeckPt, ShoulderPt)

            dpP1.X = gdpCfHem.X - udtSetting.FacingWidth
            dpP1.Y = gdpCfHem.Y
            Call AddLineBP(ShoulderPt, dpP1)

            Call AddLineBP(gdpCfHem, dpP1)

            dpP0.X = dpP1.X + HALF_INCH
            dpP0.Y = gdpCfHem.Y + 2
            gsPieceName = "Right Facing Front"
            Call DrawText(dpP0, iLayerNum)

            If udtSetting.SeamAll > 0 Then    'Add seams
                Call AddSeams(iLayerNum, colLayerColor, True)
            End If

            ' Once labelled and seamed, the piece is moved by (20, 0) and then flipped vertically.
            dpP0.X = 20
            dpP0.Y = 0

            Call SeparatePieces(iLayerNum, dpP0)
            Call FlipSelectedVertical(iLayerNum)

        Catch ex As Exception
            Dim strMsg As String = MethodBase.GetCurrentMethod().Name
            Call GeneralError(strMsg, ex)
        End Try
    End Sub
#End Region
End Module
