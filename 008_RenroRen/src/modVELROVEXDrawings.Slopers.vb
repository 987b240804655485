' Builds the front sloper drawing for the current style by placing named CAD symbols into the
' front drawing control, then requests the back sloper drawing. The style text chooses the base
' sloper symbols, and the style's dart count chooses which dart symbols are added, all anchored at
' the same point dpP0. The control is hidden and cleared first, so each call starts from an empty
' drawing. It is shown and zoomed only after every symbol is placed, and the front is finished
' before the back drawing is started.
Option Explicit On

Imports DevExpress.XtraEditors
Imports DevExpress.Utils
Imports FocusedTextBox
Imports CADEngineCameo.NET
Imports System.Math
Imports DevExpress.Office.Crypto.OpenXml.CommonStrict
Imports DevExpress.Office.OpenXmlValueParser
Imports System.Drawing.Drawing2D


Partial Module modVELROVEXDrawings

   


    Friend Sub VELROVEXGetSloperDrawing()

        ' The control stays hidden while it is cleared and refilled, so partial placement is not
        ' shown; it is made visible again only at the end.
        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()
        Select Case modStructures.udtStyleText.UStyle
            Case "Fitting Dress"
                SymbolName = "SheathSloper"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Dress darts add up: a count of 3 places SheathWaistDart1, 2 and 3, while a count
                ' of 0 or above 3 adds no dart.
                Select Case modStructures.udtStyle.NumFTorsoDarts
                    Case 1
                        SymbolName = "SheathWaistDart1"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "SheathWaistDart1"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SheathWaistDart2"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "SheathWaistDart1"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SheathWaistDart2"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "SheathWaistDart3"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Fitting Skirt"
                SymbolName = "SkirtSloper"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Unlike the dress case, one symbol is placed per count, so a count of 2 places
                ' only WaistDart2.
                Select Case modStructures.udtStyle.NumFWaistDarts
                    Case 1
                        SymbolName = "WaistDart1"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WaistDart2"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WaistDart3"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Fitting Pants"
                SymbolName = "PantSloper"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "FrontCrotch"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case modStructures.udtStyle.NumFWaistDarts
                    Case 1
                        SymbolName = "WaistDart1"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WaistDart2"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WaistDart3"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Strapless Fitting Dress"
                SymbolName = "StraplessBodice"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "StraplessSkirt"
                Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Only a count of 2 adds a dart symbol here; any other count leaves the strapless
                ' pieces without one.
                Select Case modStructures.udtStyle.NumFWaistDarts
                    Case 2
                        SymbolName = "PrincessSheathDart2"
                        Call PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
        ' Reached for every style, including one that no case matches, which leaves an empty
        ' drawing that is still shown and zoomed.
        bReturnVal = gsDrawFrontCAD.DeSelectAll
        gsDrawFrontCAD.Visible = True
        gsDrawFrontCAD.ZoomAllTool()

        'Calls to Back sloper drawing
        VELROVEXGetSloperBackDrawing()
    End Sub


End Module
