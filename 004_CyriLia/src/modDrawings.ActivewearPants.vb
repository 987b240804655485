' Builds the front view of an activewear pants drawing by choosing named drawing symbols from the
' current style settings and placing each one at the shared point dpP0. GetActivewearPantsDrawing
' first uses the lower-body style text in udtStyleText.LStyle to pick a group of base symbols. It
' then narrows the choice with numeric fields of udtStyle such as closure, length option, leg
' style and hemline treatment. Every placement goes through the module-level SymbolName, which is
' set just before each call to PlaceDrawingSymbolBP. After the symbols, the hemline drawing (for
' leg styles only) and the pocket drawing are added, and the front CAD view is deselected, shown
' and zoomed.
Imports System.Math
Imports CADEng = CADEngineCameo.NET
Imports System.Media

Partial Module modDrawings

    ''' <summary>
    ''' Runs as a single pass with no return value; its result is the set of symbols left in
    ''' gsDrawFrontCAD. Any exception skips the remaining steps, including the hemline, pockets and
    ''' zoom, and is handed to GeneralError with this method's name.
    ''' </summary>
    Private Sub GetActivewearPantsDrawing()
        Try

            ' iLength holds the pant length choice that every length switch below reads. Only
            ' values 1 to 5 are handled, so any other value places no length or hem symbol in any
            ' style.
            iLength = udtStyle.PantLenOption

            ' The style text chooses the base symbol set. A value that matches none of the cases
            ' places no symbols here, but the pocket drawing and the view steps at the end still
            ' run.
            Select Case udtStyleText.LStyle

                ' Four styles share one full-leg symbol set and differ only in the extras added at
                ' the end for Bike Pants and Chevron. Example: Classic with UClosure 0, ULength 1,
                ' PantLenOption 4, PantLegStyle 3 and HemlineTreatment 2 skips the dart block and
                ' places FittedLowerSide, FrontCrotch, PantCrotch and FlaredCapri.
                Case "Classic", "No Sideseam", "Bike Pants", "Chevron"

                    ' The side and front crotch symbols are placed for every style in this group,
                    ' before the closure-specific crotch piece.
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' A UClosure of 1 places the jumpsuit extension instead of the plain crotch;
                    ' every other value, including 0, falls to PantCrotch.
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "SngJumpsuitExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "PantCrotch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' The princess waist and trouser length lines are drawn only when ULength is 0
                    ' and FDarts is 1, 2 or 3. With any other combination this whole block adds
                    ' nothing, and only the hem symbols below mark the length.
                    If udtStyle.ULength = 0 Then
                        Select Case udtStyle.FDarts
                            Case 1, 2, 3
                                SymbolName = "PrincessWaist"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                If udtStyle.ULength = 2 Then
                                    SymbolName = "EmpirePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                                ' This is the same length table as the Princess case. Options 1 to
                                ' 4 map directly to a trouser symbol, while option 5 depends on
                                ' the leg style.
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
                                        ' Leg styles 2 and 4 share the plain Trousers symbol at
                                        ' full length, and a leg style outside 1 to 5 places no
                                        ' trouser line.
                                        Select Case udtStyle.PantLegStyle
                                            Case 2, 4
                                                SymbolName = "Trousers"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 1
                                                SymbolName = "TrouserSlim"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "TrouserFlared"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 5
                                                SymbolName = "TrouserBootCut"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                        End Select
                    End If

                    ' A HemlineTreatment of 5 skips the hem-length symbols entirely; any other
                    ' value draws the one that matches iLength.
                    If udtStyle.HemlineTreatment <> 5 Then
                        ' Shorts, Bermuda and knee lengths ignore the leg style. At capri and
                        ' ankle lengths the leg style picks the shape, so a leg style outside 1 to
                        ' 5 draws nothing there.
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    End If

                    ' This is added on top of the shared set, so Bike Pants gets every symbol
                    ' Classic would plus this one.
                    If udtStyleText.LStyle = "Bike Pants" Then
                        SymbolName = "BikePants"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    ' Chevron adds an overlay only for leg styles 1, 3 and 5. With styles 2 and 4
                    ' it keeps the shared set alone.
                    If udtStyleText.LStyle = "Chevron" Then
                        Select Case udtStyle.PantLegStyle
                            Case 1
                                SymbolName = "ChevronSlim"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ChevronFlared"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 5
                                SymbolName = "ChevronBootCut"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    End If

                ' Princess always draws the princess waist, whatever ULength and FDarts hold. It
                ' places no closure-dependent crotch piece, unlike the group above.
                Case "Princess"

                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "PrincessWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' A ULength of 2 adds the empire line on top of the princess waist that was
                    ' already placed.
                    If udtStyle.ULength = 2 Then
                        SymbolName = "EmpirePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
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
                            ' As in the shared group, leg styles 2 and 4 share Trousers at full
                            ' length, and values outside 1 to 5 place no trouser line.
                            Select Case udtStyle.PantLegStyle
                                Case 2, 4
                                    SymbolName = "Trousers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 1
                                    SymbolName = "TrouserSlim"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "TrouserFlared"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 5
                                    SymbolName = "TrouserBootCut"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                    ' This is the same hem-length table as the shared group and covers all five
                    ' leg styles at capri and ankle lengths.
                    If udtStyle.HemlineTreatment <> 5 Then
                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "FlaredAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 5
                                        SymbolName = "BootCutAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                        End Select
                    End If

                ' Side Panel replaces the princess waist and trouser lines with panel symbols. Its
                ' own length table only tells slim (leg style 1) apart from all other leg styles.
                Case "Side Panel"

                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "PanelHipCurve"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' A ULength of 2 adds the empire line for the side panel over the hip curve.
                    If udtStyle.ULength = 2 Then
                        SymbolName = "EmpireSidePanel"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                    Select Case iLength
                        Case 1
                            SymbolName = "PanelPantShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PanelPantBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PanelPantKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            ' Leg style 1 gets the slim panel capri. Any other value, including
                            ' ones outside 1 to 5, gets the generic panel capri, so a capri length
                            ' always places a panel symbol here.
                            Select Case udtStyle.PantLegStyle
                                Case 1
                                    SymbolName = "PanelPantSlimCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "PanelPantCapri"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 5
                            ' As with capri, a full length always places one panel symbol: slim
                            ' for leg style 1, PanelPant otherwise.
                            Select Case udtStyle.PantLegStyle
                                Case 1
                                    SymbolName = "PanelPantSlim"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "PanelPant"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                    ' This hem table covers only leg styles 1, 2 and 4 at capri and ankle lengths.
                    ' Example: PantLenOption 5 with PantLegStyle 3 places PanelPant above but no
                    ' ankle hem symbol here.
                    If udtStyle.HemlineTreatment <> 5 Then

                        Select Case iLength
                            Case 1
                                SymbolName = "Shorts"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "Bermuda"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "Knee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightCapri"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        SymbolName = "TaperedAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SlimAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "StraightAnkle"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    End If
                ' Briefs and Booty Shorts place no length or hem symbols. Because they are left
                ' out of the check below, they get no hemline drawing either.
                Case "Briefs", "Booty Shorts"

                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Closure values 1 and 2 each have their own briefs extension; any other value
                    ' falls back to PantCrotch.
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "SngBriefsExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "ZipBriefsExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "PantCrotch"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' The Briefs symbol is placed last for both styles, after the crotch piece.
                    SymbolName = "Briefs"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select

            ' The list holds exactly the styles of the first three cases, so the hemline drawing
            ' runs for all of them and never for briefs or for unmatched styles. The Or operator
            ' evaluates every comparison, which costs only a few string checks here.
            If udtStyleText.LStyle = "Classic" Or udtStyleText.LStyle = "Princess" Or udtStyleText.LStyle = "Side Panel" Or udtStyleText.LStyle = "Bike Pants" Or udtStyleText.LStyle = "Chevron" Then

                ' This runs after all base and length symbols are in place.
                GetPantsHemlineDrawing()
            End If

            ' Pockets are drawn for every style, including briefs and any style that matched no
            ' case above.
            GetPantsPocketDrawing()

            'Deselect everything
            ReturnVal = gsDrawFrontCAD.DeSelectAll

            ' The view is made visible only after every symbol, the hemline and the pocket parts
            ' have been placed.
            gsDrawFrontCAD.Visible = True

            ' Zooming runs last so it works on the finished drawing. If an earlier step throws, it
            ' is skipped.
            gsDrawFrontCAD.ZoomAllTool()

        Catch ex As Exception
            ' The method name comes from reflection, so the name passed to GeneralError follows
            ' any rename of this method.
            GeneralError(Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub


End Module
