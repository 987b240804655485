' Draws rectangular pattern pieces on the active CAD drawing. Each routine sets a layer and color,
' then traces an outline from the origin with AddLineBP, dWidth along X and dLength along Y. It
' then places a label and, when the global seam allowance is positive, calls AddSeams for the same
' layer and color. Drawing points are kept in module-level Point2d fields shared by all routines.
' Depending on style settings, some routines finish by passing an offset to SeparatePieces after
' the outline and seams are drawn.
Option Explicit On

Module modFacings
    '**************************************************
    ' Purpose    :This module contains all the facings
    '
    ' Revisions
    '***************************************************


    Dim dpP0 As Point2d
    ''' <summary>
    ''' Shared scratch points; every routine here sets both coordinates of a point before passing it
    ''' on, so nothing carries over from an earlier call.
    ''' </summary>
    Dim dpP1 As Point2d
    Dim dpp2 As Point2d
    Dim P1 As Point2d
    Dim P0 As Point2d
    Dim P2 As Point2d
    Dim dLegLength As Double
    Dim bReturnVal As Boolean

    '*************************************************************************************************************************
    ' Name: GeneralFacing
    ' Input(s)
    '
    ' Purpose: This routine draws The General botton facings No Style-specific paramenters are required
    '
    ' Revisions  :
    '
    '*************************************************************************************************************************
    Friend Sub GeneralFacing(bAddSeams As Boolean, CopyPattern As Boolean)
        '*** Declare the variables

        Dim dLength As Double
        Dim dWidth As Double
        ' Layer 129 is fixed here and reused for the label and the seams, so all parts of the
        ' facing share one layer.
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        dLength = gdFacingLength
        dWidth = gdFacingWidth

        'Draw Bottom
        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = 0
        ' The corners are (0,0), (0,L), (W,L) and (W,0); with width 3 and length 10 the piece
        ' spans X 0 to 3 and Y 0 to 10.
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)
        ' Only this first edge is tagged: its handle is read into glEHandle0 right after it is
        ' added and passed to SetDoNotCopyXData.
        If Not CopyPattern Then
            bReturnVal = gActiveCAD.Last(glEHandle0)
            Call SetDoNotCopyXData(glEHandle0)
        End If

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
        ' Runs from (0,0) to (dWidth,0), which closes the rectangle.
        AddLineBP(dpP0, dpP1)

        'Draw Piece Text
        dpP0.X = 0.5
        ' The label sits 0.5 in from the X=0 edge, at half the length.
        dpP0.Y = dLength / 2

        DrawText(dpP0, 129)

        'Add Seams
        If udtSetting.SeamAll > 0 And bAddSeams Then
            Call AddSeams(129, colFacingFront, False)
        End If


        If udtStyleText.UStyle = "Waistband" Then


            dpP0.X = 3
            dpP0.Y = 5
            ' For a waistband, SeparatePieces receives the fixed offset (3,5) after the seams are
            ' drawn.
            Call SeparatePieces(129, dpP0)

        End If


    End Sub ' End General Facing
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
        ' The text is placed at the center and rotated 90; a 4 by 12 piece puts it at (2,6).
        AddText(dpP0, sText, 90, udtText.TextHeight)

        Select Case udtStyleText.LStyle
            ' The "Trimmed" lower style skips seams even when SeamAll is positive.
            Case "Trimmed"
            Case Else
                If udtSetting.SeamAll > 0 Then
                    Call AddSeams(iLayerNum, LayerColor, False)
                End If
        End Select

        ' The three Select blocks below are independent, so more than one SeparatePieces call can
        ' run for the same layer.
        Select Case udtStyleText.SleeveTreatment
            Case "Tie Opening"
                dpP0.X = 9
                dpP0.Y = 0
                Call SeparatePieces(iLayerNum, dpP0)
            Case Else
        End Select

        Select Case udtStyle.BNeckline
            Case 44
                ' The X offset is negative and grows with body width: a gdBodyWidth of 6 gives -(6
                ' + 4) = -10.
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
    ''' <summary>
    ''' Draws only three edges and leaves the Y=0 edge open. That edge is handed to DrawMarkings
    ''' instead, and this routine calls no SeparatePieces.
    ''' </summary>
    Friend Sub RectangleTemplateFold(dLength As Double, dWidth As Double, sText As String, iLayerNum As Integer, LayerColor As Color)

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

        ' The marking runs past both ends by the seam allowance; with width 5 and SeamAll 0.5 it
        ' spans X -0.5 to 5.5.
        dpP0.X = -udtSetting.SeamAll
        dpP0.Y = 0

        dpP1.X = dWidth + udtSetting.SeamAll
        dpP1.Y = 0

        DrawMarkings(dpP0, dpP1)

        ' Add the text to the middle of the box
        dpP0.X = dWidth / 2
        dpP0.Y = dLength / 2
        ' DrawText receives no text argument, so the label is passed through gsPieceName here.
        gsPieceName = sText
        DrawText(dpP0, iLayerNum)

        If udtSetting.SeamAll > 0 Then
            Call AddSeams(iLayerNum, LayerColor, False)
        End If

    End Sub ' End RectangleTemplateFold

End Module
