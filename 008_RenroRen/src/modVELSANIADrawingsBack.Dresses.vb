' Builds the back view of a dress on the gsDrawBackCAD canvas by choosing named symbols from the
' current style settings and placing each one through PlaceBackDrawingSymbolBP. udtStyleText
' supplies the text style names and udtStyle the numeric codes and flags. The steps run in a fixed
' order: hide and clear the canvas, then draw the armhole, yoke, style overlay, upper side, darts,
' waistline, neckline, skirt and hem, and last the optional sleeve, hemline treatment and box
' pleat. Finally it deselects everything, shows the canvas again and zooms to fit.
Option Strict Off
Option Explicit On
Partial Friend Module modVELSANIADrawingsBack

    ''' <summary>
    ''' Placement point used by every symbol placement in this module, including the infant drawing
    ''' in the other part of the partial module. Every symbol in one drawing is placed at the same
    ''' point.
    ''' </summary>
    Private Dim dpP0 As modStructures.Point2d

    Friend Sub VELSANIAGetDressBackDrawing()

        Try
            ' The drawing length is worked out before the canvas is cleared, so it does not depend
            ' on anything drawn below.
            iLength = VELSANIAGetDrawingLength()


            ' The canvas stays hidden while the old drawing is cleared and the new symbols are
            ' added, and it is shown only at the end. The error handler also makes it visible, so
            ' a failure does not leave it hidden.
            gsDrawBackCAD.Visible = False
            gsDrawBackCAD.ClearDrawing()


            ' The armhole is drawn first for every dress style. The later symbols are layered on
            ' top of it.
            VELSANIAGetArmholeStyleBackDrawing()

            Select Case udtStyleText.UStyle

                ' A yoke is drawn only for these four styles, and only when BYoke is set. For any
                ' other style the flag is ignored here.
                Case "Classic", "Tee Shirt", "Sleeveless", "Dolman" 'for closures and button lines

                    If udtStyle.BYoke Then VELSANIAGetYokeBackDrawing()


            End Select

            Select Case udtStyleText.UStyle
                Case "Pinafore"
                    SymbolName = "PinaforeBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Jumper"
                    SymbolName = "Jumper"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Dolman places two symbols, the Kimono symbol followed by the Dolman symbol. A
                ' style not listed here gets no overlay at this step.
                Case "Dolman"
                    SymbolName = "Kimono"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Dolman"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case "Kimono"
                    SymbolName = "Kimono"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' This block picks the upper side outline from the length code. Sleeve styles 31 and
            ' 32 choose the Kimono variants, WaistFit 1 or 2 chooses semi-fitted, and WaistFit 3
            ' chooses unfitted. Any other WaistFit value places no upper side.
            Select Case udtStyle.ULength
                Case 4 'pullover, pinafore

                    ' Length 4 uses two separate selects on SleeveStyle. This one covers every
                    ' sleeve except 31 and 32, and the next covers only 31 and 32, so exactly one
                    ' of the two can place a symbol.
                    Select Case udtStyle.SleeveStyle
                        Case 31, 32
                        Case Else
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "SemiFittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "UnfittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select
                    Select Case udtStyle.SleeveStyle
                        Case 31, 32
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "KimonoSemiFittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "KimonoUnFittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                            End Select
                        Case Else
                    End Select

                ' Length 0 matches the other lengths, except that a Pinafore with a non-kimono
                ' sleeve gets no upper side here.
                Case 0 'short sleeveless dress - drawn same as pullover etc.
                    Select Case udtStyle.SleeveStyle
                        Case 31, 32
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "KimonoSemiFittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "KimonoUnFittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case Else
                            If udtStyleText.UStyle <> "Pinafore" Then
                                Select Case udtStyle.WaistFit
                                    Case 1, 2
                                        SymbolName = "SemiFittedUpperSide"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "UnfittedUpperSide"

                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            End If
                    End Select

                ' Length 3 ignores the sleeve style. The numeric LStyle code 4 switches to the
                ' empire upper side. For example, WaistFit 3 with LStyle 4 places
                ' EmpireUnfittedUpperSide.
                Case 3
                    Select Case udtStyle.WaistFit
                        Case 1, 2
                            Select Case udtStyle.LStyle
                                Case 4

                                    SymbolName = "SemiFittedEmpireUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "SemiFittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 3
                            Select Case udtStyle.LStyle
                                Case 4

                                    SymbolName = "EmpireUnfittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "UnfittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' All remaining length codes (1, 2 and anything else) follow the same rules as
                ' length 4, but in a single select.
                Case Else 'everything else

                    Select Case udtStyle.SleeveStyle
                        Case 31, 32
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "KimonoSemiFittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "KimonoUnFittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                        Case Else
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "SemiFittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "UnfittedUpperSide"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select
            End Select


            ' Darts are drawn for every style except Pinafore and Peasant.
            Select Case udtStyleText.UStyle
                Case "Pinafore", "Peasant"
                Case Else
                    VELSANIAGetDressBackDartsDrawing()
            End Select
            ' A waistline is drawn only for lengths 1, 3 and 4. Length 3 chooses an empire line
            ' from BWaistStyle (1 straight, 2 pointed up, 3 pointed down) together with WaistFit.
            Select Case udtStyle.ULength
                Case 1
                    Select Case udtStyle.WaistFit
                        Case 1, 2
                            SymbolName = "SemiFittedWaistline"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "UnfittedWaistline"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                Case 3
                    Select Case udtStyle.BWaistStyle
                        Case 1

                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "EmpireSemiFittedWaistline"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "EmpireUnfittedWaistline"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select


                        Case 2
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "EmpireSemiFittedPointedUp"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "EmpireUnfittedPointedUp"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 3
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "EmpireSemiFittedPointedDown"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "EmpireUnfittedPointedDown"

                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                    End Select


                ' Length 4 draws a low line from BWaistStyle alone, with no check of WaistFit.
                Case 4

                    Select Case udtStyle.BWaistStyle
                        Case 1

                            SymbolName = "StraightShortHem"

                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "DropPointedUp"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "DropPointedDown"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    End Select
            End Select
            ' Halter uses its own neckline routine. Peasant and Pinafore get no neckline from this
            ' method.
            Select Case udtStyleText.UStyle
                Case "Halter"

                    VELSANIAGetHalterNecklineBackDrawing()

                Case "Peasant", "Pinafore"
                Case Else

                    VELSANIAGetNecklineBackDrawing()
            End Select


            ' For lengths 0 to 2 only a waist-length skirt is drawn, and it is skipped for
            ' Pinafore. For lengths 3 and 4 the full skirt is drawn, and the hem shape is added
            ' only for the lower-style texts listed.
            Select Case udtStyle.ULength
                Case 0, 1, 2
                    If udtStyleText.UStyle <> "Pinafore" Then VELSANIAGetDressWaistLengthSkirtBackDrawing()
                Case 4

                    VELSANIAGetDressSkirtBackDrawing()

                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored", "Wrap"
                            VELSANIAGetHemShapeBackDrawing()
                        Case Else
                    End Select

                ' Length 3 adds the hem shape for Pleated and Yoked as well, on top of the styles
                ' that length 4 allows.
                Case 3

                    VELSANIAGetDressSkirtBackDrawing()
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Pleated", "Gored", "Wrap", "Yoked"
                            VELSANIAGetHemShapeBackDrawing()
                        Case Else
                    End Select

            End Select 'udtStyle.ULength

            ' These three extras are checked independently, so any combination of them can be
            ' added. A zero code or a False flag skips that extra.
            If udtStyle.SleeveStyle > 0 Then VELSANIAGetSleeveBackDrawing()

            If udtStyle.HemlineTreatment > 0 Then VELSANIAGetHemlineTreatmentBackDrawing()

            If udtStyle.CbBoxPleat Then VELSANIAGetBackBoxPleatDrawing()


            ' The result of DeSelectAll is stored in ReturnVal and not checked here. ZoomAllTool
            ' runs last so the view fits every symbol that was placed.
            ReturnVal = gsDrawBackCAD.DeSelectAll
            gsDrawBackCAD.Visible = True
            gsDrawBackCAD.ZoomAllTool()


        Catch ex As Exception
            Dim st As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            ' The error is logged without a dialog. The canvas is made visible again, but it is
            ' not zoomed.
            Call GeneralErrorNoDialog(st, ex)
            gsDrawBackCAD.Visible = True
        End Try

    End Sub

End Module
