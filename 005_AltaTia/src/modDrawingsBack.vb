' Builds the back view of a blouse pattern on the gsDrawBackCAD canvas, choosing pieces by the
' style name in udtStyleText.UStyle and the options in udtStyle. GetBlouseBackDrawing hides and
' clears the canvas, then adds layers in a fixed order: armhole and body base, yoke, style symbols
' anchored at dpP0, darts, side shape, hem, neckline, sleeve, hem treatment and pleats. The
' module-level fields carry the garment length and the current symbol name between these steps.
' Once everything is drawn, the canvas is deselected, shown again and zoomed to fit; after any
' error it is still made visible.
Partial Module modDrawingsBack


    Private ReturnVal As Boolean = False
    ''' <summary>
    ''' Holds the result of GetDrawingLength for this drawing. A value of 3 or 2 picks the longer
    ''' symbol variants below, and any other value falls through to the short or default case.
    ''' </summary>
    Private iLength As Integer = 0
    ''' <summary>
    ''' Shared scratch value that is set again just before each PlaceBackDrawingSymbolBP call.
    ''' </summary>
    Private SymbolName As String = ""

    Friend Sub GetBlouseBackDrawing()
        Try
            iLength = GetDrawingLength()
            ' The canvas stays hidden while the layers are built, so the partial steps never
            ' appear on screen. Both the success path and the Catch block make it visible again.
            gsDrawBackCAD.Visible = False
            ' Clearing first stops symbols from an earlier drawing from piling up under the new
            ' one.
            gsDrawBackCAD.ClearDrawing()

            'get armholes, cutting lines, and basic top body
            GetArmholeStyleBackDrawing()

            'get yoke
            Select Case udtStyleText.UStyle

                ' A back yoke is only drawn for these four styles. For any other style, BYoke is
                ' ignored.
                Case "Classic", "Tee Shirt", "Sleeveless", "Dolman"
                    If udtStyle.BYoke = True Then
                        GetYokeBackDrawing()
                    End If
            End Select

            ' Every style symbol is placed with dpP0 as its anchor point. Styles not listed here
            ' get no extra symbol at this stage.
            Select Case udtStyleText.UStyle
                Case "Tie Front"
                    SymbolName = "TieBlouseBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Dress Shirt"
                    SymbolName = "ArmscyeCasualStraightYoke"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShirtTailBackShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Side Placket"
                    SymbolName = "SsPlacketUpperSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "SsPlacketLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Length 3 places both the long and the knee placket pieces, length 2 places
                    ' only the knee piece, and any other length adds nothing beyond the upper and
                    ' lower pieces.
                    Select Case iLength
                        Case 3
                            SymbolName = "SsPlacketLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SsPlacketKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SsPlacketKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Caftan"
                    SymbolName = "Caftan"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Pinafore Vest"
                    SymbolName = "PinaforeVestBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Formal Vest"
                    SymbolName = "FormalVestBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Classic Vest"
                    SymbolName = "ClassicVestBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Bolero Vest"
                    SymbolName = "BoleroBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Crop Top"
                    SymbolName = "CropTop"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "CropTopHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Dolman also takes part in the yoke step above. Here it layers the Kimono symbol
                ' first and then its own.
                Case "Dolman"
                    SymbolName = "Kimono"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Dolman"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Kimono"
                    SymbolName = "Kimono"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Jumper"
                    SymbolName = "Jumper"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Sweatshirt"
                    ' For example, iLength 3 gives StraightRibbingLong, 2 gives
                    ' StraightRibbingKnee, and 1 or 0 gives StraightRibbingShort.
                    If iLength = 3 Then
                        SymbolName = "StraightRibbingLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ElseIf iLength = 2 Then
                        SymbolName = "StraightRibbingKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "StraightRibbingShort"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case "Ballerina"
                    ' For example, WaistFit 3 with HemlineSweep 2 gives
                    ' CrissCrossUnfittedFlaredBack, and WaistFit 3 with any other sweep gives
                    ' CrissCrossUnfittedBack. WaistFit 2 gives the semi-fitted piece, and every
                    ' other WaistFit value gives the fitted piece.
                    Select Case udtStyle.WaistFit
                        Case 3
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "CrissCrossUnfittedFlaredBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "CrissCrossUnfittedBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            SymbolName = "CrissCrossSemiFittedBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "CrissCrossFittedBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Ribbing Inset"
                    SymbolName = "SemiFittedRibbingInset"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Peplum"
                    GetPeplumBackDrawing()
            End Select

            ' Peplum uses its own dart routine, the listed styles use the general one, and every
            ' other style gets no back darts.
            Select Case udtStyleText.UStyle
                Case "Peplum"
                    GetPeplumBackDartsDrawing()
                Case "Classic", "Dress Shirt", "Tee Shirt", "Sleeveless", "Yoked", "Swing", "Sundress", "Halter", "Criss Cross", "Dolman", "Raglan", "Kimono", "Jumper", "Tie Top", "Twist", "Side Placket"
                    GetBackDartsDrawing()
            End Select

            Select Case udtStyleText.UStyle
                Case "Classic", "Dress Shirt", "Tee Shirt", "Casual Shirt", "Oversized Shirt", "Sleeveless", "Sundress", "Halter", "Peasant", "Dolman", "Kimono", "Jumper", "Tie Top", "Criss Cross", "Raglan", "Ballerina", "Sweatshirt", "Puzzle", "Ribbing Inset", "Deco", "Side Placket"
                    GetSideShapeBackDrawing()
            End Select

            ' Caftan gets a fixed straight short hem symbol instead of the computed hem shape.
            Select Case udtStyleText.UStyle
                Case "Classic", "Tee Shirt", "Casual Shirt", "Oversized Shirt", "Sleeveless", "Sundress", "Halter", "Peasant", "Dolman", "Kimono", "Jumper", "Tie Top", "Criss Cross", "Raglan", "Ballerina", "Sweatshirt", "Ribbing Inset", "Puzzle", "Deco", "Side Placket"
                    GetHemShapeBackDrawing()
                Case "Caftan"
                    SymbolName = "StraightShortHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            Select Case udtStyleText.UStyle
                Case "Ballerina"
                    GetBallerinaBackDrawing()
                Case "Halter"
                    GetHalterNecklineBackDrawing()
                ' This empty branch stops these styles from reaching Case Else, so no back
                ' neckline is drawn for them.
                Case "Pinafore", "Pinafore Vest", "Formal Vest", "Bolero Vest", "Peasant"

                Case Else
                    GetNecklineBackDrawing()
            End Select

            ' A value of zero or less means no sleeve or hem treatment, so that layer is skipped.
            If udtStyle.SleeveStyle > 0 Then GetSleeveBackDrawing()
            If udtStyle.HemlineTreatment > 0 Then GetHemlineTreatmentBackDrawing()

            'get waist treatments
            If udtStyle.CbBoxPleat = True Or udtStyle.BKickPleat = True Or udtStyle.SsBoxPleat = True Then GetBackBoxPleatDrawing()

            ' Deselecting after every placement means no newly added piece stays selected when the
            ' canvas is shown.
            ReturnVal = gsDrawBackCAD.DeSelectAll()
            gsDrawBackCAD.Visible = True
            gsDrawBackCAD.ZoomAllTool()
        Catch ex As System.Exception
            Dim strProcName As String = System.Reflection.MethodBase.GetCurrentMethod.Name
            ' The failure is reported without a dialog and is identified by this method's name.
            ' Any layers drawn before the error stay on the canvas.
            GeneralErrorNoDialog(strProcName, ex)
            ' The canvas is shown again so it does not stay hidden after a failure.
            gsDrawBackCAD.Visible = True
        End Try
    End Sub

End Module
