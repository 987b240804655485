' Members copied from sibling programs for callers in AltaTia
Option Strict Off
Option Explicit On


Partial Module modFacings

    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
    Dim dpp2 As Point2d
    Dim P0 As Point2d
    Dim P1 As Point2d
    Dim P2 As Point2d
    Dim bReturnVal As Boolean
    Dim dLegLength As Double

    '*************************************************************************************************************************
    ' Name: RectangleTemplate
    ' Input(s)
    '
    ' Purpose: This routine draws a simple rectangle with seams.
    '
    ' Revisions  :
    '
    '*************************************************************************************************************************
    Friend Sub RectangleTemplate(dLength As Double, dWidth As Double, sText As String, iLayerNum As Integer, LayerColor As Color)

        gActiveCAD.SetLayer(-1, iLayerNum)
        gActiveCAD.SetColor(-1, LayerColor)

        'Draw Bottom
        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = 0
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)

        'Draw Right Side
        dpP0.X = 0
        dpP0.Y = dLength

        dpP1.X = dWidth
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)

        'Draw Top
        dpP0.X = dWidth
        dpP0.Y = dLength

        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        'Draw Left Side
        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = dWidth
        dpP1.Y = 0
        AddLineBP(dpP0, dpP1)

        ' Add the text to the middle of the box
        dpP0.X = dWidth / 2
        dpP0.Y = dLength / 2
        AddText(dpP0, sText, 90, udtText.TextHeight)

        ' "Trimmed" suppresses seams. There is no caller flag here, unlike GeneralFacing.
        Select Case udtStyleText.LStyle
            Case "Trimmed"
            Case Else
                If udtSetting.SeamAll > 0 Then
                    Call AddSeams(iLayerNum, LayerColor, False)
                End If
        End Select

        ' These three style checks are independent; more than one may call SeparatePieces, each
        ' with its own offset.
        Select Case udtStyleText.SleeveTreatment
            Case "Tie Opening"
                dpP0.X = 9
                dpP0.Y = 0
                Call SeparatePieces(iLayerNum, dpP0)
            Case Else
        End Select

        Select Case udtStyle.BNeckline
            Case 44
                ' The offset moves the piece left, e.g. gdBodyWidth 12 gives -(12 + 8) = -20.
                dpP0.X = -(gdBodyWidth + gdBodyWidth / 1.5)
                dpP0.Y = 0
                Call SeparatePieces(iLayerNum, dpP0)
            Case Else
        End Select

        Select Case udtStyle.TrainStyle
            Case 2
                dpP0.X = 9
                dpP0.Y = 0
                Call SeparatePieces(iLayerNum, dpP0)
            Case Else
        End Select

    End Sub ' End RectangleTemplate

End Module
