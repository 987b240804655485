' Builds the back view of an infant garment on the gsDrawBackCAD canvas, mostly by placing fixed
' lists of symbols chosen by the style name. It relies on the dpP0 placement point shared with the
' dress drawing in this partial module. The steps run in order: base shirt shapes for top styles,
' then style-specific symbols, then a neckline for the styles that have one, then a hemline
' treatment symbol picked by garment group, and last the sleeve. The canvas is hidden while this
' happens and shown and zoomed at the end, including after an error.
Imports System.Reflection

Partial Module modVELSANIADrawingsBack

    '***   EVERYTHING FOR A INFANT STYLE BACK (Except Necklines) ***

    Friend Sub VELSANIAGetInfantBackDrawing()
        Try

            ' The canvas is hidden while it is rebuilt. Both the normal path and the error handler
            ' make it visible again.
            gsDrawBackCAD.Visible = False
            gsDrawBackCAD.ClearDrawing()

            ' Top styles share a base body and a straight short hem. Their detail symbol is added
            ' in the next block, except for Raglan, which has no entry there.
            Select Case udtStyleText.UStyle
                Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono"
                    SymbolName = "OversizedShirt"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightShortHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' Each style adds its own list of symbols, and a style not listed adds nothing here.
            ' Styles that are not tops, such as Bunting and Crawler, place OversizedShirt
            ' themselves.
            Select Case udtStyleText.UStyle
                Case "Shirt"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tee Shirt"
                    SymbolName = "Casual"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tank"
                    SymbolName = "Sleeveless"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Kimono"
                    SymbolName = "Kimono"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Bunting"
                    SymbolName = "Casual"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "OversizedShirt"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "TaperedKnee"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "TaperedKneeHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Cape"
                    SymbolName = "CapeShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlaredShortHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Shrug"
                    SymbolName = "ShrugBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Crawler"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "OversizedShirt"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "CrawlerBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Sleeper"
                    SymbolName = "Sleeper"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FOpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackEmpire"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "RaglanJewelNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "One Piece Dress"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightSideFlaredShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlaredShortHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Two Piece Dress"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' For Two Piece Dress the skirt shape comes from the numeric LStyle code: 1
                    ' gives a straight skirt and 2 a circle skirt. Any other code leaves only the
                    ' Classic bodice.
                    Select Case udtStyle.LStyle
                        Case 1
                            SymbolName = "StraightDress"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CircleDress"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Yoked Dress"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "InfantYokedDress"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightSideFlaredShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlaredShortHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Sundress"
                    SymbolName = "StraightSideFlaredShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlaredShortHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Skirt"
                    SymbolName = "GatheredSkirtShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Pants"
                    SymbolName = "Pants"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Bloomers"
                    SymbolName = "Bloomers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Playsuit"
                    ' UClosure 6 selects the front-button playsuit, and every other closure code
                    ' selects the back-button version.
                    Select Case udtStyle.UClosure
                        Case 6
                            SymbolName = "PlaysuitFrontButton"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "PlaysuitBackButton"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Overalls"
                    SymbolName = "InfantOverallsBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Panel Pants"
                    SymbolName = "Pants"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PanelPants"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' A neckline is drawn only for these styles. Skirt, Pants, Bloomers, Playsuit,
            ' Overalls, Shrug and Panel Pants get none.
            Select Case udtStyleText.UStyle
                Case "Crawler", "Sundress", "Sleeper", "Shirt", "Tee Shirt", "Tank", "Raglan", "Two Piece Dress", "Yoked Dress", "Kimono", "Bunting", "One Piece Dress", "Cape"
                    VELSANIAGetNecklineBackDrawing()
            End Select

            ' Hemline treatment codes 1, 2 and 8 map to ruffle, flounce and ribbing. The garment
            ' group decides whether the straight, flared or pant form is used. Styles in none of
            ' these groups, such as Bunting, Crawler, Shrug and Bloomers, get no treatment symbol.
            Select Case udtStyleText.UStyle
                Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Two Piece Dress", "Skirt"

                    Select Case udtStyle.HemlineTreatment
                        Case 1
                            SymbolName = "StraightRuffleShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "StraightFlounceShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "StraightRibbingShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Flared garments use flared ruffles and flounces. Ribbing (code 8) still uses the
                ' straight ribbing symbol.
                Case "One Piece Dress", "Yoked Dress", "Sundress", "Cape"

                    Select Case udtStyle.HemlineTreatment
                        Case 1
                            SymbolName = "FlaredRuffleShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FlaredFlounceShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "StraightRibbingShort" 'NOT NECESSARY TO RIB A SKIRT
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Pant-type garments always end with PantsHem, placed after any treatment symbol,
                ' except for code 12, where Footies replaces the hem. For example, Pants with code
                ' 2 places Pants, ElasticWaist, ElasticGathers, PantFlounce and then PantsHem.
                Case "Pants", "Playsuit", "Overalls", "Sleeper", "Panel Pants"

                    Select Case udtStyle.HemlineTreatment
                        Case 1
                            SymbolName = "PantRuffle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PantsHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PantFlounce"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PantsHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "PantRibbing"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "PantsHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 12
                            SymbolName = "Footies"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "PantsHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' A Cape never gets a sleeve, whatever SleeveStyle is. Every other style gets one when
            ' SleeveStyle is greater than zero.
            Select Case udtStyleText.UStyle
                Case "Cape"
                Case Else
                    If udtStyle.SleeveStyle > 0 Then VELSANIAGetSleeveBackDrawing()
            End Select

            ' Zooming to fit comes after every symbol and the sleeve have been placed, so the view
            ' covers the whole drawing.
            ReturnVal = gsDrawBackCAD.DeSelectAll
            gsDrawBackCAD.Visible = True
            gsDrawBackCAD.ZoomAllTool()

        Catch ex As Exception
            Dim currentMethodName As String = MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(currentMethodName, ex)
            ' The canvas is checked for Nothing before it is made visible, so the error handler
            ' itself cannot fail when no canvas exists.
            If gsDrawBackCAD IsNot Nothing Then gsDrawBackCAD.Visible = True
        End Try

    End Sub

End Module
