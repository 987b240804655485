' Builds the flat front sketch of a swimsuit by layering named drawing symbols onto the front CAD
' canvas, each placed at the same point dpP0. The shared style records drive every choice:
' udtStyleText.UStyle picks the garment family, BodiceStyle and LStyle pick the top and bottom
' pieces, and udtStyle.Styleline and LeotardLegStyle pick among their variants. The canvas is
' hidden and cleared, every symbol goes through PlaceDrawingSymbolBP using the module-level
' SymbolName, and only then is the canvas deselected, shown and zoomed. The back drawing is built
' last, so one call yields both views.
Partial Module modVELSANIADrawings

#Region "LEOTARD, TW & SWIMWEAR DRAWINGS"
    '======================================================
    '        SWIMWEAR DRAWING - FLAT
    '======================================================
    Friend Sub VELSANIAGetSwimwearDrawing()

        ' The canvas stays hidden until the end of this routine, so every placement below happens
        ' on a hidden canvas.
        gsDrawFrontCAD.Visible = False
        ' Clearing first means each call rebuilds the sketch from nothing, so symbols from a
        ' previously selected style never stack under the new ones.
        gsDrawFrontCAD.ClearDrawing()


        ' A UStyle other than the three families below places no front symbol at all, yet the
        ' canvas is still shown and zoomed and the back drawing is still requested.
        Select Case udtStyleText.UStyle

            ' A Maillot is drawn in up to three layers: the bodice, then a leg cut unless the
            ' bodice is flounced, then a front-opening overlay when the leg style is 5.
            Case "Maillot"
                Select Case udtStyleText.BodiceStyle
                    Case "Tank"


                        ' Styleline 3 reuses the plain tank and lays the EmpireLine symbol over
                        ' it. A Styleline outside 1 to 3 draws no bodice.
                        Select Case udtStyle.Styleline
                            Case 1
                                SymbolName = "MaillotTank"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "MaillotPrincessTank"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "MaillotTank"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "EmpireLine"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Bandeau, Halter, Cut Out and Flounced bodices ignore Styleline and have a
                    ' single symbol each.
                    Case "Bandeau"

                        SymbolName = "MaillotBandeau"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case "Halter"

                        SymbolName = "MaillotHalter"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                    Case "Cut Out"

                        SymbolName = "MaillotCutOut"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case "Flounced"

                        SymbolName = "MaillotFlounced"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

                ' A Flounced bodice skips the leg cut entirely. It still receives the leg style 5
                ' overlay further down.
                If udtStyleText.BodiceStyle <> "Flounced" Then
                    ' The leg cut follows Styleline whatever the bodice is. For example, a Halter
                    ' with Styleline 2 and leg style 3 places MaillotHalter and then
                    ' PrincessHighCut.
                    Select Case udtStyle.LeotardLegStyle

                        Case 1

                            Select Case udtStyle.Styleline
                                ' Stylelines 1 and 3 share the plain cut, because the empire
                                ' variant differs only above the waist through its EmpireLine
                                ' overlay.
                                Case 1, 3
                                    SymbolName = "HipCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2

                                    SymbolName = "PrincessHipCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 2
                            Select Case udtStyle.Styleline
                                Case 1, 3
                                    SymbolName = "HighHipCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PrincessHighHipCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case udtStyle.Styleline
                                Case 1, 3
                                    SymbolName = "HighCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PrincessHighCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 4
                            Select Case udtStyle.Styleline
                                Case 1, 3
                                    SymbolName = "ThighCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PrincessThighCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Leg style 5 ignores Styleline and always places LittleBoy. Its matching
                        ' bodice overlay comes after the family Select.
                        Case 5
                            SymbolName = "LittleBoy"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                End If

            ' A Bikini is drawn as a top chosen by BodiceStyle plus a separate bottom chosen by
            ' LStyle. Neither choice depends on the other.
            Case "Bikini"

                Select Case udtStyleText.BodiceStyle
                    Case "Tank"


                        ' Unlike the Maillot and Tankini tanks, there is no Styleline 3 case here.
                        ' A Bikini with Styleline 3 therefore gets no tank top and no EmpireLine.
                        Select Case udtStyle.Styleline
                            Case 1
                                SymbolName = "BikiniTank"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "BikiniPrincessTank"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Bandeau"
                        SymbolName = "BikiniBandeau"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case "Halter"
                        SymbolName = "BikiniHalter"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)


                End Select

                ' Briefs, Hip Huggers and Bikinis bottoms cover only leg styles 1 to 4. Leg style
                ' 5 leaves the bottom undrawn. Shorty and String Bikini ignore the leg style.
                Select Case udtStyleText.LStyle

                    Case "Briefs"


                        Select Case udtStyle.LeotardLegStyle

                            Case 1
                                SymbolName = "BriefHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "BriefHighHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "BriefHigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "BriefThigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Hip Huggers"

                        Select Case udtStyle.LeotardLegStyle

                            Case 1
                                SymbolName = "HipHuggerHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2

                                SymbolName = "HipHuggerHighHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HipHuggerHigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "HipHuggerThigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Bikinis"

                        Select Case udtStyle.LeotardLegStyle

                            Case 1

                                SymbolName = "BikiniHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BikiniHighHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "BikiniHigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "BikiniThigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Shorty"

                        SymbolName = "ShortyFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case "String Bikini"


                        SymbolName = "StringBikini"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' A Tankini uses the Maillot tank rules, including the EmpireLine overlay for
            ' Styleline 3, with tankini symbols. Its bottoms repeat the Bikini rules.
            Case "Tankini"

                Select Case udtStyleText.BodiceStyle
                    Case "Tank"

                        Select Case udtStyle.Styleline
                            Case 1
                                SymbolName = "TankiniTank"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TankiniPrincessTank"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TankiniTank"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "EmpireLine"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case "Bandeau"
                        SymbolName = "TankiniBandeau"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case "Halter"
                        SymbolName = "TankiniHalter"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

                ' This bottom selection duplicates the Bikini block symbol for symbol, so a new
                ' bottom or leg style must be added in both places to keep the two families
                ' consistent.
                Select Case udtStyleText.LStyle

                    Case "Briefs"


                        Select Case udtStyle.LeotardLegStyle

                            Case 1
                                SymbolName = "BriefHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "BriefHighHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "BriefHigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "BriefThigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Hip Huggers"

                        Select Case udtStyle.LeotardLegStyle

                            Case 1
                                SymbolName = "HipHuggerHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2

                                SymbolName = "HipHuggerHighHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HipHuggerHigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "HipHuggerThigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Bikinis"

                        Select Case udtStyle.LeotardLegStyle

                            Case 1
                                SymbolName = "BikiniHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BikiniHighHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BikiniHigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BikiniThigh"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "Shorty"
                        SymbolName = "ShortyFront"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case "String Bikini"
                        SymbolName = "StringBikini"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

        End Select

        ' Both tests are evaluated, since And does not short-circuit. Only Maillots reach the
        ' overlay. A Cut Out bodice has no case, so it gets none. For example, Maillot, Tank,
        ' Styleline 1 and leg style 5 yields MaillotTank, LittleBoy and FOpenBJewel.
        If udtStyle.LeotardLegStyle = 5 And udtStyleText.UStyle = "Maillot" Then

            Select Case udtStyleText.BodiceStyle
                ' A Flounced bodice shares the tank's overlay symbol.
                Case "Tank", "Flounced"

                    SymbolName = "FOpenBJewel"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Bandeau"

                    SymbolName = "FOpenBandeau"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Halter"

                    SymbolName = "FOpenHalter"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select

        End If

        ' The DeSelectAll result is stored in the shared ReturnVal and is not checked here.
        ReturnVal = gsDrawFrontCAD.DeSelectAll
        gsDrawFrontCAD.Visible = True
        ' Zooming runs after the canvas is shown and after the last placement, so the fitted view
        ' covers every layered symbol.
        gsDrawFrontCAD.ZoomAllTool()

        ' The back drawing is produced only once the front is complete. Callers of this routine
        ' get both views and should not request the back separately.
        Call VELSANIAGetSwimwearBackDrawing()


    End Sub


#End Region

End Module
