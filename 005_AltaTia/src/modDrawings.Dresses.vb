' Builds the front view of a dress on the front CAD canvas by placing named drawing symbols at the
' base point dpP0 and calling helper routines for armholes, yoke, darts, neckline, skirt, hem,
' sleeves, box pleat and pockets. The choice of symbols comes from the style text in udtStyleText
' and the numeric codes in udtStyle, mainly the length code ULength, the waist fit, the sleeve
' style and the waist style. Symbol names are passed through the shared SymbolName variable. The
' canvas is hidden and cleared before anything is placed, and it is shown and zoomed to fit only
' after every piece is in place. Building the back view follows last.
Imports CADEngineCameo.NET
Imports DevExpress.XtraEditors

Partial Module modDrawings

    ''' <summary>
    ''' Runs its steps in a fixed order: armhole, yoke, style symbols, upper side, darts, waistline,
    ''' neckline, skirt and hem, sleeves, hemline treatment, box pleat, then pockets. Each later
    ''' step draws on top of what the earlier steps have already placed.
    ''' </summary>
    Friend Sub GetDressDrawing()
        Try

            ' Stored in the shared iLength before any drawing routine runs.
            iLength = modDrawingsBack.GetDrawingLength

            ' Hiding the canvas while it is cleared and rebuilt keeps the partial drawing off
            ' screen until the canvas is made visible again near the end.
            gsDrawFrontCAD.Visible = False

            ' Clearing first stops symbols left from a previously selected style from mixing with
            ' the new ones.
            gsDrawFrontCAD.ClearDrawing()

            ' Every style gets its armhole before any style-specific symbol is placed.
            Call GetArmholeStyleDrawing()

            ' A front yoke is drawn only for these four styles, and only when FYoke is set. For
            ' every other style FYoke is ignored here.
            Select Case udtStyleText.UStyle
                Case "Classic",
                     "Tee Shirt",
                     "Sleeveless",
                     "Dolman"
                    If udtStyle.FYoke = True Then Call GetYokeFrontDrawing()
            End Select

            ' Styles that are not listed here place no style symbol of their own. Halter reuses
            ' the Jumper symbol. Dolman places the Kimono symbol first and then its own Dolman
            ' symbol.
            Select Case udtStyleText.UStyle
                Case "Jumper"
                    SymbolName = "Jumper"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Halter"
                    SymbolName = "Jumper"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Dolman"
                    SymbolName = "Kimono"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Dolman"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Kimono"
                    SymbolName = "Kimono"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Criss Cross"

                    ' An FDarts value of 0 picks the no-darts symbol. Any other value places both
                    ' the CrissCross body and the separate darts symbol.
                    Select Case udtStyle.FDarts

                        Case 0

                            SymbolName = "CrissCrossNoDarts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                            SymbolName = "CrissCross"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "CrissCrossDarts"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                    ' Criss Cross always gets both classic arm symbols, whatever the dart setting.
                    SymbolName = "ClassicUpperArm"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ClassicLowerArm"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Twist"
                    ' A length code of 4 gives the top and 1 gives the dress. Every other code,
                    ' such as 0, 2 or 3, falls to the empire symbol.
                    Select Case udtStyle.ULength

                        Case 4
                            SymbolName = "TwistTop"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 1
                            SymbolName = "TwistDress"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "TwistEmpire"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case "Chemise"
                    SymbolName = "Chemise"
                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select

            ' Places the upper side outline. The branches for codes 4 and 0 and the Else branch
            ' pick symbols the same way: sleeve styles 31 and 32 get the Kimono variants, and
            ' WaistFit 1 or 2 means semi-fitted while 3 means unfitted. A WaistFit outside 1 to 3
            ' places nothing. For example, ULength 2 with SleeveStyle 31 and WaistFit 2 falls to
            ' Else and places KimonoSemiFittedUpperSide.
            Select Case udtStyle.ULength

                Case 4
                    Select Case udtStyle.SleeveStyle
                        Case 31, 32
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "KimonoSemiFittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "KimonoUnFittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case Else
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "SemiFittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "UnfittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                Case 0
                    Select Case udtStyle.SleeveStyle
                        Case 31, 32
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "KimonoSemiFittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "KimonoUnFittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case Else
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "SemiFittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "UnfittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                    End Select

                ' Only length code 3 ignores the sleeve style. It switches to the empire variants
                ' when the numeric LStyle is 4; with ULength 3, WaistFit 3 and LStyle 4, it places
                ' EmpireUnfittedUpperSide.
                Case 3
                    Select Case udtStyle.WaistFit
                        Case 1, 2
                            Select Case udtStyle.LStyle
                                Case 4
                                    SymbolName = "SemiFittedEmpireUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SemiFittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 3
                            Select Case udtStyle.LStyle
                                Case 4
                                    SymbolName = "EmpireUnfittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "UnfittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                    End Select

                Case Else
                    Select Case udtStyle.SleeveStyle
                        Case 31, 32
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "KimonoSemiFittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "KimonoUnFittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case Else
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "SemiFittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "UnfittedUpperSide"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

            End Select

            ' Front darts are drawn after the upper side outline and before the waistline symbols.
            Call GetDressFrontDartsDrawing()

            ' Waistline symbols are placed only for length codes 1, 3 and 4, so codes 0 and 2 get
            ' none here. Code 3 needs both FWaistStyle and WaistFit; for example, FWaistStyle 2
            ' with WaistFit 3 gives EmpireUnfittedPointedUp. Code 4 looks only at FWaistStyle. Any
            ' value outside 1 to 3 places nothing.
            Select Case udtStyle.ULength

                Case 1

                    Select Case udtStyle.WaistFit
                        Case 1, 2
                            SymbolName = "SemiFittedWaistline"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "UnfittedWaistline"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 3
                    Select Case udtStyle.FWaistStyle

                        Case 1
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "EmpireSemiFittedWaistline"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "EmpireUnfittedWaistline"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 2
                            Select Case udtStyle.WaistFit
                                Case 1, 2
                                    SymbolName = "EmpireSemiFittedPointedUp"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "EmpireUnfittedPointedUp"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 3
                            Select Case udtStyle.WaistFit

                                Case 1, 2
                                    SymbolName = "EmpireSemiFittedPointedDown"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "EmpireUnfittedPointedDown"
                                    Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                Case 4

                    Select Case udtStyle.FWaistStyle

                        Case 1
                            SymbolName = "StraightShortHem"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "DropPointedUp"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "DropPointedDown"
                            Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

            End Select


            ' Call routine to enter text to the necklines
            Select Case udtStyleText.UStyle
                ' This case is empty on purpose, so Criss Cross, Twist and Peasant skip the
                ' neckline routine entirely.
                Case "Criss Cross", "Twist", "Peasant"

                Case Else
                    Call modDrawingsNecklines.GetNecklineDrawing()

            End Select

            ' Length codes 0, 1 and 2 share the waist-length skirt routine. Codes 3 and 4 use the
            ' full skirt routine, and any other code draws no skirt. The hem shape depends on the
            ' skirt style text: code 3 accepts Pleated and Yoked in addition to the three styles
            ' that code 4 allows.
            Select Case udtStyle.ULength

                Case 0, 1, 2
                    Call GetDressWaistLengthSkirtDrawing()

                Case 4
                    ' Call routines to draw from hip into preset lengths
                    Call GetDressSkirtDrawing()
                    ' Insert the hemline shape and other skirt drawings
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Gored", "Wrap"
                            Call GetHemShapeDrawing()

                    End Select

                Case 3
                    Call GetDressSkirtDrawing()
                    ' Insert the hemline shape and other skirt drawings
                    Select Case udtStyleText.LStyle
                        Case "Classic", "Pleated", "Gored", "Wrap", "Yoked"
                            Call GetHemShapeDrawing()

                    End Select
            End Select

            ' Sleeve drawing
            If udtStyle.SleeveStyle > 0 Then Call GetSleeveDrawing()

            ' The hemline treatment runs after the skirt and hem shape, so it is laid over an
            ' existing hem.
            If udtStyle.HemlineTreatment > 0 Then Call GetHemlineTreatment()

            ' Call routines to create extra front panels
            If udtStyle.CFBoxPleat = True Then Call GetFrontBoxPleatDrawing()

            ' Call routine to draw pockets
            If udtStyle.Pocket1 > 0 Or
           udtStyle.Pocket2 > 0 Or
           udtStyle.Pocket3 > 0 Or
           udtStyle.Pocket4 > 0 Or
           udtStyle.Pocket5 > 0 Or
           udtStyle.Pocket6 > 0 Or
           udtStyle.Pocket7 > 0 Or
           udtStyle.Pocket8 > 0 Then Call modDrawings.GetUpperPocketDrawing()
            ' The upper pocket routine above runs once if any of the eight pocket slots is
            ' nonzero. The lower pocket is checked on its own, so both routines can run for one
            ' dress.
            If udtStyle.LPocket > 0 Then Call modDrawings.GetLowerPocketDrawing()

            ' Clears the selection before the canvas is shown so that no placed symbol appears
            ' selected. The returned value is stored in ReturnVal but not checked here.
            ReturnVal = gsDrawFrontCAD.DeSelectAll()

            gsDrawFrontCAD.Visible = True

            ' Zooming after the canvas becomes visible fits the view to everything placed above.
            gsDrawFrontCAD.ZoomAllTool()

            ' The back view is built only once the front is complete. Because this call sits at
            ' the end of the Try block, an exception anywhere in the front drawing skips it.
            Call modDrawingsBack.GetDressBackDrawing()

            Exit Sub

        Catch ex As Exception
            ' An exception anywhere above lands here, showing the front canvas again with the back
            ' view not built; the error is logged under this method's name with no dialog.
            Dim ErrorString As String

            ' The method's own name becomes the label under which the error is logged.
            ErrorString = System.Reflection.MethodBase.GetCurrentMethod().Name

            Call modErrorCodes.GeneralErrorNoDialog(ErrorString, ex)
            gsDrawFrontCAD.Visible = True

        End Try

    End Sub


End Module
