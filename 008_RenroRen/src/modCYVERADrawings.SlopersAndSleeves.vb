' Builds a garment's CAD drawing by choosing named drawing symbols from the current style settings
' (udtStyleText.UStyle and fields of udtStyle) and placing each one with PlaceDrawingSymbolBP at
' dpP0. SymbolName is set just before each placement and passed straight to it, so its value after
' a routine is only the last symbol chosen. CYVERAGetSloperDrawing resets gsDrawFrontCAD, places
' the fitting garment's front symbols, then deselects, zooms and shows the drawing before handing
' on to CYVERAGetSloperBackDrawing. CYVERAGetSleeveDrawing adds sleeve symbols on top of whatever
' the drawing already holds, then always hands on to CYVERAGetSleeveCuffDrawing, so each routine
' fixes the order of the next drawing step.
Option Explicit On
Imports System.Drawing.Drawing2D
Imports DevExpress.XtraBars
Imports DevExpress.XtraEditors
Imports DevExpress.XtraRichEdit
Imports DevExpress.XtraRichEdit.API.Native
Imports DevExpress.Utils
Imports DevExpress.Office.Utils
Imports DevExpress.XtraPrinting
Imports DevExpress.XtraPrintingLinks
Imports System.Drawing.Printing
Imports DevExpress.Utils.Drawing
Imports System.Data.SqlClient

