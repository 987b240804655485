' Picks named back-view drawing symbols for a garment's neckline, collar, closure, shoulder
' placket, center-back box pleat and neckline extension from the current style settings, and
' places each one at dpP0 through PlaceBackDrawingSymbolBP. CYVERAGetNecklineBackDrawing reads
' udtStyle, udtStyleText and giGarmentType without changing them, and writes only SymbolName and
' iLength. Its sections are independent If and Select blocks run from top to bottom. One style can
' therefore get symbols from several sections, and the placements build up in that order. Where it
' hands off to CYVERAGetNecklineExtensionBackDrawing, that call comes last, after every symbol
' placed here.
Partial Module modCYVERADrawingsBack

	'All functions in the Back Body of module.


    Friend Sub CYVERAGetNecklineBackDrawing()
        ' The drawing length is computed once up front and kept in iLength, which is declared
        ' outside this sub. Only the box pleat section below reads it, and it selects only on the
        ' values 1, 2 and 3, so any other value adds no length-dependent pleat symbols.
        iLength = CYVERAGetDrawingLength()

        ' The raglan section is entered only for SleeveStyle 21. It does not exclude the others:
        ' the shoulder placket and collar/closure sections still run afterwards. A raglan style
        ' usually gets a raglan neck symbol here plus a general back neck symbol below, both at
        ' dpP0.
        If udtStyle.SleeveStyle = 21 Then
            ' Collars 0 and 38 are treated alike here and take their symbol from the back
            ' neckline. Every other collar takes its symbol from CollarStyle, and the back
            ' neckline is ignored.
            If udtStyle.CollarStyle = 0 Or udtStyle.CollarStyle = 38 Then
                ' Back neckline 3 splits on closure, 2 and 6 have their own symbols, and every
                ' other value, including 1 and unset, falls to the jewel symbol. This branch
                ' therefore always places exactly one symbol.
                Select Case udtStyle.BNeckline
                    Case 3
                        ' Closure 3 swaps in the Sng variant of the raglan V-neck; every other
                        ' closure keeps the plain one.
                        Select Case udtStyle.BClosure
                            Case 3
                                SymbolName = "SngRaglanVNeck"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "RaglanVNeck"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2
                        SymbolName = "RaglanScoopNeck"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 6
                        SymbolName = "RaglanSquareNeck"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "RaglanBJewelNeck"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
            Else
                ' Unlike the later collar selects, this one has a Case Else, so any collar other
                ' than 0 or 38 still yields one raglan symbol. Unlisted values reuse the
                ' flat-collar symbol that collar 1 gets.
                Select Case udtStyle.CollarStyle
                    Case 42 '    RAGLAN HENLEY
                        ' The raglan henley reads the front neckline, not the back one. Front 2 or
                        ' 3 gives the scoop back, and anything else gives the jewel back.
                        Select Case udtStyle.FNeckline
                            Case 2, 3 'scoop, v-neck

                                SymbolName = "RaglanHenleyScoop"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "RaglanHenleyJewel"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Six collar values share one back symbol. The list relies on implicit line
                    ' continuation after each comma, so a new value needs a trailing comma on the
                    ' line before it.
                    Case 4, 5, 6, '  MANDARIN COLLAR
                         8,       '    SINGLE BREASTED REVER
                         16,      '    BACK 2 BACK REVER
                         37,      '    SPORT COLLAR
                         41, '        FITTED BOMBER
                         43 'MOCK TURTLENECK PULL OVER
                        SymbolName = "RaglanMandarin"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 1 ' B FLAT COLLAR
                        SymbolName = "RaglanBFlatCollar"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 29,     ' RAGLAN CREW NECK
                         45
                        SymbolName = "RaglanCrewNeck"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 24 ' RAGLAN SCOOP NECK
                        SymbolName = "RaglanBScoopCollar"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 19,
                         20
                        SymbolName = "RaglanSailorBack"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 11  ' KNIT BAND
                        SymbolName = "RaglanBKnitBand"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Collar 9 gets RaglanJewelNeck, which is a different symbol from the
                    ' RaglanBJewelNeck used as the fallback for collars 0 and 38 above.
                    Case 9
                        SymbolName = "RaglanJewelNeck"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        SymbolName = "RaglanBFlatCollar"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
            End If
        End If

        ' The shoulder placket section runs for any sleeve style and always places two symbols:
        ' one chosen by armhole type and one by back neckline. Both selects have a Case Else, so
        ' neither symbol can be skipped.
        If udtStyle.ShoulderPlacket = True Then
            Select Case udtStyle.ArmholeType

                Case 4 'sleeveless
                    SymbolName = "SpSleeveless"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' Armhole types 2, 3 and 5 share the casual placket and 4 has its own. Everything
                ' else, including 1 and unset, takes the classic one.
                Case 2,      'lt shape-on, shape, and semi-shape on uses this symbol
                     3,
                     5
                    SymbolName = "SpCasual"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case Else
                    SymbolName = "SpClassic"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

            Select Case udtStyle.BNeckline

                ' Back neckline 5 is grouped with 2 and 3 here, although the collar sections below
                ' give 5 its own curved-vee symbol.
                Case 2, 3, 5 'scoop, v-neck

                    SymbolName = "SpVNeck"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case 6 'square neck

                    SymbolName = "SpSquare"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Case Else

                    SymbolName = "SpJewel"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select
        End If

        ' In this main collar/closure section, collar 0 picks by back closure and then by
        ' neckline, and any other collar picks by back closure and then by collar. Several inner
        ' selects have no Case Else, so unlisted combinations place nothing from this section.
        If udtStyle.CollarStyle = 0 Then

            Select Case udtStyle.BClosure
                ' Overlap closure places two symbols in order, the overlap first and the jewel
                ' neck after it, whatever the back neckline is.
                Case 4 'overlap, no collar

                    SymbolName = "BOverlap"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    SymbolName = "BJewel"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                ' For closure 3, only back necklines 1, 2, 3, 4 and 6 are handled; neckline 5 and
                ' any other value place nothing here.
                Case 3

                    Select Case udtStyle.BNeckline

                        Case 1
                            SymbolName = "BButtonJewel"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "SngScoop"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "SngVNeck"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "SngBoat"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 6
                            SymbolName = "SngSquare"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 1 'zipper no collar

                    Select Case udtStyle.BNeckline

                        ' A jewel back neckline also checks the front neckline: front 34 uses the
                        ' zip back-collar symbol, and any other value uses the zip jewel.
                        Case 1
                            Select Case udtStyle.FNeckline
                                Case 34
                                    SymbolName = "ZipBackCollar"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "BZipJewel"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            SymbolName = "ZipScoop"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "ZipVNeck"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 5
                            SymbolName = "ZipCurvedVee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "ZipBoat"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 6
                            SymbolName = "ZipSquare"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' Any closure other than 4, 3 or 1, including 0 and 2, lands here. Front necklines
                ' 11, 12 and 14 override the back neckline entirely, and only for them does
                ' closure 2 choose BShelleyNeck over BackCollar.
                Case Else

                    Select Case udtStyle.FNeckline
                        Case 11, 12, 14
                            If udtStyle.BClosure = 2 Then
                                SymbolName = "BShelleyNeck"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Else
                                SymbolName = "BackCollar"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        ' For the remaining front necklines the back neckline decides, and values
                        ' outside 1 to 6 place nothing. For example, closure 2 with front 12 gives
                        ' BShelleyNeck, while closure 2 with front 5 and back 2 gives BackScoop.
                        ' Front 34 with back 1 also gives BShelleyNeck, whatever the closure.
                        Case Else

                            Select Case udtStyle.BNeckline

                                Case 1
                                    Select Case udtStyle.FNeckline
                                        Case 34
                                            SymbolName = "BShelleyNeck"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "BJewel"
                                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case 2
                                    SymbolName = "BackScoop"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "BackVNeck"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "BackBoat"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 6
                                    SymbolName = "BackSquare"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 5
                                    SymbolName = "BackCurvedVee"
                                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

            End Select

        Else

            ' In the collared branch, closure 4 reuses the collarless overlap-plus-jewel pair only
            ' for collar 38. Other collars get the single overlap-collar symbol.
            Select Case udtStyle.BClosure
                Case 4 'overlap
                    Select Case udtStyle.CollarStyle
                        Case 38 'overlap COLLAR

                            SymbolName = "BOverlap"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "BJewel"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case Else
                            SymbolName = "BOverlapCollar"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case 3 'button no zipper e.g. polo shirt collars sides button
                    ' This select has no Case Else, so collars 9, 16, 19, 20, 34 and 41, among
                    ' others, place nothing for closure 3.
                    Select Case udtStyle.CollarStyle

                        Case 1,
                         2,
                         3,
                         4,
                         5,
                         6,
                         7,
                         18,
                         21,
                         23,
                         26,
                         27,
                         36,
                         37
                            SymbolName = "BPlacketCollar"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 29,    ' RAGLAN CREW NECK
                             45
                            SymbolName = "SngRibbing"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' The mock turtleneck with closure 3 places three layers in order: the
                        ' collar back, its closure, then the plain placket. Collar 24 below also
                        ' ends with BPlacket after its collar.
                        Case 43 ' MOCK TURTLENECK PULL OVER
                            SymbolName = "MockTurtleneckBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "MockTurtleneckBackClosure"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "BPlacket"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 8, 11 'knit band
                            SymbolName = "BPlacketKnitBand"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 42
                            SymbolName = "BackHenleyJewel"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 28,
                             38

                            SymbolName = "BButtonJewel"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 24
                            SymbolName = "BScoopCollar"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "BPlacket"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 1 ' ZIPPER no collar
                    ' With a zipper closure, collar 37 gets only ZipBackCollar, while the collars
                    ' in the long list below get three stacked symbols. There is no Case Else, so
                    ' collars such as 16, 19, 20 and 41 place nothing.
                    Select Case udtStyle.CollarStyle
                        Case 37 'collar printout does not have collar
                            SymbolName = "ZipBackCollar"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 29, '    RAGLAN CREW NECK
                             45
                            SymbolName = "ZipRibbing"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 43 '    MOCK TURTLENECK PULL OVER
                            SymbolName = "MockTurtleneckBack"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "MockTurtleneckBackClosure"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "BackZip"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 24 '    BSCOOP COLLAR 
                            SymbolName = "BScoopCollar"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "BackZip"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' Three symbols are placed in order: the back collar, its opening, then
                        ' the zip jewel. Several zipper cases end with a zip symbol placed after
                        ' the collar, so the zip is drawn last.
                        Case 1, 2, 3, 4, 5, 6, 7, 18, 21, 23, 26, 27, 36 'all zipper no collar collars
                            SymbolName = "BackCollar"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "BCollarOpening"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "BZipJewel"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 8, 11
                            SymbolName = "BKnitBand"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                            SymbolName = "BZipJewel"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 42
                            SymbolName = "BackHenleyJewel"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 9 'TURTLENECK
                            SymbolName = "BackTurtleNeck"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "BZipJewel"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 28,
                             38
                            SymbolName = "BZipJewel"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 34 '    BOAT
                            SymbolName = "ZipBoat"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                ' Closures other than 4, 3 and 1 land here. Closure 2 always gives BShelleyNeck
                ' whatever the collar, so the collar select below runs only for the remaining
                ' closures, such as 0.
                Case Else
                    If udtStyle.BClosure = 2 Then
                        SymbolName = "BShelleyNeck"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Else
                        Select Case udtStyle.CollarStyle
                            Case 1 'UNIFORM COLLAR
                                Select Case udtStyle.CollarStyleLine

                                    Case 1,
                                     2
                                        SymbolName = "BFlatCollar"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "BScalloped"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                            Case 36,
                                 23,
                                 21,
                                 18,
                                 7,
                                 27,
                                 26,
                                 3,
                                 2
                                SymbolName = "BFlatCollar"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                            Case 4, 5, 6, 37
                                SymbolName = "BackCollar"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                            Case 43
                                SymbolName = "MockTurtleneckBack"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' This reads UClosure, not BClosure. The closure symbol is added
                                ' only for UClosure 0 or 5; other values leave just the collar
                                ' back.
                                Select Case udtStyle.UClosure

                                    Case 0, 5
                                        SymbolName = "MockTurtleneckBackClosure"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 24
                                SymbolName = "BScoopCollar"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 9
                                SymbolName = "BackTurtleNeck"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 8, 11
                                SymbolName = "BKnitBand"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 42

                                ' This henley reads the front neckline: 2 gives scoop, 3 gives
                                ' vee, and anything else gives jewel. The raglan henley above maps
                                ' fronts 2 and 3 to a single scoop symbol instead.
                                Select Case udtStyle.FNeckline
                                    Case 2
                                        SymbolName = "BackHenleyScoop"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "BackHenleyVee"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "BackHenleyJewel"
                                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            ' Collars 16 and 41 each place their hood symbol and then BJewel, so
                            ' the jewel neck is drawn after the hood.
                            Case 16
                                SymbolName = "BFittedHood"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "BJewel"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                            Case 41
                                SymbolName = "BSportHood"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                SymbolName = "BJewel"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 29,
                                 45
                                SymbolName = "BackRibbing"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 19,
                                 20
                                SymbolName = "BSailor"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 28,
                                 38
                                SymbolName = "BJewel"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 34 '    BOAT
                                SymbolName = "BackBoat"
                                Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    End If


            End Select

        End If

        ' The box pleat section is independent of the collar sections above, so its symbols are
        ' added on top of the neck symbols already placed. It picks first by style text, then by
        ' drawing length, then by hem shape, and finally adds open-neck symbols.
        If udtStyle.CbBoxPleat = True Then

            ' UStyle is compared as text, so any value that doesn't match these literals falls to
            ' Case Else. Dress Shirt gets its own pleat symbol and never gets the armscye yoke
            ' pleat, even without a back yoke.
            Select Case udtStyleText.UStyle
                Case "Dress Shirt"
                    SymbolName = "DressShirtCbPleat"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                Case "Peplum", "Tail Coat"

                    If udtStyle.BYoke = False Then
                        SymbolName = "YokePleatArmscye"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If


                ' For example, an unlisted style text with no back yoke and iLength 3 places
                ' YokePleatArmscye, BoxPleatShort, and then BoxPleatLong and BoxPleatKnee from the
                ' length step below: four pleat symbols in all.
                Case Else
                    If udtStyle.BYoke = False Then
                        SymbolName = "YokePleatArmscye"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If

                    SymbolName = "BoxPleatShort"
                    Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            End Select

            ' Peplum and Tail Coat skip the length pleats, but Dress Shirt does not, so it still
            ' gets them. Length 3 stacks the long and knee pleats, 2 places only the knee pleat,
            ' and 1 adds nothing here.
            If udtStyleText.UStyle <> "Peplum" And udtStyleText.UStyle <> "Tail Coat" Then

                Select Case iLength


                    Case 3
                        SymbolName = "BoxPleatLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "BoxPleatKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                    Case 2
                        SymbolName = "BoxPleatKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                End Select

            End If

            ' Hem shape 2 adds a shirt-tail pleat extension for each length from 1 to 3 and for
            ' every style text, Peplum and Tail Coat included.
            If udtStyle.HemShape = 2 Then
                Select Case iLength
                    Case 1
                        SymbolName = "ShirtTailPleatExtShort"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "ShirtTailPleatExtKnee"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "ShirtTailPleatExtLong"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select
            End If

            ' Open-neck symbols are placed only for styles other than Dress Shirt that have no
            ' back yoke. Collar 0 picks by back neckline, and other collars pick by collar value,
            ' with no Case Else in either.
            If udtStyleText.UStyle <> "Dress Shirt" And udtStyle.BYoke = False Then

                If udtStyle.CollarStyle = 0 Then

                    Select Case udtStyle.BNeckline

                        Case 1
                            SymbolName = "OpenBJewel"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "OpenScoop"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "OpenVNeck"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 5
                            SymbolName = "OpenCurvedVee"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "OpenBoat"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 6
                            SymbolName = "OpenSquare"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Else

                    Select Case udtStyle.CollarStyle

                        ' Collar 1 places BFlatCollar before the open flat symbol, whatever
                        ' CollarStyleLine is. The collars in the next case get only the open
                        ' symbol.
                        Case 1

                            SymbolName = "BFlatCollar"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            SymbolName = "FOpenBFlat"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        Case 36, 23, 21, 18, 7, 27, 26, 3, 2
                            SymbolName = "FOpenBFlat"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        Case 4, 5, 6
                            SymbolName = "FOpenBackCollar"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 37
                            SymbolName = "FOpenSport"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                        ' Collar 9 joins the band collars here, although the zipper and plain
                        ' sections above give it BackTurtleNeck.
                        Case 8, 9, 11
                            SymbolName = "FOpenBand"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 42
                            SymbolName = "BackHenleyJewel"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' Collars 16 and 41 share FOpenBFittedHood, although the earlier section
                        ' gives 41 BSportHood.
                        Case 16
                            SymbolName = "FOpenBFittedHood"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 41
                            SymbolName = "FOpenBFittedHood"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 29, 45
                            SymbolName = "FOpenBRibbing"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 34
                            SymbolName = "FOpenMockFlat"
                            Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                End If
            End If
        End If

        ' The garment-type step runs last for every style, after all neck and pleat symbols.
        ' Garment types other than 2, 5 and 4 add nothing.
        Select Case giGarmentType
            Case 2
                Select Case udtStyleText.UStyle
                    ' Peplum calls the extension sub unless its peplum style text is Waistband.
                    ' Classic Vest adds nothing, and every other style text calls it.
                    Case "Peplum"

                        If udtStyleText.PeplumStyle <> "Waistband" Then
                            CYVERAGetNecklineExtensionBackDrawing()
                        End If

                    Case "Classic Vest"

                    Case Else
                        Call CYVERAGetNecklineExtensionBackDrawing()

                End Select

            Case 5
                ' Type 5 places its extension symbols directly instead of calling
                ' CYVERAGetNecklineExtensionBackDrawing. Closure 1 gets the zipper extension,
                ' closure 3 gets the Sng extension followed by its crotch extension, and other
                ' closures get nothing.
                Select Case udtStyle.BClosure

                    Case 1
                        SymbolName = "ZipperExtension"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "SngExtension"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "SngCrotchExtension"
                        Call PlaceBackDrawingSymbolBP(SymbolName, dpP0)


                End Select

            ' Type 4 calls the extension sub for every style text except Jeans, whose case is
            ' empty and adds nothing.
            Case 4
                Select Case udtStyleText.UStyle
                    Case "Jeans"
                    Case Else
                        Call CYVERAGetNecklineExtensionBackDrawing()
                End Select
        End Select
    End Sub

End Module
