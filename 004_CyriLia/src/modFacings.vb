Option Explicit On

Module modFacings

    Dim dpP0 As Point2d
    Dim dpP1 As Point2d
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
        gActiveCAD.SetLayer(-1, 129)
        gActiveCAD.SetColor(-1, colFacingFront)

        dLength = gdFacingLength
        dWidth = gdFacingWidth

        'Draw Bottom
        dpP0.X = 0
        dpP0.Y = 0

        dpP1.X = 0
        dpP1.Y = dLength
        AddLineBP(dpP0, dpP1)
        ' This runs directly after the first line is drawn, before any other entity is added, so
        ' only that left edge is flagged when CopyPattern is False.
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
        AddLineBP(dpP0, dpP1)

        'Draw Piece Text
        dpP0.X = 0.5
        dpP0.Y = dLength / 2

        DrawText(dpP0, 129)

        'Add Seams
        If udtSetting.SeamAll > 0 And bAddSeams Then
            Call AddSeams(129, colFacingFront, False)
        End If


        ' This comes after AddSeams, so anything drawn on layer 129 is already there when the
        ' piece is separated.
        If udtStyleText.UStyle = "Waistband" Then


            dpP0.X = 3
            dpP0.Y = 5
            Call SeparatePieces(129, dpP0)

        End If


    End Sub ' End General Facing

End Module