Partial Module modCYVERADrawings

    ''' <summary>
    ''' Draws the front sloper for the three fitting styles and then chains to the back drawing, so
    ''' callers get front and back from one call.
    ''' </summary>
    Friend Sub CYVERAGetSloperDrawing()

        ' The control is hidden and emptied before any symbol is placed, so symbols from an
        ' earlier style do not remain in the new drawing.
        gsDrawFrontCAD.Visible = False
        gsDrawFrontCAD.ClearDrawing()
        ' UStyle is matched against exact text; any value other than the three fitting styles
        ' places no symbol, but the drawing is still cleared, shown and followed by the back
        ' drawing.
        Select Case udtStyleText.UStyle
            Case "Fitting Shirt"
                SymbolName = "ShirtFront"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The shirt front always gets a second symbol, the waist dart, placed at the same
                ' point dpP0 as ShirtFront.
                SymbolName = "SheathWaistDart1"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case "Fitting Pants"
                SymbolName = "PantsFront"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' The number of front waist darts picks one of three dart symbols; a count of 0 or
                ' above 3 matches no case, so only PantsFront is placed.
                Select Case udtStyle.NumFWaistDarts
                    Case 1
                        SymbolName = "WaistDart1"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "WaistDart2"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "WaistDart3"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The leotard gets a single front symbol with no dart options.
            Case "Fitting Leotard"
                SymbolName = "LeotardFront"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

        ' The selection is cleared once all symbols are placed; the result goes into ReturnVal.
        ReturnVal = gsDrawFrontCAD.DeSelectAll()
        ' Zoom-all is run once while the control is still hidden and again right after it is made
        ' visible.
        gsDrawFrontCAD.ZoomAllTool()
        gsDrawFrontCAD.Visible = True
        gsDrawFrontCAD.ZoomAllTool()

        ' The back drawing is started only after the front is finished and shown, for every UStyle
        ' value.
        CYVERAGetSloperBackDrawing()

    End Sub


    ''' <summary>
    ''' Adds the sleeve for SleeveStyle to the drawing and always ends by handing on to the cuff
    ''' drawing. Unlike CYVERAGetSloperDrawing it neither hides nor clears the drawing, so the sleeve
    ''' symbols are added to what is already there.
    ''' </summary>
    Friend Sub CYVERAGetSleeveDrawing()

        ' SleeveLenOption picks the length variant for most sleeve styles below: 1 short, 2 elbow,
        ' 3 medium, 4 long, matching the Short, Elbow, Med and Long symbol names; a value outside
        ' 1 to 4 places no length-based symbol.
        iLength = udtStyle.SleeveLenOption

        ' SleeveStyle is a numeric code; several codes share the set-in branch, and codes with no
        ' placement of their own fall through to the cuff step at the end.
        Select Case udtStyle.SleeveStyle
            Case 2, 6, 9, 16, 17, 20, 21, 44
                'Set-in sleeve or convertible
                If udtStyle.SleeveDetachable = True Then
                    ' A detachable set-in sleeve only has medium and long symbols, so lengths 1
                    ' and 2 place nothing for it.
                    Select Case iLength
                        Case 3 'Medium sleeve
                            SymbolName = "SetInConvertibleMed"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 'long sleeve
                            SymbolName = "SetInConvertible"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    ' For a fixed set-in sleeve, SleeveSeam 6 swaps each length to its flared
                    ' symbol; for example style 2, not detachable, length 3 and seam 6 places
                    ' FlaredSleeveMed, while the same settings with seam 0 place SetInMed.
                    Select Case iLength
                        Case 1
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveElbow"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInElbow"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveMed"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInMed"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' The bell sleeve looks only at length; SleeveSeam and SleeveDetachable are not read
            ' for it.
            Case 5
                Select Case iLength
                    Case 1
                        SymbolName = "BellShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BellElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BellMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BellLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                'Bell sleeve
            Case 26
                ' The bishop sleeve follows the same length-only choice as the bell sleeve.
                Select Case iLength
                    Case 1
                        SymbolName = "BishopShort"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BishopElbow"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BishopMed"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BishopLong"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Both cap styles place a single symbol whatever the length setting is.
            Case 31
                'Short cap
                SymbolName = "ShortCap"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 7
                'Cap
                SymbolName = "Cap"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            ' Pleated sleeves place two symbols: a base sleeve chosen by length and SleeveSeam as
            ' in the set-in branch, then a pleat symbol for the same length; ArmholeType 1 selects
            ' the classic pleat and 2 or 3 the casual pleat, and any other ArmholeType places
            ' nothing.
            Case 11
                'Classic or casual pleated sleeve
                Select Case udtStyle.ArmholeType
                    Case 1 'Classic-style, face view
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The pleat symbol is placed after the base sleeve, whichever seam
                                ' variant was chosen, so both always appear together for lengths 1
                                ' to 4.
                                SymbolName = "ClassicPleatedShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbow"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbow"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedElbow"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredMed"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMed"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMed"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Example: ArmholeType 2, length 2 and seam 0 places SetInElbow and then
                    ' CasualPleatedElbow.
                    Case 2, 3 'Casual style, with and without seam, face view
                        Select Case iLength
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbow"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbow"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedElbow"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredMed"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMed"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedMed"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Codes 22 and 23 depend on the garment style text: a Shrug reuses the set-in symbols
            ' and every other style uses the kimono symbols; neither path reads SleeveSeam.
            Case 22, 23
                'Kimono or Shrug sleeve
                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        ' As with set-in sleeves, a detachable shrug sleeve only has medium and
                        ' long symbols, so lengths 1 and 2 place nothing.
                        If udtStyle.SleeveDetachable = True Then
                            Select Case iLength
                                Case 3 'Medium sleeve
                                    SymbolName = "SetInConvertibleMed"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'long sleeve
                                    SymbolName = "SetInConvertible"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "SetInShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SetInElbow"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SetInMed"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SetInLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    Case Else
                        ' Kimono sleeves follow the same detachable rule, with their own
                        ' convertible symbols for lengths 3 and 4.
                        If udtStyle.SleeveDetachable = True Then
                            Select Case iLength
                                Case 3 'Medium sleeve
                                    SymbolName = "KimonoConvertibleMed"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4 'long sleeve
                                    SymbolName = "KimonoConvertible"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "KimonoShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "KimonoElbow"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KimonoMed"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select
            ' These style codes place no sleeve symbol in this routine; the drawing is left as it
            ' is and the cuff step below still runs.
            Case 3
                'Chinese collar
            Case 4
                'Turtleneck
            Case 8
                'Basic
            Case 10
                'Basic with cuff
            Case 12
                'Classic cuffed sleeve
            Case 13
                'Barrel cuffed sleeve
            Case 14
                'French cuffed
            Case 15
                'Cubed cuffed
            Case 18
                'Pleat at wrist
            Case 19
                'Two band cuff
            Case 24
                'V-cut and Round hem
            Case 25
                'Basic slit wrist
            Case Else
                'Typically collars, blouse cuff, short sleeves, long vest armholes
        End Select

        ' Reached for every SleeveStyle, including codes that placed no sleeve symbol, so the cuff
        ' drawing always follows the sleeve step.
        Call CYVERAGetSleeveCuffDrawing()

    End Sub

End Module
