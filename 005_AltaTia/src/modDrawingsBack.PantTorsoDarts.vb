' Places the back-view dart or pleat symbols on a garment drawing, choosing symbol names from the
' current style settings. GetPantBackDarts either places one box-pleat symbol or, when the style
' has back waist darts, passes to GetBackTorsoDartsDrawing for the waist-level symbols only. That
' routine builds each name from a level prefix, the word "Dart" or "Pleat", a position number and
' a side letter. It places every symbol at dpP0 through PlaceBackDrawingSymbolBP. Both routines
' reuse the shared SymbolName and read udtStyle, which must already hold the style before either
' is called.
Imports System.Math
Imports AltaTia.modStructures
Imports AltaTia.modFunctionCalls

Partial Module modDrawingsBack

    Friend Sub GetPantBackDarts()
        iLength = udtStyle.PantLenOption
        ' A box pleat replaces the waist darts entirely, so NumBWaistDarts is not consulted on
        ' that branch.
        Select Case udtStyle.LDarts
            Case eDartType.BoxPleat
                SymbolName = "BoxPleats"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case Else
                ' Passing False, True draws only the "Waist..." symbols. A count of zero draws
                ' nothing here, and the callee would also draw nothing for a count outside 1 to 3.
                If udtStyle.NumBWaistDarts > 0 Then GetBackTorsoDartsDrawing(False, True)
        End Select
    End Sub

    ''' <summary>
    ''' The upper level is driven by NumBTorsoDarts and the lower level by NumBWaistDarts. At each
    ''' level all right-side symbols are placed before the left-side ones, and a count other than 1,
    ''' 2 or 3 places nothing at that level.
    ''' </summary>
    Friend Sub GetBackTorsoDartsDrawing(ByVal bUpperDarts As Boolean, ByVal bLowerDarts As Boolean)
        Dim sDartOrPleat As String = "Dart"

        ' With pleats and two torso darts, the upper pass places UpperWaistPleat1R and
        ' UpperWaistPleat2R, then UpperWaistPleat1L and UpperWaistPleat2L.
        If udtStyle.BWaistPleats = True Then
            sDartOrPleat = "Pleat"
        End If

        If bUpperDarts = True Then
            Select Case udtStyle.NumBTorsoDarts
                Case 1
                    Select Case udtStyle.BDarts
                        ' The empty Fan and ReverseFan case skips only position 1, so positions 2
                        ' and 3 are still drawn. For example, Fan with three torso darts places
                        ' 2R, 3R, 2L and 3L.
                        Case eDartType.Fan, eDartType.ReverseFan
                        Case Else
                            SymbolName = "UpperWaist" & sDartOrPleat & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    Select Case udtStyle.BDarts
                        Case eDartType.Fan, eDartType.ReverseFan
                        Case Else
                            SymbolName = "UpperWaist" & sDartOrPleat & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sDartOrPleat & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    Select Case udtStyle.BDarts
                        Case eDartType.Fan, eDartType.ReverseFan
                        Case Else
                            SymbolName = "UpperWaist" & sDartOrPleat & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sDartOrPleat & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "UpperWaist" & sDartOrPleat & "3R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' Mirrors the right-side block with the L suffix, so both sides always get the same
            ' set of positions.
            Select Case udtStyle.NumBTorsoDarts
                Case 1
                    Select Case udtStyle.BDarts
                        Case eDartType.Fan, eDartType.ReverseFan
                        Case Else
                            SymbolName = "UpperWaist" & sDartOrPleat & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    Select Case udtStyle.BDarts
                        Case eDartType.Fan, eDartType.ReverseFan
                        Case Else
                            SymbolName = "UpperWaist" & sDartOrPleat & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sDartOrPleat & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    Select Case udtStyle.BDarts
                        Case eDartType.Fan, eDartType.ReverseFan
                        Case Else
                            SymbolName = "UpperWaist" & sDartOrPleat & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "UpperWaist" & sDartOrPleat & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "UpperWaist" & sDartOrPleat & "3L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
        If bLowerDarts = True Then
            ' At waist level the Fan and ReverseFan exclusion exists only for a count of 1. With 2
            ' or 3 waist darts, position 1 is placed whatever the dart type, which differs from
            ' the upper level.
            Select Case udtStyle.NumBWaistDarts
                Case 1
                    Select Case udtStyle.BDarts
                        Case eDartType.Fan, eDartType.ReverseFan
                        Case Else
                            SymbolName = "Waist" & sDartOrPleat & "1R"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    SymbolName = "Waist" & sDartOrPleat & "1R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "Waist" & sDartOrPleat & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "Waist" & sDartOrPleat & "1R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "Waist" & sDartOrPleat & "2R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "Waist" & sDartOrPleat & "3R"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            ' Left-side mirror of the waist block, keeping the same count-1-only fan exclusion.
            Select Case udtStyle.NumBWaistDarts
                Case 1
                    Select Case udtStyle.BDarts
                        Case eDartType.Fan, eDartType.ReverseFan
                        Case Else
                            SymbolName = "Waist" & sDartOrPleat & "1L"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 2
                    SymbolName = "Waist" & sDartOrPleat & "1L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "Waist" & sDartOrPleat & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 3
                    SymbolName = "Waist" & sDartOrPleat & "1L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "Waist" & sDartOrPleat & "2L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "Waist" & sDartOrPleat & "3L"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If
    End Sub

End Module
