' Places named drawing symbols for a garment's lower pocket and front shaping, based on the
' current style settings held in udtStyleText and udtStyle. Each choice is written into the shared
' SymbolName variable and then placed at dpP0 by PlaceDrawingSymbolBP, so SymbolName always holds
' the most recently placed name. The pocket routine places at most one symbol, chosen from the
' pocket kind, the garment kind and the hemline sweep. The dart routine reads GetDrawingLength
' once and uses it for two passes: first darts or pleats and princess lines, then the princess
' tail segments. Any setting value that no Case matches places nothing for that branch, and no
' error is raised.
Partial Module modDrawings
    ''' <summary>
    ''' Places at most one pocket symbol. An LPocket value with no matching Case, such as an empty
    ''' string, leaves the drawing unchanged. In the nested sweep selects, a sweep of 2 picks the
    ''' flared variant and 1 the straight one; any other sweep value places nothing, except for the
    ''' inseam skirt branch, which falls back to InseamPocket.
    ''' </summary>
    Friend Sub GetToddlersLowerPocketDrawing()

        Select Case udtStyleText.LPocket
            Case "Zip Pouch"
                SymbolName = "LZipPouch"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Welt"
                SymbolName = "LWelt"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Slash"
                SymbolName = "SlashPocket"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Front Hip"
                ' A front hip pocket follows the garment's side seam, so the symbol depends on the
                ' garment kind and, for most kinds, also on the hemline sweep.
                Select Case udtStyleText.UStyle
                    Case "Classic Pants", "Jeans"
                        SymbolName = "FrontHip"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case "Skirt"
                        ' A skirt with sweep 1 uses the same FrontHip symbol as pants and jeans,
                        ' and a skirt with sweep 2 gets its own flared-skirt version.
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "FrontHipFlaredSkirt"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "FrontHip"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' A two piece dress uses the non-Jmp symbol names here. In the inseam branch
                    ' below, however, it shares a Case with the other dresses, so moving it
                    ' between groups changes which symbols it gets.
                    Case "Two Piece Dress"
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "FrontHipFlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "FrontHipStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Dress-type garments use the Jmp-prefixed symbols. Flared means knee-level
                    ' flare, while tops below use a lower-side flare.
                    Case "One Piece Dress", "Sundress", "Yoked Dress", "Drop Waist Dress", "Empire Waist Dress", "Jumper", "Princess"
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "JmpFrontHipFlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "JmpFrontHipStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' For tops, sweep 2 uses a flare along the lower side. Sweep 1 shares
                    ' JmpFrontHipStraight with the dress group.
                    Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Tie Top", "Sweatshirt"
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "JmpFrontHipFlaredLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "JmpFrontHipStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Any garment kind not listed above gets JmpFrontHip, whatever the hemline
                    ' sweep is.
                    Case Else
                        SymbolName = "JmpFrontHip"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Inseam pockets use the same garment grouping as front hip pockets, but with
            ' different symbol families.
            Case "Inseam"
                Select Case udtStyleText.UStyle
                    Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Tie Top", "Sweatshirt"
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "InseamFlaredLowerSide"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "InseamStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case "One Piece Dress", "Two Piece Dress", "Sundress", "Yoked Dress", "Drop Waist Dress", "Empire Waist Dress", "Jumper", "Princess"
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "InseamFlaredKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 1
                                SymbolName = "InseamStraight"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    ' Unlike the other inseam groups, a skirt with any sweep other than 2 still
                    ' gets a pocket, the plain InseamPocket.
                    Case "Skirt"
                        Select Case udtStyle.HemlineSweep
                            Case 2
                                SymbolName = "InseamFlaredSkirt"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "InseamPocket"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Pants, jeans and any kind not listed get the plain InseamPocket, with no
                    ' check of the sweep.
                    Case Else
                        SymbolName = "InseamPocket"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case "Trouser"
                SymbolName = "TrouserPocket"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Western"
                SymbolName = "WesternPocket"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
            Case "Scoop"
                SymbolName = "ScoopPocket"
                PlaceDrawingSymbolBP(SymbolName, dpP0)
        End Select

    End Sub

    ''' <summary>
    ''' Draws the front shaping in two passes. The first pass draws waist darts or pleats and
    ''' princess lines from FDarts and NumFTorsoDarts. The second draws princess tail segments from
    ''' the hemline sweep, hem shape and drawing length. Scarf Wrap garments are handled separately
    ''' and return early.
    ''' </summary>
    Friend Sub GetFrontDartsDrawing()
        ' The suffix is spliced into symbol names, so one Select serves both darts and pleats. For
        ' example, with FWaistPleats True and NumFTorsoDarts 3, the symbols placed are
        ' "UpperWaistPleat3" and "WaistPleat3".
        Dim strDartPleat As String = "Dart"

        If udtStyle.FWaistPleats = True Then strDartPleat = "Pleat"

        ' iLength is read once and reused by both the Scarf Wrap branch and the tail pass. Only
        ' the values 1, 2 and 3 match Cases below, and iLength > 0 guards one short segment.
        iLength = GetDrawingLength()

        ' A Scarf Wrap has its own shoulder or armscye princess symbols, each paired with a lower
        ' piece of matching length. Exit Sub then skips the general dart pass and the tail pass,
        ' so nothing from those passes is added on top.
        If udtStyleText.UStyle = "Scarf Wrap" Then
            ' FDarts 1 pairs a shoulder princess line with the length piece, and 2 pairs an
            ' armscye princess line. Any other FDarts value places nothing at all for a Scarf
            ' Wrap.
            Select Case udtStyle.FDarts 'ŕ la princess or ŕ la Diamond
                Case 1
                    SymbolName = "EmpirePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    ' Each length places two symbols, the upper princess line and the matching
                    ' lower piece. For example, length 3 places ScarfWrapShoulderPrincessLong and
                    ' then ScarfWrapPrincessLong.
                    Select Case iLength
                        Case 2
                            SymbolName = "ScarfWrapShoulderPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "ScarfWrapShoulderPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 1
                            SymbolName = "ScarfWrapShoulderPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select


                Case 2
                    SymbolName = "EmpirePrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Select Case iLength
                        Case 2
                            SymbolName = "ScarfWrapArmscyePrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 3
                            SymbolName = "ScarfWrapArmscyePrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case 1
                            SymbolName = "ScarfWrapArmscyePrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ScarfWrapPrincessShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select


            End Select

            Exit Sub
        End If

        ' FDarts decides whether the torso gets plain darts or pleats (0) or a princess seam (1 or
        ' 2). Both princess cases begin with EmpirePrincess.
        Select Case udtStyle.FDarts 'ŕ la princess or ŕ la Diamond
            Case 0
                ' Without princess seams, 1 to 4 torso darts each place an upper-waist and a waist
                ' symbol. A count of 0, or above 4, places none.
                Select Case udtStyle.NumFTorsoDarts
                    Case 1
                        SymbolName = "UpperWaist" & strDartPleat & "1"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & strDartPleat & "1"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "UpperWaist" & strDartPleat & "2"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & strDartPleat & "2"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "UpperWaist" & strDartPleat & "3"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & strDartPleat & "3"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "UpperWaist" & strDartPleat & "4"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & strDartPleat & "4"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' A shoulder princess line. Sundress is handled specially because its line depends on
            ' the neckline.
            Case 1
                SymbolName = "EmpirePrincess"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyleText.UStyle
                    Case "Sundress"
                        ' Only neckline values 3 and 22 have a sundress princess symbol. Any other
                        ' neckline on a Sundress leaves the upper princess line out, although
                        ' EmpirePrincess was already placed.
                        Select Case udtStyle.FNeckline
                            Case 3
                                SymbolName = "SunVNeckPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 22
                                SymbolName = "SunSqNeckPrincess"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case Else
                        SymbolName = "ShoulderPrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                ' With princess seams there is no Case for a dart count of 1, so a count of 1
                ' places no waist darts or pleats here, unlike the FDarts 0 branch.
                Select Case udtStyle.NumFTorsoDarts
                    Case 2
                        SymbolName = "UpperWaist" & strDartPleat & "2"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & strDartPleat & "2"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "UpperWaist" & strDartPleat & "3"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & strDartPleat & "3"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "UpperWaist" & strDartPleat & "4"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & strDartPleat & "4"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

            Case 2
                SymbolName = "EmpirePrincess"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' The armscye princess line varies with ArmholeType. Values 0, 1, 2 and 4 have
                ' symbols, and any other value leaves only EmpirePrincess and the waist symbols.
                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ArmscyePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "CasualArmscyePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "SleevelessArmscyePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 0
                        SymbolName = "JumperArmscyePrincess"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select

                Select Case udtStyle.NumFTorsoDarts
                    Case 2
                        SymbolName = "UpperWaist" & strDartPleat & "2"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & strDartPleat & "2"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "UpperWaist" & strDartPleat & "3"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & strDartPleat & "3"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "UpperWaist" & strDartPleat & "4"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "Waist" & strDartPleat & "4"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' The second pass runs only for princess seams and adds the tail below the waist. FDarts 0
        ' draws no tail here.
        Select Case udtStyle.FDarts 'Tail shape for princess
            Case 1, 2
                ' Sweep values 1 and 3 share the non-flared tail logic. Value 2 uses a single
                ' flared symbol chosen by length. Any other sweep draws no tail.
                Select Case udtStyle.HemlineSweep

                    Case 1, 3
                        ' A short top segment is placed first. A Dress Shirt, or any garment with
                        ' HemShape 2, uses the shirt-tail version, and for the plain version
                        ' iLength must be above 0.
                        Select Case udtStyleText.UStyle
                            Case "Dress Shirt"
                                SymbolName = "PrincessShirtTailFrontShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else
                                Select Case udtStyle.HemShape
                                    Case 2
                                        SymbolName = "PrincessShirtTailFrontShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        If iLength > 0 Then
                                            SymbolName = "PrincessShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End If
                                End Select
                        End Select

                        ' The longer pieces are added below the short one, so the symbols stack.
                        ' For example, with sweep 1, HemShape 1 and iLength 3, the symbols are
                        ' PrincessShort, PrincessKnee and PrincessLong. A Dress Shirt with
                        ' HemShape 1 and iLength 2 gets PrincessShirtTailFrontShort and then
                        ' PrincessKnee.
                        Select Case iLength
                            Case 2
                                Select Case udtStyle.HemShape
                                    Case 2
                                        SymbolName = "PrincessShirtTailFrontKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 3
                                Select Case udtStyle.HemShape
                                    Case 2
                                        SymbolName = "PrincessShirtTailFrontLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    ' The long non-shirt-tail tail is built from the knee piece
                                    ' plus a long extension. The shirt-tail long version above is
                                    ' a single symbol.
                                    Case Else
                                        SymbolName = "PrincessKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "PrincessLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' With sweep 2, exactly one symbol covers the whole tail for the given length.
                    ' No separate short piece is stacked under it, and length 0 places nothing.
                    Case 2
                        Select Case iLength
                            Case 1
                                SymbolName = "PrincessShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "FlaredPrincessKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "FlaredPrincessLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub
End Module
