' Places the right- and left-sleeve hem and cuff symbols for the current style onto the drawing,
' each at the shared anchor point dpP0. The routine reads the module-level style record udtStyle,
' and its text form udtStyleText for one test. It picks a symbol name from the sleeve length
' option plus the sleeve style, seam, hem shape and cuff codes, stores it in the shared SymbolName
' and hands it to PlaceDrawingSymbolBP. The right sleeve is handled first in three independent
' passes: straight hem or no-cuff edge, then gathers, then cuff. The left sleeve repeats the same
' passes only when the sleeve is not detachable. Symbol names end in R or L for the side and carry
' Short, Elbow, Med or Long for length options 1 to 4.
Imports DevExpress.XtraEditors
Imports CADEngineCameo
Imports CADEngineCameo.moFunctionCall
Imports RenroRen.moFeetBeltLists
Imports RenroRen.moFunctions
Imports RenroRen.modCAD
Imports RenroRen.modFunctionCalls
Imports RenroRen.modStructures
Imports DevExpress.Utils.VisualEffects

Partial Module modCYVERADrawings

    '*** Sleeve Cuffs ***
    Private Sub CYVERAGetSleeveCuffDrawing()

        ' The length option selects the symbol variant in every pass below: 1 gives Short, 2
        ' Elbow, 3 Med and 4 Long. Any other value matches no inner Case, so no length-dependent
        ' symbol is placed on either side. The left sleeve's fixed NoCuffLongL for styles 16, 32
        ' and 33 is still placed.
        iLength = udtStyle.SleeveLenOption

        Select Case udtStyle.SleeveStyle
            ' Sleeve styles 1, 5, 7, 31, 26 and 39 get no straight hem or no-cuff edge on the
            ' right. The empty Case only keeps them out of Case Else, and the gathers and cuff
            ' passes below still run for them.
            Case 1, 5, 7, 31, 26, 39
            Case Else
                ' A straight hem is drawn unless the seam code is 6 or the cuff code is 7. For
                ' cuff 7 the RollUpCuff symbol from the cuff pass is placed instead. Example:
                ' length 3, seam 1 and cuff 2 place StraightHemMedR here and then FrenchCuffMedR
                ' in the cuff pass.
                If udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 7 Then
                    Select Case iLength
                        Case 1
                            SymbolName = "StraightHemShortR"
                            ' SymbolName is module-level state that is overwritten before every
                            ' call. After the routine it holds the name of the last symbol placed,
                            ' or its earlier value if nothing was placed.
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "StraightHemElbowR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "StraightHemMedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "StraightHemLongR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                    ' Cuff code 0 matches none of the Cases in the cuff pass below, so no cuff
                    ' symbol follows. A no-cuff edge is added on top of the straight hem instead,
                    ' and both are placed at the same anchor dpP0.
                    If udtStyle.SleeveCuff = 0 Then
                        Select Case iLength
                            Case 1
                                SymbolName = "NoCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "NoCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "NoCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "NoCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    End If
                End If
        End Select

        ' Gathers are checked independently of the hem pass above, so a gathered hem adds a
        ' Gathers symbol alongside any straight hem or cuff. Sleeve style 30 never gets right-side
        ' gathers.
        If Not udtStyle.SleeveStyle = 30 Then
            Select Case udtStyle.SleeveHemShape
                ' Hem shape code 3 is the only code that adds gathers here; every other code falls
                ' to the empty Case Else.
                Case 3
                    Select Case iLength
                        Case 1
                            SymbolName = "GathersShortR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "GathersElbowR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "GathersMedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "GathersLongR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                Case Else
            End Select
        End If

        ' The cuff pass depends only on the cuff code and the length, not on the sleeve style, so
        ' it also runs for the styles excluded from the hem pass. Codes with no Case here, such as
        ' 0, 5, 6, 10 and 11, place no cuff.
        Select Case udtStyle.SleeveCuff
            ' Four cuff codes, 1, 12, 13 and 19, share the barrel cuff symbols, so they draw
            ' identically.
            Case 1, 12, 13, 19

                Select Case iLength
                    Case 1
                        SymbolName = "BarrelCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "BarrelCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "BarrelCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "BarrelCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            Case 2
                Select Case iLength
                    Case 1
                        SymbolName = "FrenchCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "FrenchCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "FrenchCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "FrenchCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            Case 14
                Select Case iLength
                    Case 1
                        SymbolName = "MockFrenchCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "MockFrenchCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "MockFrenchCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "MockFrenchCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            Case 3
                Select Case iLength
                    Case 1
                        SymbolName = "KnitCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "KnitCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "KnitCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "KnitCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            Case 4
                Select Case iLength
                    Case 1
                        SymbolName = "WesternCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "WesternCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "WesternCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "WesternCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            ' Cuff 7 is the one cuff code that also suppresses the straight hem and no-cuff edge
            ' above. For it, the roll-up cuff is the only edge symbol apart from any gathers.
            Case 7
                Select Case iLength
                    Case 1
                        SymbolName = "RollUpCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "RollUpCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "RollUpCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "RollUpCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            Case 9
                Select Case iLength
                    Case 1
                        SymbolName = "WingCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "WingCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "WingCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "WingCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            Case 8
                Select Case iLength
                    Case 1
                        SymbolName = "RibCuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "RibCuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "RibCuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "RibCuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            ' Unlisted cuff codes place nothing on the right. Drawing a new cuff code would take a
            ' Case here and a matching one in the left-side pass, with symbols named from Short
            ' through Long with the R or L suffix.
            Case Else

        End Select

        ' The whole left sleeve is skipped for a detachable sleeve, while the right sleeve above
        ' is drawn either way. Example: length 3, style 2, seam 1, cuff 2, hem shape code 0, text
        ' hem shape not Gathered, not detachable. The right side places StraightHemMedR then
        ' FrenchCuffMedR, and this block then places StraightHemMedL and FrenchCuffMedL.
        If Not udtStyle.SleeveDetachable Then
            ' Sleeve style -1 skips only the left hem and no-cuff edge; the left gathers and cuff
            ' passes still run. The right side has no such check, so style -1 there falls into
            ' Case Else and gets its straight hem.
            If udtStyle.SleeveStyle <> -1 Then
                Select Case udtStyle.SleeveStyle
                    Case 1, 5, 7, 31, 26, 39
                    ' Styles 16, 32 and 33 get a long no-cuff edge on the left whatever the length
                    ' option or cuff code, and no straight hem. On the right these styles take the
                    ' ordinary Case Else path instead.
                    Case 16, 32, 33
                        SymbolName = "NoCuffLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case Else
                        ' Same rule as the right side: no straight hem when the seam code is 6 or
                        ' the cuff code is 7.
                        If udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 7 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "StraightHemShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "StraightHemElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "StraightHemMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "StraightHemLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                            ' Cuff 0 adds the left no-cuff edge over the straight hem, as on the
                            ' right.
                            If udtStyle.SleeveCuff = 0 Then
                                Select Case iLength
                                    Case 1
                                        SymbolName = "NoCuffShortL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 2
                                        SymbolName = "NoCuffElbowL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 3
                                        SymbolName = "NoCuffMedL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case 4
                                        SymbolName = "NoCuffLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                            End If
                        End If
                End Select
            End If

            ' Left gathers are chosen by matching the text form of the hem shape against
            ' "Gathered", not the numeric code 3 used on the right. This test is not skipped for
            ' sleeve style 30. The two sides agree only while the text and numeric forms describe
            ' the same shape.
            Select Case udtStyleText.SleeveHemShape
                Case "Gathered"
                    Select Case iLength
                        Case 1
                            SymbolName = "GathersShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "GathersElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "GathersMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "GathersLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case Else

            End Select

            ' Cuff codes map to the same families as in the right-side pass. Codes 1, 12, 13 and
            ' 19 give barrel, 2 French, 14 mock French, 3 knit, 4 western, 7 roll-up, 9 wing and 8
            ' rib.
            Select Case udtStyle.SleeveCuff
                Case 1, 12, 13, 19

                    Select Case iLength
                        Case 1
                            SymbolName = "BarrelCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "BarrelCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "BarrelCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "BarrelCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                Case 2
                    Select Case iLength
                        Case 1
                            SymbolName = "FrenchCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "FrenchCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "FrenchCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "FrenchCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                Case 14
                    Select Case iLength
                        Case 1
                            SymbolName = "MockFrenchCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "MockFrenchCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "MockFrenchCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "MockFrenchCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                Case 3
                    Select Case iLength
                        Case 1
                            SymbolName = "KnitCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "KnitCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "KnitCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "KnitCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                Case 4
                    Select Case iLength
                        Case 1
                            SymbolName = "WesternCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "WesternCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "WesternCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "WesternCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                Case 7
                    Select Case iLength
                        Case 1
                            SymbolName = "RollUpCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "RollUpCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "RollUpCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "RollUpCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                Case 9
                    Select Case iLength
                        Case 1
                            SymbolName = "WingCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "WingCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "WingCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "WingCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                Case 8
                    Select Case iLength
                        Case 1
                            SymbolName = "RibCuffShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 2
                            SymbolName = "RibCuffElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "RibCuffMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "RibCuffLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                ' Any other cuff code leaves the left sleeve with no cuff symbol, matching the
                ' right side.
                Case Else

            End Select
        End If
    End Sub

End Module
