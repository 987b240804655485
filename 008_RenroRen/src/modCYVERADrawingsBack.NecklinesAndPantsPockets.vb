' Picks named drawing symbols for the back view of a garment and places each one at the point dpP0
' through PlaceBackDrawingSymbolBP. Each method reads the style records udtStyle and udtStyleText
' and walks nested Select Case blocks, writing the chosen name into the shared SymbolName just
' before each placement call. The three methods take no arguments, return nothing and do not call
' one another, so they can run in any order. They share only that global state, and none of them
' clears or resets anything between calls. Option Strict Off permits the implicit conversions in
' tests such as udtStyle.BKickPleat = True.
Option Strict Off
Option Explicit On

Imports RenroRen.modFunctionCalls
Imports RenroRen.modGlobals

Partial Module modCYVERADrawingsBack




    ''' <summary>
    ''' Places the neckline opening and the length-dependent extension symbols for the back closure.
    ''' The symbol family is chosen by udtStyle.BClosure, and the number of extension pieces is
    ''' chosen by the drawing length.
    ''' </summary>
    Friend Sub CYVERAGetNecklineExtensionBackDrawing()
        '        *
        '        '*This will place the first extension symbol on centerback
        iLength = CYVERAGetDrawingLength()

        ' Each BClosure value chooses its own family of symbols. Values 1 to 4 have their own
        ' branches, and every other value goes to the kick-pleat branch at the end.
        Select Case udtStyle.BClosure
            Case 2

                ' FNeckline 33 is tested before the collar style. A slash neckline and an elastic
                ' collar (29) both produce the CrewBackGusset and FOpenCrew pair, and every other
                ' combination gets BackGusset with OpenBJewel.
                Select Case udtStyle.FNeckline
                    Case 33 'Slash Neckline
                        SymbolName = "CrewBackGusset"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FOpenCrew"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        Select Case udtStyle.CollarStyle
                            Case 29 'Elastic Neckline
                                SymbolName = "CrewBackGusset"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "FOpenCrew"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "BackGusset"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "OpenBJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' Placed for every BClosure 2 style, whichever neckline pair was chosen above.
                SymbolName = "OpenExtension"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' The lengths build on each other. With 2, only the knee piece is added; with 3,
                ' both the knee and long pieces are added. Any other value, such as 1, leaves only
                ' OpenExtension.
                Select Case iLength
                    Case 2
                        SymbolName = "OpenExtensionKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "OpenExtensionKnee"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "OpenExtensionLong"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' This branch places no neckline symbol, only the overlap extension and its length
            ' pieces.
            Case 4
                SymbolName = "BOverlapExtension"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case iLength
                    Case 2
                        SymbolName = "BOverlapSheathExtension"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BOverlapSheathExtension"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "BOverlapLongExtension"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' When UStyle is exactly "Peplum", nothing at all is placed for BClosure 3.
            Case 3
                If udtStyleText.UStyle <> "Peplum" Then

                    SymbolName = "SngExtension"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 2
                            SymbolName = "SngExtensionKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SngExtensionKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "SngExtensionLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
            Case 1

                ' Garment type 5 (except a leotard) gets ZipCrotchExtension and then also falls
                ' into the Case Else of the garment-type Select below. It therefore receives a
                ' zipper extension as well.
                If giGarmentType = 5 And udtStyleText.UStyle <> "Leotard" Then
                    SymbolName = "ZipCrotchExtension"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Unlike the other branches, the length Selects here have a Case Else. A short
                ' variant is placed for lengths other than 2 and 3, so every BClosure 1 style gets
                ' at least one zipper symbol.
                Select Case giGarmentType
                    Case 4
                        Select Case iLength
                            Case 2
                                SymbolName = "JacketZipperKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "JacketZipperKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "JacketZipperLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "JacketZipperShort"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case Else
                        Select Case iLength
                            Case 2
                                SymbolName = "ZipperExtensionKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ZipperExtensionKnee"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "ZipperExtensionLong"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ZipperExtension"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' For any other closure value, symbols are drawn only when BDarts is 4 or BKickPleat
            ' is set. Otherwise the method places nothing.
            Case Else
                'Kick pleat option 
                If udtStyle.BDarts = 4 Or udtStyle.BKickPleat = True Then

                    ' With no collar, only BNeckline 1 places a neckline symbol. Other neckline
                    ' values go straight to the extension pieces.
                    If udtStyle.CollarStyle = 0 Then
                        Select Case udtStyle.BNeckline
                            Case 1 'Jewel Neckline
                                SymbolName = "OpenBJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Else
                        ' A collar style missing from these cases places no neckline symbol, but
                        ' OpenExtension and its length pieces are still placed below.
                        Select Case udtStyle.CollarStyle
                            ' This list includes 24, which the flat band lists in
                            ' CYVERAGetJumpsuitNecklineBackDrawing do not. Editing one list does not
                            ' update the other.
                            Case 1, 2, 3, 7, 18, 21, 23, 24, 26, 27, 36 'All Flat Band Collars
                                SymbolName = "OpenBFlatCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4, 5, 6 'Crew Necks
                                SymbolName = "OpenBCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 37 'Sport Hood
                                SymbolName = "OpenBSport"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 8, 11 'Open Knit Band Neckline
                                SymbolName = "OpenBKnitBand"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 9, 28, 38, 42 'TurtleNeck & GolfNeck & Music and Dance Band Jewel Neckline
                                SymbolName = "OpenBJewel"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 16, 41 'Fitted Hood
                                SymbolName = "OpenBFittedHood"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 29, 45 'Elastic Neckline
                                SymbolName = "OpenBRibbing"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 19, 20 'Sailor Neckline
                                SymbolName = "OpenBSailor"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 34 'Mock Flat Collar
                                SymbolName = "OpenBMockFlat"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                    ' Same length rule as the BClosure 2 branch: 2 adds the knee piece, and 3 adds
                    ' the knee and long pieces.
                    SymbolName = "OpenExtension"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 2
                            SymbolName = "OpenExtensionKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OpenExtensionKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "OpenExtensionLong"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If
        End Select

    End Sub

    ''' <summary>
    ''' Places the back neckline or collar symbols for a jumpsuit-style drawing, then the crotch
    ''' line. Raglan sleeves add their own neckline symbol first.
    ''' </summary>
    Friend Sub CYVERAGetJumpsuitNecklineBackDrawing()
        '        *
        '        '*This will construct the neckline

        If udtStyle.SleeveStyle = 21 Then ' Raglan 
            ' CollarStyle 38 is drawn as a plain neckline in the raglan set. In the collar section
            ' further down, it still counts as a collar and maps to BJewel and OpenBJewel.
            If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then ''neckline
                Select Case udtStyle.BNeckline
                    Case 3  'VNeck
                        ' Only the V neck looks at the closure. BClosure 3 selects the Sng
                        ' variant, and every other closure value selects RaglanVNeck.
                        Select Case udtStyle.BClosure
                            Case 3
                                SymbolName = "SngRaglanVNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanVNeck"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2 'Scoop
                        SymbolName = "RaglanScoopNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 6 'Square
                        SymbolName = "RaglanSquareNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' BNeckline 1 and every value not listed above fall here and get
                    ' RaglanBJewelNeck.
                    Case Else
                        SymbolName = "RaglanBJewelNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Else
                '         *
                '         '*Collar Neckline
                '         *
                Select Case udtStyle.CollarStyle
                    Case 42 'TurtleNeck
                        SymbolName = "RaglanHenleyBJewel"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' These nine collar styles all share the single RaglanMandarin outline.
                    Case 4, 5, 6, 8, 16, 29, 37, 41, 43 'Mandarin , Turtleneck Mock & Sport Hood & Ribbing
                        SymbolName = "RaglanMandarin"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 1 ' flat band
                        ' CollarStyleLine 3 selects the scalloped outline, and every other line
                        ' value keeps the plain flat collar.
                        Select Case udtStyle.CollarStyleLine
                            Case 3
                                SymbolName = "RaglanBScalloped"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanBFlatCollar"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 45 ' Halter
                        SymbolName = "RaglanJewelNeck"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 19, 20 ' Sailor
                        SymbolName = "RaglanBSailor"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Because of this Case Else, every raglan collar style gets a symbol. For
                    ' example, CollarStyle 24 gets RaglanBFlatCollar here, yet the collar section
                    ' below places nothing for 24.
                    Case Else
                        SymbolName = "RaglanBFlatCollar"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            End If
        End If

        '         *
        '         '*Open Neckline
        '         *
        If udtStyle.CollarStyle = 0 Then  ' open neckline

            ' The gusset is added only for BClosure 2, before the neckline outline.
            If udtStyle.BClosure = 2 Then
                SymbolName = "BackGusset"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End If

            ' FNeckline 11 or 14 overrides BNeckline for the outline. FNeckline 12 is not in this
            ' list, so its outline still comes from BNeckline, while the second Select gives it
            ' FOpenBackCollar.
            Select Case udtStyle.FNeckline
                Case 11, 14 'Back Collar
                    SymbolName = "BackCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    ' A BNeckline value outside 1 to 6 places no outline here. The second Select
                    ' still gives it OpenBJewel.
                    Select Case udtStyle.BNeckline
                        Case 1 'Jewel Neckline
                            SymbolName = "BJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2 '   Scoop Neckline
                            SymbolName = "BackScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3 '   Plunging Neckline
                            SymbolName = "BackVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4 '   Boat Neckline
                            SymbolName = "BackBoat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 6   'square Neckline
                            SymbolName = "BackSquare"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "BackCurvedVee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' This second pass picks the Open symbol that pairs with the outline chosen above.
            Select Case udtStyle.FNeckline
                Case 11, 12, 14
                    SymbolName = "FOpenBackCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case Else
                    Select Case udtStyle.BNeckline
                        Case 2
                            SymbolName = "OpenScoop"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "OpenVNeck"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "OpenCurvedVee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 6
                            SymbolName = "OpenSquare"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "OpenBoat"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Because of this Case Else, the second Select always places one symbol,
                        ' even when the outline Select placed none.
                        Case Else
                            SymbolName = "OpenBJewel"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

        Else
            '        *
            '        '*Collar Neckline
            '       *
            Select Case udtStyle.CollarStyle
                ' The collar section also runs two Selects on CollarStyle, the base symbol first
                ' and then the Open one. A style missing from a list, such as 24, gets nothing
                ' from that Select.
                Case 1, 2, 3, 7, 18, 21, 23, 26, 27, 36  'All Flat Band Collars
                    SymbolName = "BFlatCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 4, 5, 6, 37
                    SymbolName = "BackCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The turtleneck has its own base symbol, but in the second Select it shares
                ' OpenBKnitBand with the knit bands.
                Case 9 'TurtleNeck
                    SymbolName = "BTurtleNeck"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 8, 11 'Open Knit Band Neckline
                    SymbolName = "BKnitBand"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' CollarStyle 42 matches in both Selects, so BackHenleyJewel is placed twice.
                Case 42 'Mock Collar
                    SymbolName = "BackHenleyJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Each hood places its hood symbol followed by BJewel. The second Select pairs it
                ' with the hood's Open symbol and OpenBJewel in the same way.
                Case 16 'Fitted Hood
                    SymbolName = "BFittedHood"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "BJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 41 'Sport Hood
                    SymbolName = "BSportHood"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "BJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 43 'Mock TurtleNeck

                    SymbolName = "MockTurtleneckBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' The closure piece is added only when UClosure is 0 or 5.
                    Select Case udtStyle.UClosure
                        Case 0, 5

                            SymbolName = "MockTurtleneckBackClosure"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                Case 29, 45 'Elastic Neckline
                    SymbolName = "BRibbing"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 19, 20 'Sailor Collar
                    SymbolName = "BSailor"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 28, 38
                    SymbolName = "BJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
            Select Case udtStyle.CollarStyle

                Case 1, 2, 3, 7, 18, 21, 23, 26, 27, 36 'All Flat Band Collars
                    SymbolName = "OpenBFlatCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The mock turtleneck (43) has a special base symbol above but shares OpenBCollar
                ' with the crew and mandarin collars here.
                Case 4, 5, 6, 37, 43 'BackCollar
                    SymbolName = "OpenBCollar"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 8, 9, 11 ' 'KnitBand Neckline
                    SymbolName = "OpenBKnitBand"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 42 'Mock Collar
                    SymbolName = "BackHenleyJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 16 'Fitted Hood
                    SymbolName = "OpenBFittedHood"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "OpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 41 'Sport Hood
                    SymbolName = "OpenBSportHood"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "OpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 29, 45 'Elastic Neckline
                    SymbolName = "OpenBRibbing"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 19, 20 'Sailor Collar
                    SymbolName = "OpenBSailor"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case 28, 38
                    SymbolName = "OpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

        ' This is reached by every path through the method, raglan or not, collar or open
        ' neckline. It is skipped only when LeotardLegStyle is exactly 5.
        If udtStyle.LeotardLegStyle <> 5 Then
            'to show the crotch line of the leotard
            SymbolName = "PantCrotch"
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If


    End Sub


    ''' <summary>
    ''' Draws one back pocket symbol, chosen from the text of the first pocket slot that has a
    ''' value.
    ''' </summary>
    Friend Sub CYVERAGetPantsPocketBackDrawing()

        ' This starts empty. If no slot is above zero, it matches no Case below.
        Dim sPocket As String = ""

        ' Slots are checked in order 1 to 8, and the first one above zero supplies the text. For
        ' example, if Pocket1 is 0 and Pocket2 is 3 with the text "Cargo", sPocket becomes
        ' "Cargo".
        If udtStyle.Pocket1 > 0 Then
            sPocket = udtStyleText.Pocket1
        ElseIf udtStyle.Pocket2 > 0 Then
            sPocket = udtStyleText.Pocket2
        ElseIf udtStyle.Pocket3 > 0 Then
            sPocket = udtStyleText.Pocket3
        ElseIf udtStyle.Pocket4 > 0 Then
            sPocket = udtStyleText.Pocket4
        ElseIf udtStyle.Pocket5 > 0 Then
            sPocket = udtStyleText.Pocket5
        ElseIf udtStyle.Pocket6 > 0 Then
            sPocket = udtStyleText.Pocket6
        ElseIf udtStyle.Pocket7 > 0 Then
            sPocket = udtStyleText.Pocket7
        ElseIf udtStyle.Pocket8 > 0 Then
            sPocket = udtStyleText.Pocket8
        End If

        ' The gate tests only slots 1 to 4. If only Pocket5 to Pocket8 are set, sPocket is filled
        ' above but nothing is drawn. When several slots are set, only the text of the earliest
        ' one is used, so at most one symbol is placed.
        If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 Then

            ' The text is compared exactly against the names below, and a text with no match
            ' places nothing. Most names map to the same word with an L prefix, but Angled maps to
            ' LSlant, Gathered to LPouch and Jeans to LJeansPatch.
            Select Case sPocket

                Case "Accordion"
                    SymbolName = "LAccordion"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Angled"
                    SymbolName = "LSlant"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Banded"
                    SymbolName = "LBanded"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Baseball"
                    SymbolName = "LBaseball"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Bellows"
                    SymbolName = "LBellows"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Box"
                    SymbolName = "LBox"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Cargo"
                    SymbolName = "LCargo"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Chevron"
                    SymbolName = "LChevron"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Diamond"
                    SymbolName = "LDiamond"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Gathered"
                    SymbolName = "LPouch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Gusset"
                    SymbolName = "LGusset"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Hoodie"
                    SymbolName = "LHoodie"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Jeans"
                    SymbolName = "LJeansPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Patch"
                    SymbolName = "LPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Pleated"
                    SymbolName = "LPleated"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Pointed"
                    SymbolName = "LPointed"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Round"
                    SymbolName = "LRound"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Scalloped"
                    SymbolName = "LScalloped"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tab"
                    SymbolName = "LTab"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tulip"
                    SymbolName = "LTulip"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tucked"
                    SymbolName = "LTucked"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' The pocket text contains a space, while the symbol name LZipPatch does not.
                Case "Zip Patch"
                    SymbolName = "LZipPatch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select
        End If

    End Sub

End Module
