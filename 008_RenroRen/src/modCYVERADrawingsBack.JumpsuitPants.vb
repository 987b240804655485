' Builds the back-view drawing of jumpsuit pants by placing named symbols at the anchor point dpP0
' through PlaceBackDrawingSymbolBP. The choice of symbols comes from the shared udtStyle record:
' back dart option, crotch cut, pant length and leg style. It places the trouser outline first,
' then the leg opening unless hemline option 5 is set, and then hands off to the hemline and back
' pocket routines. Finally it clears the selection and zooms the back CAD view. Along the way it
' overwrites the shared variables iLength, SymbolName and ReturnVal.
Imports System.Data.SqlServerCe
Imports CADEngineCameo.NET
Partial Module modCYVERADrawingsBack

    Friend Sub CYVERAGetJumpsuitPantsBackDrawing()

        ' The length code drives both the outline and the opening selects. Codes 1 to 5 map to
        ' shorts, Bermuda, knee, capri and full length. Any other value places no outline or
        ' opening symbol, but the hemline and pocket routines still run.
        iLength = udtStyle.PantLenOption

        Select Case udtStyle.BDarts
            ' Dart options 5 and 6 add the princess pant panel before the outline. For example,
            ' BDarts 6 with length 3 places "PrincessPant" and then "TrousersKnee".
            Case 5, 6 'TAPER AT CENTRE BACK
                SymbolName = "PrincessPant"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength
                    Case 1
                        SymbolName = "TrousersShorts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "TrousersBermuda"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "TrousersKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "TrousersCapri"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 5
                        ' Only full length splits the outline by leg style. A leg style outside 1
                        ' to 5 leaves the princess panel without any trouser outline.
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "TrousersSlim"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "TrousersTapered"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "TrousersStraight"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "TrousersFlared"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 5
                                SymbolName = "TrousersBootCut"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select


            ' For every other dart option, the outline is placed only when CrotchCut is 2. With
            ' any other crotch cut, this method draws no outline and the drawing gets only the
            ' opening, hemline and pocket symbols.
            Case Else

                If udtStyle.CrotchCut = 2 Then

                    Select Case iLength
                        Case 1
                            SymbolName = "TrousersShorts"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "TrousersBermuda"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "TrousersKnee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "TrousersCapri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 5
                            ' This uses the same length and leg-style mapping as the dart branch
                            ' above, just without the princess panel.
                            Select Case udtStyle.PantLegStyle
                                Case 4
                                    SymbolName = "TrousersStraight"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "TrousersTapered"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 1
                                    SymbolName = "TrousersSlim"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "TrousersFlared"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 5
                                    SymbolName = "TrousersBootCut"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                    End Select

                End If

        End Select

        'Draw Back pant opening
        If udtStyle.PantsHemline <> 5 Then

            ' Opening symbols use a separate naming set from the outlines. Capri and full length
            ' are both subdivided by leg style. For example, length 5 with leg style 2 gives
            ' "SlackTaperedLong", while leg style 5 gives "BootCutLong" without the "Slack"
            ' prefix.
            Select Case iLength
                Case 1
                    SymbolName = "Shorts"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 2
                    SymbolName = "Bermuda"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 3
                    SymbolName = "Knee"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 4
                    ' At capri length, leg style 2 maps to the plain "Capri" symbol, while the
                    ' other styles get a prefixed name. A style outside 1 to 5 places no opening.
                    Select Case udtStyle.PantLegStyle
                        Case 2
                            SymbolName = "Capri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 1
                            SymbolName = "SlimCapri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "FlaredCapri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 5
                            SymbolName = "BootCutCapri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "StraightCapri"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 5
                    Select Case udtStyle.PantLegStyle
                        Case 2
                            SymbolName = "SlackTaperedLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 1
                            SymbolName = "SlackSlimLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "SlackFlaredLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "SlackStraightLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 5
                            SymbolName = "BootCutLong"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

        End If

        'Draw Pants Back Hemline.
        Call CYVERAGetPantsBackHemlineDrawing()

        'Draw Pants Welt Pocket Back.
        Call CYVERAGetPantsPocketBackDrawing()

        ' This runs after the hemline and pocket routines, so the view ends with nothing selected
        ' and zoomed to every placed symbol. ReturnVal holds the DeSelectAll result but is not
        ' checked here.
        ReturnVal = gsDrawBackCAD.DeSelectAll()
        Call gsDrawBackCAD.ZoomAllTool()

    End Sub

End Module
