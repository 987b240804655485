' Chooses and places the hem, gathers and cuff drawing symbols for both sleeves of the current
' garment style. It reads the style codes in udtStyle and udtStyleText and uses iLength,
' SymbolName and dpP0, none of which is declared in this routine. Each symbol name is a fixed
' string made of a family, a length word and a side letter. It is stored in SymbolName and passed
' with dpP0 to PlaceDrawingSymbolBP, so the routine returns nothing and its only effects are those
' calls and the two overwritten variables. The right sleeve is always handled first, then the left
' pass repeats the same steps with a few left-only style rules.
Imports CADEngineCameo.NET
Imports DevExpress.Utils.Internal
Imports DevExpress.Utils.StoredObjects
Imports DevExpress.Utils.Zip
Imports DevExpress.XtraBars.Docking2010
Imports DevExpress.XtraPrinting.Native.EditingFields
Imports System.Data.Common
Imports System.Data.SqlServerCe

Partial Module modVELSANIADrawings

    ''' <summary>
    ''' Draws the sleeve-end symbols for the current style: first the right sleeve, unconditionally,
    ''' then the left sleeve unless it is excluded. Every symbol goes to the same point dpP0, so the
    ''' two sides differ only by the R or L ending of the symbol name. Example: hem shape 3, sleeve
    ''' style 2, seam 0, cuff 1 and length 3 place StraightHemMedR, GathersMedR and BarrelCuffMedR.
    ''' They then place StraightHemMedL and BarrelCuffMedL, plus GathersMedL if the hem text is
    ''' "Gathered".
    ''' </summary>
    Private Sub VELSANIAGetSleeveCuffDrawing()
        ' Only lengths 1 to 4 select a symbol. Any other value makes every length-keyed branch
        ' place nothing. The wing-tip hem, the mittens and the fixed long no-cuff styles on the
        ' left still draw, because they ignore the length.
        iLength = udtStyle.SleeveLenOption
        ' Hem shapes 8, 5, 7 and 6 draw only their own hem symbols. The straight hem, no-cuff,
        ' gathers and every cuff symbol, mittens included, are reached only through Case Else. A
        ' cuff code chosen together with one of these shapes therefore shows nothing.
        Select Case udtStyle.SleeveHemShape
            ' The wing-tip hem always adds the long straight hem, whatever iLength is.
            Case 8
                ' The two calls run in sequence and each overwrites SymbolName first, so
                ' SymbolName holds StraightHemLongR after them. This branch never reads the seam,
                ' cuff or sleeve style codes.
                SymbolName = "WingTipHemR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "StraightHemLongR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case 5
                ' Every length-keyed select in this routine maps iLength the same way: 1 is Short,
                ' 2 is Elbow, 3 is Med and 4 is Long, with the side letter last. Example: hem
                ' shape 5 with length 2 places NotchedHemElbowR. A new length word would have to
                ' be added to each of these selects on both sides.
                Select Case iLength
                    Case 1
                        SymbolName = "NotchedHemShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "NotchedHemElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "NotchedHemMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "NotchedHemLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The godet branch, like the notched and pointed branches, has one symbol per length
            ' and nothing else. Hem shape 7 with a length of 0 or 5 leaves the right sleeve with
            ' no symbol at all.
            Case 7
                Select Case iLength
                    Case 1
                        SymbolName = "SleeveGodetShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SleeveGodetElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SleeveGodetMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SleeveGodetLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The case values 8, 5, 7 and 6 are distinct, so a hem code matches at most one
            ' branch. Reordering these cases would not change which symbols are placed.
            Case 6
                Select Case iLength
                    Case 1
                        SymbolName = "PointedHemShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PointedHemElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PointedHemMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PointedHemLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Every hem shape code other than 8, 5, 7 and 6 takes this path, including 3, 0 and
            ' negative values. The path runs three independent steps in order: hem and no-cuff by
            ' sleeve style, gathers by hem shape, and cuff by cuff code.
            Case Else
                ' The style list is checked before the seam and cuff codes, so a listed style
                ' skips the straight hem even when seam and cuff would allow it. Example: style 4,
                ' seam 0, cuff 0, length 1 places neither StraightHemShortR nor NoCuffShortR, and
                ' cuff 0 adds nothing later.
                Select Case udtStyle.SleeveStyle
                    ' These sleeve styles get no straight hem and no no-cuff symbol. They still go
                    ' on to the gathers and cuff steps below.
                    Case 1, 4, 5, 7, 12, 13, 15, 16, 20, 21, 24, 25, 26, 27, 28, 33, 34, 100
                    ' Every style code not in the list reaches the seam and cuff test, including
                    ' 0, negative codes and the left-only styles 45, 10, 14, 18, 40, 42 and 43,
                    ' which get no special handling on the right.
                    Case Else
                        ' Seam code 6 and cuff codes 11 and 7 suppress the straight hem. Cuffs 11
                        ' and 7 still draw their own stand-out and roll-up symbols further down.
                        If udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 11 And udtStyle.SleeveCuff <> 7 Then
                            ' Example: style 2, seam 0, cuff 2, length 1 places StraightHemShortR
                            ' here. The cuff 0 test below then fails, and the cuff select later
                            ' adds FrenchCuffShortR.
                            Select Case iLength
                                Case 1
                                    SymbolName = "StraightHemShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightHemElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightHemMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Length 4 uses StraightHemLongR, the same name the wing-tip
                                ' branch places, so a long straight sleeve and a wing-tip sleeve
                                ' share this symbol.
                                Case 4
                                    SymbolName = "StraightHemLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' The no-cuff symbol needs SleeveCuff = 0 and a straight hem allowed
                            ' by the test above. Cuff 0 has no case in the cuff select, so this is
                            ' its only mark.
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

                ' Style 24 never gets gathers. It is also in the no-hem list above, so on the
                ' right it gets only a cuff symbol, if any. Of the hem shapes that reach this Case
                ' Else, only shape 3 draws gathers.
                If udtStyle.SleeveStyle <> 24 Then
                    ' With a single case and no Case Else, this select acts as one equality test.
                    ' Shape 0, or any other code that reaches this point, gets no gathers on the
                    ' right.
                    Select Case udtStyle.SleeveHemShape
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
                    End Select
                End If

                ' Cuff codes 1, 12, 13 and 19 share the barrel cuff symbols. Codes with no case
                ' here, including 0, place no cuff symbol.
                Select Case udtStyle.SleeveCuff
                    ' Both mitten symbols are placed here, in the right-hand pass, whatever
                    ' iLength holds. The left pass has no case for cuff 20, so the mittens still
                    ' appear when the left sleeve is skipped for a one-shoulder or detachable
                    ' style. Adding 20 to the left cuff select would place MittensLongL twice.
                    Case 20
                        ' Example: style 2, seam 0, cuff 20, length 4 places StraightHemLongR
                        ' first, because cuff 20 passes the seam and cuff test. Then MittensLongR
                        ' and MittensLongL are placed here, and StraightHemLongL is placed later
                        ' in the left pass.
                        SymbolName = "MittensLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "MittensLongL"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' These four codes share one case. Giving one of them its own symbol would
                    ' need a separate case both here and in the left pass.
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
                    ' From here on each cuff code has its own four-length block. An iLength
                    ' outside 1 to 4 places no symbol for these cuffs, unlike the mittens above.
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
                    ' Together with the other cases, this select handles every cuff code from 1 to
                    ' 20 on the right. Only 0 and values outside that range reach no case.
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
                    ' The knit cuff code does not suppress the straight hem. Its symbol is placed
                    ' after the straight hem symbol at the same point dpP0.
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
                    ' Cuff code 4 and sleeve style 4 are separate fields. Style 4 removes the
                    ' straight hem, while cuff 4 only selects this symbol family.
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
                    ' The cuff step does not depend on the gathers step. Example: hem shape 3,
                    ' cuff 5, length 3 places GathersMedR and then FlounceCuffMedR.
                    Case 5
                        Select Case iLength
                            Case 1
                                SymbolName = "FlounceCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlounceCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlounceCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FlounceCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The seam 6 rule does not carry over to cuff code 6. Example: seam 0, cuff 6,
                    ' length 1 places StraightHemShortR and then OffsetCuffShortR.
                    Case 6
                        Select Case iLength
                            Case 1
                                SymbolName = "OffsetCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffsetCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffsetCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffsetCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff 7 fails the straight hem test above. Example: style 2, hem shape 0,
                    ' cuff 7, length 3 places only RollUpCuffMedR on the right.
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
                    ' Wing cuff, code 9. Unlike codes 11 and 7, it leaves the straight hem in
                    ' place, so both symbols appear when the style and seam allow the hem.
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
                    ' Cuff code 10 is separate from sleeve style 10. On the left, style 10 forces
                    ' NoCuffLongL, while cuff 10 selects this symbol by length on both sides.
                    Case 10
                        Select Case iLength
                            Case 1
                                SymbolName = "HandkerchiefCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HandkerchiefCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "HandkerchiefCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Example: style 2, seam 0, cuff 11, length 4 places only StandOutCuffLongR on
                    ' the right, unless hem shape 3 adds GathersLongR before it.
                    Case 11
                        Select Case iLength
                            Case 1
                                SymbolName = "StandOutCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StandOutCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StandOutCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StandOutCuffLongR"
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
                    ' Cuff code 16 is separate from sleeve style 16. The style is in the no-hem
                    ' list, but the cuff code does not suppress the straight hem.
                    Case 16
                        Select Case iLength
                            Case 1
                                SymbolName = "RuffleCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RuffleCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RuffleCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RuffleCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 18
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 17
                        Select Case iLength
                            Case 1
                                SymbolName = "TieCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TieCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TieCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TieCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 15
                        Select Case iLength
                            Case 1
                                SymbolName = "PetalCuffShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PetalCuffElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PetalCuffMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PetalCuffLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' The left sleeve is drawn only when the style text is not "One Shoulder" and the sleeve
        ' is not detachable. In the other cases only the right sleeve is drawn, apart from the
        ' left mitten placed earlier. iLength keeps the value read at the top.
        If udtStyleText.UStyle <> "One Shoulder" And udtStyle.SleeveDetachable = False Then
            ' This select mirrors the right one. The same four hem shapes place only their own
            ' symbols, because the gathers and cuff steps of this pass also sit inside the Case
            ' Else.
            Select Case udtStyle.SleeveHemShape
                Case 8
                    ' As on the right, both symbols are placed whatever iLength, seam, cuff or
                    ' style hold.
                    SymbolName = "WingTipHemL"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightHemLongL"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                ' Example: hem shape 5, length 1 places NotchedHemShortR in the right pass and
                ' NotchedHemShortL here, and nothing else on either side.
                Case 5
                    Select Case iLength
                        Case 1
                            SymbolName = "NotchedHemShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "NotchedHemElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "NotchedHemMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "NotchedHemLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Godet and pointed hems on the left use the same length mapping as the right. An
                ' out-of-range length leaves both sleeves without a symbol.
                Case 7
                    Select Case iLength
                        Case 1
                            SymbolName = "SleeveGodetShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "SleeveGodetElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "SleeveGodetMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "SleeveGodetLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case 6
                    Select Case iLength
                        Case 1
                            SymbolName = "PointedHemShortL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PointedHemElbowL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PointedHemMedL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PointedHemLongL"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' As on the right, every shape code other than 8, 5, 7 and 6 lands here. The style
                ' rules inside differ from the right: style -1, style 45 and styles 10, 14, 18,
                ' 40, 42 and 43 are handled only on this side.
                Case Else
                    ' A SleeveStyle of -1 skips the left straight-hem and no-cuff block entirely.
                    ' In the right pass, -1 falls into Case Else and can still draw the straight
                    ' hem. Gathers and cuffs below are drawn for -1 on both sides.
                    If udtStyle.SleeveStyle <> -1 Then
                        ' This is the same no-hem style list as in the right pass. Keeping the two
                        ' lists identical keeps both sleeves matched for those styles.
                        Select Case udtStyle.SleeveStyle
                            Case 1, 4, 5, 7, 12, 13, 15, 16, 20, 21, 24, 25, 26, 27, 28, 33, 34, 100
                            Case Else
                                ' A second select on the same SleeveStyle value picks out the
                                ' left-only styles before the general seam and cuff test is
                                ' reached.
                                Select Case udtStyle.SleeveStyle
                                    ' On the left, style 45 draws only a no-cuff symbol, and only
                                    ' for lengths 3 and 4. Lengths 1 and 2 place nothing here. No
                                    ' straight hem is drawn for this style on the left, whatever
                                    ' the seam and cuff codes are.
                                    Case 45
                                        ' Example: style 45, seam 0, cuff 0, length 2 places
                                        ' StraightHemElbowR and NoCuffElbowR on the right, where
                                        ' 45 is an ordinary style, but nothing on the left from
                                        ' this block.
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "NoCuffMedL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case 4
                                                SymbolName = "NoCuffLongL"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' These styles always get the long no-cuff symbol on the left,
                                    ' whatever iLength, SleeveSeam or SleeveCuff hold. Any cuff
                                    ' code set for them still draws its cuff symbol below, so both
                                    ' symbols are placed.
                                    Case 10, 14, 18, 40, 42, 43
                                        ' Example: style 10, seam 0, cuff 2, length 1 places
                                        ' StraightHemShortR and FrenchCuffShortR on the right, and
                                        ' NoCuffLongL and FrenchCuffShortL on the left.
                                        SymbolName = "NoCuffLongL"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' Same rule as on the right: seam 6 and cuffs 11 and 7
                                        ' suppress the straight hem, and only cuff 0 adds the
                                        ' no-cuff symbol.
                                        If udtStyle.SleeveSeam <> 6 And udtStyle.SleeveCuff <> 11 And udtStyle.SleeveCuff <> 7 Then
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
                                            ' This check is nested inside the seam and cuff test.
                                            ' Cuff 0 with seam 6 therefore gets no no-cuff mark,
                                            ' and cuffs 11 and 7 never reach this check.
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
                        End Select
                    End If

                    ' This block runs only when the hem code is not 8, 5, 7 or 6. A Gathered hem
                    ' text with hem code 5 therefore still places no left gathers.
                    If udtStyle.SleeveStyle <> 24 Then
                        ' The left gathers test reads the text field udtStyleText.SleeveHemShape
                        ' for "Gathered", while the right pass tests the numeric code 3. Both
                        ' sleeves get gathers only when that code and that text go together.
                        Select Case udtStyleText.SleeveHemShape
                            ' Example: hem code 3, text Gathered, length 4 places GathersLongR and
                            ' GathersLongL. A text that differs from Gathered in any way gives no
                            ' left gathers, even when the code is 3.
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
                        End Select
                    End If

                    ' There is no case 20 here, because the right pass places the mittens for both
                    ' sides. The cases are listed in a different order from the right pass. The
                    ' values are distinct, so the order does not change which branch runs.
                    Select Case udtStyle.SleeveCuff
                        ' The barrel grouping matches the right pass. Example: cuff 13 with length
                        ' 2 places BarrelCuffElbowR and BarrelCuffElbowL.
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
                        ' Cuff code 14 is separate from sleeve style 14. On this side, style 14
                        ' also forces NoCuffLongL before any cuff symbol.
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
                        ' Each left cuff case must stay paired with the right case for the same
                        ' code and the same family name. Otherwise the two sleeves would show
                        ' different cuffs for one code.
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
                        Case 5
                            Select Case iLength
                                Case 1
                                    SymbolName = "FlounceCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlounceCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "FlounceCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "FlounceCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' On the left, seam 6 still removes the straight hem, while cuff 6 here
                        ' only chooses the offset symbol by length.
                        Case 6
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffsetCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "OffsetCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "OffsetCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "OffsetCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Cuff 7 also failed the left straight hem test. The roll-up symbol is
                        ' therefore the only hem-end mark on this side, apart from gathers or the
                        ' no-cuff symbols forced for styles 45, 10, 14, 18, 40, 42 and 43.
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
                        ' Example: style 10, seam 0, cuff 10, length 1 places NoCuffLongL and then
                        ' HandkerchiefCuffShortL on the left, while the right gets
                        ' StraightHemShortR and HandkerchiefCuffShortR.
                        Case 10
                            Select Case iLength
                                Case 1
                                    SymbolName = "HandkerchiefCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "HandkerchiefCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "HandkerchiefCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "HandkerchiefCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Example: style 14, seam 0, cuff 11, length 3 places NoCuffLongL and then
                        ' StandOutCuffMedL on the left. The right gets only StandOutCuffMedR,
                        ' because cuff 11 removes its straight hem.
                        Case 11
                            Select Case iLength
                                Case 1
                                    SymbolName = "StandOutCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StandOutCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StandOutCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StandOutCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 15
                            Select Case iLength
                                Case 1
                                    SymbolName = "PetalCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PetalCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PetalCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "PetalCuffLongL"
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
                        Case 16
                            Select Case iLength
                                Case 1
                                    SymbolName = "RuffleCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "RuffleCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "RuffleCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "RuffleCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 18
                            Select Case iLength
                                Case 1
                                    SymbolName = "PleatedCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "PleatedCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "PleatedCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "PleatedCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' The tie cuff is the last case. Any left cuff code without a case, 0 and
                        ' 20 included, places no symbol, and the routine ends after this select.
                        Case 17
                            Select Case iLength
                                Case 1
                                    SymbolName = "TieCuffShortL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "TieCuffElbowL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "TieCuffMedL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "TieCuffLongL"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
            End Select

        End If

    End Sub

End Module
