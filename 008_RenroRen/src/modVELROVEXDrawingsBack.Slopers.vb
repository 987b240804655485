' Rebuilds the back view of a fitting garment (sloper) on the shared back CAD canvas
' gsDrawBackCAD. The canvas is hidden and cleared first. Then udtStyleText.UStyle picks a garment
' family, and the dart counts in udtStyle add dart symbols, each placed at the same anchor dpP0
' through PlaceBackDrawingSymbolBP. Finally the selection is cleared, the canvas is shown again
' and the view is zoomed to fit.
Imports RenroRen.modGlobals
Imports RenroRen.modEnumerations
Imports RenroRen.modStructures
Imports System.Windows.Forms.Control
Imports RenroRen.modFunctionCalls
Imports RenroRen.modMessages

Partial Module modVELROVEXDrawingsBack

    Friend Sub VELROVEXGetSloperBackDrawing()

        ' The canvas stays hidden while it is cleared and refilled, and becomes visible again only
        ' after every symbol is in place.
        gsDrawBackCAD.Visible = False
        Call gsDrawBackCAD.ClearDrawing()

        ' UStyle must match one of these texts exactly. Any other style places nothing, but the
        ' cleanup at the end still runs, which leaves an empty, zoomed canvas.
        Select Case udtStyleText.UStyle

            Case "Fitting Dress"

                SymbolName = "SheathSloperBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Dart symbols are cumulative here, so a count of 2 places dart 1 and then dart 2.
                ' Counts other than 1 or 2 add no waist darts.
                Select Case udtStyle.NumBTorsoDarts
                    Case 1
                        SymbolName = "SheathWaistDart1"

                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "SheathWaistDart1"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SheathWaistDart2"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

                ' BDarts 1 to 4 each add exactly one dart family, and any other value adds none.
                Select Case udtStyle.BDarts
                    Case 1 ''Shoulder dart
                        SymbolName = "BShoulderDarts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 ''Neck dart
                        SymbolName = "BNeckDarts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3 ' Armscye dart
                        SymbolName = "BArmscyeDarts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4 'Center back dart
                        SymbolName = "BCenterDarts"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Strapless Fitting Dress"

                SymbolName = "StraplessBodiceBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "StraplessSkirt"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Only a count of 2 adds a dart symbol for this style.
                Select Case udtStyle.NumBWaistDarts
                    Case 2
                        SymbolName = "PrincessSheathDart2"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Fitting Skirt"

                SymbolName = "SkirtSloper"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "SkirtSloperBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Unlike the dress branch, each count places only the one symbol with that number,
                ' so a count of 3 places WaistDart3 alone. The pants branch below follows the same
                ' rule.
                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        SymbolName = "WaistDart1"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WaistDart2"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "WaistDart3"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            Case "Fitting Pants"

                SymbolName = "PantSloper"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "PantSloperBack"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "BackCrotch"
                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.NumBWaistDarts
                    Case 1
                        SymbolName = "WaistDart1"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WaistDart2"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "WaistDart3"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

        End Select

        ' The DeSelectAll result goes into the shared bReturnVal and is not checked here.
        ' ZoomAllTool then fits the view to the symbols just placed.
        bReturnVal = gsDrawBackCAD.DeSelectAll()
        gsDrawBackCAD.Visible = True
        Call gsDrawBackCAD.ZoomAllTool()

    End Sub

End Module
