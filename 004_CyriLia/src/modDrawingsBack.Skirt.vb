' Builds the back view of a skirt pattern by clearing the back CAD drawing and placing named
' symbols from the back template, all anchored at dpP0. Which symbols are placed depends on
' module-level selections: the style text, the length code from GetDrawingLength, the waist type,
' the waist fit and the closure. Steps run in a fixed order: lower pieces, hemline treatment,
' waist and gathers, zip extension, zipper button and pockets, so the waist pieces draw over the
' body pieces. The drawing is hidden while it is built and shown again at the end, whether the
' build succeeds or fails.
Imports System.Math
Imports CADEngineCameo.NET
Imports Microsoft.VisualBasic.FileIO.FileSystem

Partial Module modDrawingsBack

    '*************************************************************
    'routine draws the skirt BODY back pattern from the engine back template
    '*************************************************************
    Friend Sub GetSkirtBackDrawing()

        ' Any exception raised while placing symbols ends the build early. Symbols placed before
        ' the failure stay on the drawing, and the Catch block still makes the canvas visible
        ' again.
        Try

            ' Read once and reused by every length-dependent choice below. Only the value 3
            ' selects the long pieces; any other value, including 0, falls to Case Else and gets
            ' the knee-length set.
            iLength = GetDrawingLength()
            ' Hiding the canvas first and clearing it means a repeated call rebuilds the view from
            ' scratch. Without the clear, pieces from the previous style would stack under the new
            ' ones.
            gsDrawBackCAD.Visible = False
            gsDrawBackCAD.ClearDrawing()

            'place the lower skirt pieces for the selected style
            Select Case udtStyleText.LStyle
                ' Classic and Cabana share the straight lower set. For example, iLength 3 places
                ' four symbols (FittedLowerSide, StraightKnee, StraightLong, StraightLongHem),
                ' while any other length places three. A style text that matches no case here
                ' places no lower pieces, but the waist, closure and pocket steps still run.
                Case "Classic", "Cabana"
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' One Seam places its gathers before its lower pieces, and only for waist type 2.
                ' The waist section below swaps its fit selector to 0 for One Seam, so these
                ' gathers are not placed a second time.
                Case "One Seam"
                    'place gathers if applicable
                    If udtStyle.LWaist = 2 Then
                        ' Fit 2 gives semi-fitted gathers and fit 3 gives unfitted gathers. Any
                        ' other fit value places no gathers.
                        Select Case udtStyle.WaistFit
                            Case 2
                                SymbolName = "SemiFittedGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "UnfittedGathers"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Circle skips FittedLowerSide and places one whole-skirt symbol chosen by length.
                Case "Circle"
                    Select Case iLength
                        Case 3
                            SymbolName = "CircleSkirtLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "CircleSkirtKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Handkerchief"
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "HandkerchiefLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "HandkerchiefKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Sarong, Slash Waist and Scarf Hem each place a single back symbol per length,
                ' with no separate lower side piece.
                Case "Sarong"
                    Select Case iLength
                        Case 3
                            SymbolName = "SarongBackLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SarongSkirtBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Slash Waist"
                    Select Case iLength
                        Case 3
                            SymbolName = "SlashWaistBackLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "SlashWaistBackKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Scarf Hem"
                    Select Case iLength
                        Case 3
                            SymbolName = "ScarfHemBackLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ScarfHemBackKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Side Panel combines the straight lower set with a princess panel set.
                ' PrincessPanelKnee is placed at both lengths. At length 3 the total is seven
                ' symbols (four straight plus three panel); at other lengths it is five.
                Case "Side Panel"
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "PrincessPanelShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "PrincessPanelKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PrincessPanelLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "PrincessPanelKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Stretch Yoke"
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' FlaredKnee is placed at every length. Length 3 then extends it with the long
                ' piece and long hem; other lengths close it with the knee hem.
                Case "Flared"
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlaredKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Select Case iLength
                        Case 3
                            SymbolName = "FlaredLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredLongHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FlaredKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            'place the hemline treatment if applicable
            Select Case udtStyleText.LStyle
                ' The hemline treatment is added only to the styles built from FittedLowerSide.
                ' Circle, Handkerchief, Sarong, Slash Waist and Scarf Hem skip it even when
                ' HemlineTreatment is above 0. It runs after the lower pieces and before the
                ' waist.
                Case "Classic", "Side Panel", "Stretch Yoke", "Flared", "Cabana", "One Seam"
                    If udtStyle.HemlineTreatment > 0 Then GetHemlineTreatmentBackDrawing()
            End Select

            'place the waistband last so it will display on top
            Select Case udtStyle.LWaist
                ' Waist types 1 and 3 share this branch. Sarong gets no waist symbol and Stretch
                ' Yoke gets its own yoke without gathers. All other styles get the elastic waist,
                ' followed by gathers that depend on the fit.
                Case 1, 3
                    Select Case udtStyleText.LStyle
                        Case "Sarong"
                            'nothing to place
                        Case "Stretch Yoke"
                            SymbolName = "StretchYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ElasticWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            'place gathers if necessary
                            Select Case udtStyle.WaistFit
                                Case 2
                                    SymbolName = "SemiFittedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "UnfittedGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' With the ribbing waist, gathers are placed after the waistband symbol, the same
                ' order used in the elastic branch. A waist type not listed here places no waist
                ' or gathers at all.
                Case 4
                    SymbolName = "RibbingWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    'place gathers if necessary
                    Select Case udtStyle.WaistFit
                        Case 2
                            SymbolName = "SemiFittedGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "UnfittedGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' For waist type 2, gathers come before the Waistband symbol, the reverse of the
                ' other branches. For example, One Seam with fit 3 turns the selector to 0, so
                ' neither case matches; its UnfittedGathers were already placed with the lower
                ' pieces.
                Case 2
                    'place gathers if necessary (One Seam has its gathers placed with its lower pieces)
                    Select Case If(udtStyleText.LStyle = "One Seam", 0, udtStyle.WaistFit)
                        Case 2
                            SymbolName = "SemiFittedGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "UnfittedGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    SymbolName = "Waistband"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            'place the zip extension
            Select Case udtStyleText.LStyle
                ' Handkerchief and Circle get a zip extension for every closure except 4,
                ' including 0. All other styles get one only when the closure is 3. In both paths
                ' the base and knee extensions are always placed together, and the long extension
                ' is added only when iLength is 3.
                Case "Handkerchief", "Circle"
                    If udtStyle.LClosure <> 4 Then
                        SymbolName = "SkirtZipExtension"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SkirtZipExtensionKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Select Case iLength
                            Case 3
                                SymbolName = "SkirtZipExtensionLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If
                Case Else
                    Select Case udtStyle.LClosure
                        Case 3
                            SymbolName = "SkirtZipExtension"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SkirtZipExtensionKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case iLength
                                Case 3
                                    SymbolName = "SkirtZipExtensionLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

            'place the zipper button
            Select Case udtStyle.LClosure
                ' The button is chosen by closure alone, regardless of style: 3 gives ZipperButton
                ' and 4 gives SideZipperButton. Any other closure places no button.
                Case 3
                    SymbolName = "ZipperButton"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4
                    SymbolName = "SideZipperButton"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            'place the pocket drawing
            GetPantsPocketBackDrawing()

            'exit 
            ReturnVal = gsDrawBackCAD.DeSelectAll
            gsDrawBackCAD.Visible = True
            gsDrawBackCAD.ZoomAllTool()

        Catch ex As System.Exception
            ' The drawing was hidden at the start. Without this line, a failed build would leave
            ' the back view invisible.
            gsDrawBackCAD.Visible = True
            ' The method name is taken by reflection, so the error report keeps naming this
            ' routine even if its name changes.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralError(sProcName, ex)
        End Try
    End Sub

End Module
