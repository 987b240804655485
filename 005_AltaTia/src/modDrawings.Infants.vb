' Builds the front sketch of an infant garment by layering named drawing symbols at the point dpP0
' on gsDrawFrontCAD, chosen from the style name in udtStyleText and the numeric settings in
' udtStyle. The steps run in a fixed order: hide and clear the canvas, add an optional shoulder
' overlay, then the shared body pieces, style-specific pieces, neckline, hemline trim, sleeves and
' pockets. After that it deselects, shows and zooms the canvas, then draws the back view.
' SymbolName is a shared variable that is overwritten before each placement. Any exception is
' reported without a dialog, and the canvas is made visible again.
Imports CADEngineCameo.NET
Imports AltaTia.modErrorCodes
Imports AltaTia.modFunctionCalls
Imports AltaTia.modGlobals
Imports AltaTia.modStructures

Partial Module modDrawings

    ''' <summary>
    ''' Each symbol is only added and never removed, so the finished picture is the union of every
    ''' branch taken below. A style name that matches no case still gets the shoulder overlay,
    ''' sleeves and pockets if their settings ask for them.
    ''' </summary>
    Friend Sub GetInfantsDrawing()
        Try

            ' The canvas stays hidden while symbols are placed and is cleared first, so symbols
            ' from a previous style do not remain under the new ones.
            gsDrawFrontCAD.Visible = False
            gsDrawFrontCAD.ClearDrawing()

            ' This overlay does not depend on UStyle, so any style with LappedShoulder set
            ' receives it. FNeckline 3 picks the V-neck variant, and every other value picks the
            ' plain one.
            If udtStyle.LappedShoulder = True Then
                If udtStyle.FNeckline = 3 Then
                    SymbolName = "LappedShoulderVNeck"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Else
                    SymbolName = "LappedShoulder"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If
            End If

            ' This first pass gives the five top styles a shared body outline and straight short
            ' hem. Raglan has no case in the next Select, so these two symbols are all it gets
            ' from the body passes.
            Select Case udtStyleText.UStyle
                Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono"
                    SymbolName = "OversizedShirt"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightShortHem"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

            Select Case udtStyleText.UStyle
                Case "Shirt"        'Body
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tee Shirt"
                    SymbolName = "Casual"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Tank"
                    SymbolName = "Sleeveless"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Kimono"
                    SymbolName = "Kimono"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Bunting"
                    SymbolName = "Casual"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "OversizedShirt"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "TaperedKnee"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "TaperedKneeHem"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Cape"
                    SymbolName = "Cape"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "CapeShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlaredShortHem"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Shrug"
                    ' For Shrug, UClosure 1 and 2 pick their own symbols, and every other value,
                    ' including 0, falls back to the plain Shrug symbol.
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "SngShrug"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "DblShrug"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Shrug"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Sleeper"
                    SymbolName = "Sleeper"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "RaglanJewelNeck"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Crawler"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "OversizedShirt"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Crawler"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "One Piece Dress"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightSideFlaredShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlaredShortHem"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Two Piece Dress"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' If LStyle is neither 1 nor 2, Two Piece Dress is left with only the Classic
                    ' bodice and no lower piece.
                    Select Case udtStyle.LStyle
                        Case 1
                            SymbolName = "StraightDress"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CircleDress"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Yoked Dress"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "InfantYokedDress"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightSideFlaredShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlaredShortHem"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Sundress"
                    SymbolName = "StraightSideFlaredShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlaredShortHem"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Skirt"
                    SymbolName = "GatheredSkirtShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Pants"
                    SymbolName = "Pants"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Bloomers"
                    SymbolName = "Bloomers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                Case "Playsuit"
                    ' Only UClosure 1 gives the front-button playsuit, and every other value gives
                    ' the back-button one.
                    If udtStyle.UClosure = 1 Then
                        SymbolName = "PlaysuitFrontButton"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        SymbolName = "PlaysuitBackButton"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End If
                Case "Overalls"
                    SymbolName = "InfantOveralls"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The base overalls symbol is placed first. UClosure 2 has no case of its own,
                    ' so it falls into Case Else like 0 does, for example UClosure 2 →
                    ' NoClosureOveralls.
                    Select Case udtStyle.UClosure
                        Case = 1
                            SymbolName = "SngOveralls"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case = 3
                            SymbolName = "ZipOveralls"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "NoClosureOveralls"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Panel Pants"
                    SymbolName = "Pants"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PanelPants"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' The neckline is drawn by GetNecklineDrawing for styles that have a bodice. Skirt,
            ' Pants, Bloomers, Playsuit, Overalls, Panel Pants and Shrug skip it.
            Select Case udtStyleText.UStyle
                Case "Sundress", "Shirt", "Raglan", "Tee Shirt", "Tank", "Sleeper",
                    "Kimono", "One Piece Dress", "Two Piece Dress", "Yoked Dress",
                    "Bunting", "Cape", "Crawler"
                    GetNecklineDrawing()
            End Select

            ' Hemline trim is picked from one of three groups: straight, flared or pant. In the
            ' first two groups, a HemlineTreatment other than 1, 2 or 8 adds nothing. Bunting,
            ' Crawler, Bloomers and Shrug are in no group, so they never get a hemline symbol
            ' here.
            Select Case udtStyleText.UStyle
                Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Two Piece Dress", "Skirt"
                    Select Case udtStyle.HemlineTreatment
                        Case 1  'Ruffle
                            SymbolName = "StraightRuffleShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "StraightFlounceShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "StraightRibbingShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' The flared group uses flared ruffle and flounce symbols, but code 8 places the
                ' same straight ribbing symbol as the straight group. For example, Cape with 8 →
                ' StraightRibbingShort.
                Case "One Piece Dress", "Yoked Dress", "Sundress", "Cape"
                    Select Case udtStyle.HemlineTreatment
                        Case 1  'Ruffle
                            SymbolName = "FlaredRuffleShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FlaredFlounceShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "StraightRibbingShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Every case in this group places PantsHem except 12, which places Footies alone.
                ' Trims 1, 2 and 8 add PantsHem after the trim, and any other value, including 0,
                ' adds PantsHem by itself. For example, Sleeper with 12 → Footies only.
                Case "Pants", "Playsuit", "Overalls", "Panel Pants", "Sleeper"
                    Select Case udtStyle.HemlineTreatment
                        Case 1  'Ruffle
                            SymbolName = "PantRuffle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PantsHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PantFlounce"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PantsHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "PantRibbing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PantsHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 12
                            SymbolName = "Footies"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "PantsHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' Cape has an empty case, so its sleeves are skipped even when SleeveStyle is
            ' positive. Every other style calls GetSleeveDrawing only when SleeveStyle is above 0.
            Select Case udtStyleText.UStyle
                Case "Cape"
                Case Else
                    'sleeves
                    If udtStyle.SleeveStyle > 0 Then GetSleeveDrawing()
            End Select

            'pockets
            If udtStyle.Pocket1 > 0 Or
                udtStyle.Pocket2 > 0 Or
                udtStyle.Pocket3 > 0 Or
                udtStyle.Pocket4 > 0 Or
                udtStyle.Pocket5 > 0 Or
                udtStyle.Pocket6 > 0 Or
                udtStyle.Pocket7 > 0 Or
                udtStyle.Pocket8 > 0 Then

                ' A single call is made when any of the eight upper pocket settings is positive,
                ' however many of them are set.
                GetUpperPocketDrawing()

            End If

            ' The lower pocket is checked on its own, so a garment can get upper pockets, a lower
            ' pocket, both or neither.
            If udtStyle.LPocket > 0 Then GetLowerPocketDrawing()

            ' Deselecting happens only after all placements are done, so no symbol is left
            ' selected when the canvas is shown. The value returned into ReturnVal is not checked
            ' here. The canvas is shown before the zoom, which then fits the whole figure into
            ' view.
            ReturnVal = gsDrawFrontCAD.DeSelectAll()
            gsDrawFrontCAD.Visible = True
            gsDrawFrontCAD.ZoomAllTool()

            ' The back view is drawn only after the front has been shown. If an exception occurs
            ' anywhere above, control jumps to the Catch and the back view is not drawn.
            GetInfantBackDrawing()

        Catch ex As Exception
            ' The method name is taken by reflection so the error report names this routine
            ' without a hard-coded string.
            Dim strCurrentMethod As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(strCurrentMethod, ex)
            ' Visibility is restored here because the canvas was hidden at the start. Without this
            ' line, a failure partway through would leave the front canvas hidden.
            gsDrawFrontCAD.Visible = True
        End Try

    End Sub

End Module
