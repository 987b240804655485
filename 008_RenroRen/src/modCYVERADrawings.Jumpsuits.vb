' Builds the front view of a jumpsuit-family garment on the shared gsDrawFrontCAD canvas by
' choosing named symbols from udtStyle and udtStyleText and placing each one at dpP0 through
' PlaceDrawingSymbolBP. CYVERAGetJumpsuitDrawing clears the canvas and places the armhole roots
' and torso. It then hands darts, side shape, neckline, legs, sleeves and pockets to other
' routines, shows and zooms the canvas, and moves on to the back view. For every style except
' Leotard it calls CYVERAGetJumpsuitPantsDrawing, which overwrites the shared iLength, places
' crotch, leg-shape and length symbols, draws the hemline and builds the pants back view.
' SymbolName, iLength and ReturnVal are shared state written by both methods.
Partial Module modCYVERADrawings

    ''' <summary>
    ''' Renders the whole front view and then calls the back view. Each step places symbols in a
    ''' fixed sequence: roots, torso, darts, side, neckline, legs, sleeves, pockets.
    ''' </summary>
    Friend Sub CYVERAGetJumpsuitDrawing()

        ' CYVERAGetJumpsuitPantsDrawing replaces this value with udtStyle.PantLenOption. After the
        ' leg section runs, iLength no longer holds this result.
        iLength = CYVERAGetDrawingLength()

        ' The canvas stays hidden while it is cleared and rebuilt. It is made visible again after
        ' the pockets, and also earlier inside the pants routine.
        gsDrawFrontCAD.Visible = False
        ' Clearing first means each call starts from an empty front drawing instead of adding onto
        ' the previous style's symbols.
        gsDrawFrontCAD.ClearDrawing()

        'BEGIN ROOTS
        If udtStyle.SleeveStyle = 31 Or udtStyle.SleeveStyle = 7 Then
            SymbolName = "Classic"

            PlaceDrawingSymbolBP(SymbolName, dpP0)
        Else
            Select Case udtStyle.ArmholeType
                Case 1 'Classic
                    SymbolName = "Classic"

                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 2 'Casual
                    SymbolName = "Casual"

                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 3 'Straight Arm (Leo/Bodysuit see below)
                    ' For ArmholeType 3, Leotard and Bodysuit take the Classic root, and every
                    ' other style takes StraightArm.
                    If udtStyleText.UStyle = "Leotard" Or udtStyleText.UStyle = "Bodysuit" Then
                        SymbolName = "Classic"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "StraightArm"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                Case 4 'Sleeveless
                    SymbolName = "Sleeveless"

                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 5 'Straw Arm
                    ' ArmholeType 5 places the same StraightArm symbol as case 3 does for
                    ' non-leotard styles.
                    SymbolName = "StraightArm"

                    PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select
        End If
        'END ROOTS


        'BEGIN TORSO 
        Select Case udtStyleText.UStyle
            ' Dolman is drawn as the Kimono symbol with the Dolman symbol placed over it.
            Case "Dolman"
                SymbolName = "Kimono"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "Dolman"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Kimono"
                SymbolName = "Kimono"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Overalls"
                SymbolName = "Overalls"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' UClosure picks the overalls variant. A value of 1 or 2 pairs the bib with a
                ' matching jumpsuit extension. A value of 3, or any other value, pairs it with
                ' PantCrotch.
                Select Case udtStyle.UClosure
                    Case 1
                        SymbolName = "SngOveralls"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SngJumpsuitExtension"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "DblOveralls"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "DblJumpsuitExtension"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "ZipOveralls"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "PantCrotch"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "NoClosureOveralls"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "PantCrotch"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Leotard draws its own legs here because the pants section further down is skipped
            ' for Leotard.
            Case "Leotard"
                SymbolName = "FittedUpperSide"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

                'BEGIN LEG STYLE
                CYVERAGetLeotardLegStyleDrawing()
        End Select
        'END TORSO 

        'BEGIN FRONT DARTS
        Select Case udtStyleText.UStyle
            ' Only these style names get front darts; Overalls, Leotard, Bodysuit and Oversized
            ' place none.
            Case "Classic", "Tee Shirt", "Tank", "Dolman", "Kimono", "Raglan"
                'DRAW PRINCESS/DRART
                CYVERAGetFrontDartsDrawing()

        End Select
        'END FRONT DARTS

        'BEGIN SIDE SHAPE
        Select Case udtStyleText.UStyle
            ' Side shape covers the dart styles plus Bodysuit and Oversized, so Overalls and
            ' Leotard get no side shape.
            Case "Classic", "Tee Shirt", "Tank", "Dolman", "Kimono", "Raglan", "Bodysuit", "Oversized"
                'DRAW SIDE
                CYVERAGetSideShapeDrawing()

        End Select
        'END SIDE SHAPE


        'BEGIN NECKLINE FRONT
        If Not udtStyleText.UStyle = "Overalls" Then
            ' Every style except Overalls gets the general neckline. Bodysuit also gets the
            ' jumpsuit neckline on top of it.
            CYVERAGetNecklineDrawing()
        End If
        If udtStyleText.UStyle = "Bodysuit" Then
            CYVERAGetJumpsuitNecklineDrawing()
        End If
        'END NECKLINE FRONT

        'BEGIN LEG STYLE
        If Not udtStyleText.UStyle = "Leotard" Then
            ' The leg routine replaces iLength with PantLenOption. At its end it shows the canvas,
            ' zooms and builds the pants back view. As a result, sleeves and pockets for
            ' non-leotard styles are added to a canvas that is already visible.
            CYVERAGetJumpsuitPantsDrawing()


        End If
        'END LEG STYLE

        'BEGIN SLEEVES
        If udtStyle.SleeveStyle > 0 Then
            'DRAW SLEEVE
            CYVERAGetSleeveDrawing()
        End If
        'END SLEEVES

        'BEGIN FRONT POCKET
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Then
            'DRAW POCKET
            CYVERAGetUpperPocketDrawing()
        End If
        ' The lower pocket is checked separately from the eight upper pocket values, so both kinds
        ' can be drawn on one garment.
        If udtStyle.LPocket > 0 Then
            'DRAW LOWER POCKET
            CYVERAGetLowerPocketDrawing()
        End If
        'END FRONT POCKET


        ReturnVal = gsDrawFrontCAD.DeSelectAll

        ' Zoom runs once while the canvas is hidden and again after it is shown.
        gsDrawFrontCAD.ZoomAllTool()
        gsDrawFrontCAD.Visible = True

        gsDrawFrontCAD.ZoomAllTool()

        ' The full back view is built last, after the pants routine has already produced the pants
        ' back view.
        CYVERAGetJumpsuitBackDrawing()

    End Sub

    ''' <summary>
    ''' Adds the lower half to whatever gsDrawFrontCAD already holds. It never clears the canvas, so
    ''' the body symbols placed earlier must already be there.
    ''' </summary>
    Friend Sub CYVERAGetJumpsuitPantsDrawing()

        ' Overwrites the iLength computed by CYVERAGetDrawingLength. Values 1 to 5 select the
        ' Shorts, Bermuda, Knee, Capri and long symbols; any other value places no length-specific
        ' symbols.
        iLength = udtStyle.PantLenOption

        gsDrawFrontCAD.Visible = False

        ' FDarts 1 to 4 adds PrincessPant before FrontCrotch and always adds the matching Trousers
        ' symbol. Any other FDarts value draws FrontCrotch and adds a Trousers symbol only when
        ' CrotchCut is 2.
        Select Case udtStyle.FDarts
            Case 1, 2, 3, 4
                SymbolName = "PrincessPant"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "FrontCrotch"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength
                    Case 1
                        SymbolName = "TrousersShorts"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "TrousersBermuda"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "TrousersKnee"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "TrousersCapri"

                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 5
                        ' For the long length, PantLegStyle 1 to 5 picks the leg shape and any
                        ' other value places no Trousers symbol. The cases are listed out of
                        ' order, but the mapping matches the one in the CrotchCut branch.
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "TrousersSlim"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "TrousersTapered"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "TrousersStraight"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "TrousersFlared"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 5
                                SymbolName = "TrousersBootCut"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                End Select

            Case Else
                'Draw FrontCrotch Only
                SymbolName = "FrontCrotch"

                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Example: with FDarts 0 and iLength 3, CrotchCut 1 leaves FrontCrotch alone,
                ' while CrotchCut 2 also places TrousersKnee.
                Select Case udtStyle.CrotchCut
                    Case 2
                        Select Case iLength
                            Case 1
                                SymbolName = "TrousersShorts"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "TrousersBermuda"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "TrousersKnee"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "TrousersCapri"

                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TrousersTapered"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 1
                                        SymbolName = "TrousersSlim"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "TrousersFlared"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        SymbolName = "TrousersStraight"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 5
                                        SymbolName = "TrousersBootCut"

                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                        End Select

                End Select
        End Select
        'END FRONT CROTCH/CRIPF

        'BEGIN TROUSER LENGTH
        If Not udtStyle.PantsHemline = 5 Then


            ' Runs only when PantsHemline is not 5. With hemline 5 no length outline is placed,
            ' but the hemline routine below still runs.
            Select Case iLength
                Case 1
                    'BEGIN SHORT
                    SymbolName = "Shorts"

                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 2
                    'BEGIN BERMUDA
                    SymbolName = "Bermuda"

                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 3
                    'BEGIN KNEE
                    SymbolName = "Knee"

                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case 4
                    'BEGIN CAPRI
                    Select Case udtStyle.PantLegStyle
                        ' Example: FDarts 2, iLength 4 and PantLegStyle 3 give PrincessPant,
                        ' FrontCrotch and TrousersCapri above, then FlaredCapri here.
                        Case 2 'TAPERED
                            SymbolName = "Capri"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 1 'SLIM
                            SymbolName = "SlimCapri"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3 'FLARED
                            SymbolName = "FlaredCapri"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 5 'BOOT CUT
                            SymbolName = "BootCutCapri"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4 'STRAIGHT
                            SymbolName = "StraightCapri"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)


                    End Select 'END CAPRI

                Case 5
                    'BEGIN LONG TROUSERS
                    Select Case udtStyle.PantLegStyle
                        ' Example: FDarts 1, iLength 5 and PantLegStyle 5 give TrousersBootCut
                        ' above and BootCutLong here. A PantLegStyle outside 1 to 5 places neither
                        ' symbol.
                        Case 2 'TAPERED
                            SymbolName = "SlackTaperedLong"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 1 'SLIM
                            SymbolName = "SlackSlimLong"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3 'FLARED
                            SymbolName = "SlackFlaredLong"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4 'STRAIGHT
                            SymbolName = "SlackStraightLong"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 5 'BOOT CUT
                            SymbolName = "BootCutLong"

                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select 'END LONG TROUSERS

            End Select 'END WHICH TROUSER LENGTH

        End If


        'BEGIN PANTS HEMLINE
        CYVERAGetPantsHemlineDrawing()

        ReturnVal = gsDrawFrontCAD.DeSelectAll

        gsDrawFrontCAD.ZoomAllTool()
        ' Makes the canvas visible before returning, so it stays shown when the caller goes on to
        ' add sleeves and pockets.
        gsDrawFrontCAD.Visible = True

        gsDrawFrontCAD.ZoomAllTool()

        ' The pants back view is built here, before the caller's CYVERAGetJumpsuitBackDrawing
        ' runs.
        CYVERAGetJumpsuitPantsBackDrawing()

    End Sub


End Module
