Module modGarmentTypes
    ''' <summary>
    ''' Fills XCoor/YCoor, the offset of each tag point from the base size to the size at
    ''' giSizeCounter, for the piece at giPieceCounter: the client routine builds the size's points
    ''' from ClientValues, the base routine the base size's points from BaseValues and subtracts.
    ''' Only the pants and applied pocket drafts are in this program; any other piece gets no
    ''' offsets.
    ''' </summary>
    Friend Sub GetGarmentType()

        ' The arrays start empty for each size, so a piece with no draft keeps its base shape.
        ReDim XCoor(27)
        ReDim YCoor(27)

        Select Case udtStyle.iGarmentType

            ' Combined garments name their lower pieces with a prefix ("Pant Back").
            Case 1, 2, 3, 4, 5, 6, 7, 10
                Select Case udtPatterns.PieceTypes(giPieceCounter)
                    Case "Pant Front",
                         "Pant Side Front"
                        PantsFrontClient()
                        PantsFront()

                    Case "Pant Back",
                         "Pant Side Back"
                        PantsBackClient()
                        PantsBack()
                End Select

            Case 9
                Rem PANTS
                Select Case udtPatterns.PieceTypes(giPieceCounter)
                    Case "Front",
                         "Side Front",
                         "Front Waist Facing"
                        PantsFrontClient()
                        PantsFront()

                    Case "Back",
                         "Side Back",
                         "Back Waist Facing"
                        PantsBackClient()
                        PantsBack()
                End Select

        End Select

        Select Case udtPatterns.PieceTypes(giPieceCounter)
            ' Applied pockets pick their style routine by garment type in AppliedPocketStyles.
            Case "Upper Applied Pocket", "Lower Applied Pocket"
                AppliedPocketStyles()
        End Select

    End Sub

    ''' <summary>
    ''' Skirts (8) and pants (9) draft both upper and lower applied pockets with the lower pocket
    ''' style. Other garments choose the style by the pocket's name.
    ''' </summary>
    Friend Sub AppliedPocketStyles()

        If (udtStyle.iGarmentType = 8 Or
            udtStyle.iGarmentType = 9) Then

            LowerPocketStyleClient()
            LowerPocketStyle()

        Else
            Select Case udtPatterns.PieceTypes(giPieceCounter)
                Case "Upper Applied Pocket"
                    UpperPocketStyleClient()
                    UpperPocketStyle()

                Case "Lower Applied Pocket"
                    LowerPocketStyleClient()
                    LowerPocketStyle()

            End Select
        End If

    End Sub
End Module
