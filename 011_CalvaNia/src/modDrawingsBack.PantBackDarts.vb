' Draws the pants back: LDarts 3 places a box-pleat symbol at dpP0; otherwise back torso darts are
' drawn when the style has back waist darts.
Partial Module modDrawingsBack

    Friend Sub GetPantBackDarts()

        Dim iLdarts As Integer

        iLength = modStructures.udtStyle.PantLenOption

        iLdarts = modStructures.udtStyle.LDarts

        ' Exiting here means a box-pleat style never draws back waist darts.
        If iLdarts = 3 Then
            SymbolName = "BoxPleats"
            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Exit Sub
        End If

        If modStructures.udtStyle.NumBWaistDarts > 0 Then
            GetBackTorsoDartsDrawing(False, True)
        End If

    End Sub

End Module
