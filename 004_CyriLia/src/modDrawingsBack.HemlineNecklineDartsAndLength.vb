' Picks and places the pre-drawn symbols that make up the back view of a garment sketch, based on
' the style codes and texts held in modStructures.udtStyle and udtStyleText. Each drawing routine
' walks nested Select Case branches to choose one or more symbol names. It hands each name to
' modFunctionCalls.PlaceBackDrawingSymbolBP at the shared anchor dpP0, so the back view is built
' by layering symbols on one origin. GetDrawingLength reduces the garment type and its length
' settings to a code from 0 to 3. The hemline and dart routines store that code in iLength before
' branching on it. Style values that match no branch place nothing, so unsupported combinations
' leave that part of the drawing empty.
Partial Module modDrawingsBack

    ''' <summary>
    ''' Draws the back hem finish by choosing treatment, then sweep, then length. Each symbol name
    ''' is written as a literal in its branch, so a new length or sweep has to be added to every
    ''' treatment branch.
    ''' </summary>
    Friend Sub GetHemlineTreatmentBackDrawing()

        ' The length code is recomputed on every call rather than taken from an earlier routine,
        ' so this routine still picks the right length when it is called alone.
        iLength = GetDrawingLength()

        ' Treatment codes 1 and 5, and any other code not listed, have no branch, so no hem symbol
        ' is placed for them.
        Select Case modStructures.udtStyle.HemlineTreatment


            Case 3 'Ruffle
                ' Only sweeps 1 and 2 have ruffle symbols; any other HemlineSweep value draws no
                ' ruffle.
                Select Case modStructures.udtStyle.HemlineSweep

                    Case 1 'Straight Hemline
                        ' Long is code 3 and knee is code 2. Everything else falls into the short
                        ' branch, including the 0 that GetDrawingLength returns for leotard-type
                        ' tops.
                        Select Case iLength

                            Case 3 'Long Length 
                                SymbolName = "StraightRuffleLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee Length
                                SymbolName = "StraightRuffleKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short Length
                                SymbolName = "StraightRuffleShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' The flared ruffle uses the same three-way length split as the straight one,
                    ' only with flared symbol names.
                    Case 2 'Flared Hemline
                        Select Case iLength

                            Case 3 'Long Length 
                                SymbolName = "FlaredRuffleLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee Length
                                SymbolName = "FlaredRuffleKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short Length
                                SymbolName = "FlaredRuffleShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case 4 'Flounce
                ' As with ruffles, flounce symbols exist only for sweeps 1 and 2, with three
                ' lengths each.
                Select Case modStructures.udtStyle.HemlineSweep

                    Case 1 'Straight Hemline
                        Select Case iLength

                            Case 3 'Long Length 
                                SymbolName = "StraightFlounceLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee Length
                                SymbolName = "StraightFlounceKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short Length
                                SymbolName = "StraightFlounceShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2 'Flared Hemline
                        Select Case iLength

                            Case 3 'Long Length 
                                SymbolName = "FlaredFlounceLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee Length
                                SymbolName = "FlaredFlounceKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short Length
                                SymbolName = "FlaredFlounceShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case 6 'Godet
                ' Godet hems are drawn in two layers at dpP0: the godet insert symbol first, then
                ' a plain hem symbol of the same sweep and length.
                Select Case modStructures.udtStyle.HemlineSweep
                    Case 1 'Straight Hemline
                        Select Case iLength
                            Case 3 'Long Length 
                                SymbolName = "GodetStraightLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLongHem"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee Length
                                SymbolName = "GodetStraightKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKneeHem"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short Length
                                ' Only the short straight godet varies with waist fit. A WaistFit
                                ' outside 1 to 3 skips the godet insert, but the straight short
                                ' hem after this Select is still placed.
                                Select Case modStructures.udtStyle.WaistFit
                                    Case 1 'Fitted
                                        SymbolName = "GodetStraightFittedShort"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 ' Semi Fitted
                                        SymbolName = "GodetStraightSemiFittedShort"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3 ' UnFitted
                                        SymbolName = "GodetStraightUnFittedShort"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' This sits outside the fit Select, so every short straight godet
                                ' gets its hem line, whatever the fit.
                                SymbolName = "StraightShortHem"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2 'Flared Hemline
                        ' For flared godets the fit is tested before the length. Fitted,
                        ' semi-fitted and unfitted draw identical long and knee symbols and differ
                        ' only in the short insert. A WaistFit outside 1 to 3 draws nothing at all
                        ' for this sweep. Example: WaistFit 2 with iLength 1 places
                        ' GodetFlaredSemiFittedShort and then FlaredShortHem.
                        Select Case modStructures.udtStyle.WaistFit

                            Case 1 'Fitted
                                Select Case iLength
                                    Case 3 'Long Length 
                                        SymbolName = "GodetFlaredLong"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 'Knee Length
                                        SymbolName = "GodetFlaredKnee"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else 'Short Length
                                        SymbolName = "GodetFlaredFittedShort"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                            Case 2 'Semifitted
                                Select Case iLength

                                    Case 3 'Long Length 
                                        SymbolName = "GodetFlaredLong"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 'Knee Length
                                        SymbolName = "GodetFlaredKnee"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else 'Short Length
                                        SymbolName = "GodetFlaredSemiFittedShort"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            Case 3 'Unfitted
                                Select Case iLength

                                    Case 3 'Long Length 
                                        SymbolName = "GodetFlaredLong"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2 'Knee Length
                                        SymbolName = "GodetFlaredKnee"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else 'Short Length
                                        SymbolName = "GodetFlaredUnFittedShort"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                End Select

            Case 7 'Hand Sewn
                ' Hand-sewn hems follow the ruffle layout: one symbol per sweep and length, and
                ' none for sweeps other than 1 and 2.
                Select Case modStructures.udtStyle.HemlineSweep

                    Case 1 'Straight Hemline
                        Select Case iLength

                            Case 3 'Long Length 
                                SymbolName = "StraightHandLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee Length
                                SymbolName = "StraightHandKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short Length
                                SymbolName = "StraightHandShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2 'Flared Hemline
                        Select Case iLength

                            Case 3 'Long Length 
                                SymbolName = "FlaredHandLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee Length
                                SymbolName = "FlaredHandKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short Length
                                SymbolName = "FlaredHandShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case 8 'Ribbing
                ' Ribbing follows the same layout, so a HemlineSweep outside 1 and 2 leaves the
                ' ribbed hem undrawn.
                Select Case modStructures.udtStyle.HemlineSweep

                    Case 1 'Straight Hemline
                        Select Case iLength

                            Case 3 'Long Length 
                                SymbolName = "StraightRibbingLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee Length
                                SymbolName = "StraightRibbingKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short Length
                                SymbolName = "StraightRibbingShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2 'Flared Hemline
                        Select Case iLength
                            Case 3 'Long Length 
                                SymbolName = "FlaredRibbingLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee Length
                                SymbolName = "FlaredRibbingKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short Length
                                SymbolName = "FlaredRibbingShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            Case 2 'Skirt Band
                ' Skirt band is the only treatment whose straight case is a Case Else. A
                ' HemlineSweep of 0, 1 or any value other than 2 therefore still draws a straight
                ' skirt band.
                Select Case modStructures.udtStyle.HemlineSweep

                    Case 2 'Flared Hemline
                        Select Case iLength

                            Case 3 'Long Length 
                                SymbolName = "SkirtBandFlaredLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee Length
                                SymbolName = "SkirtBandFlaredKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short Length
                                SymbolName = "SkirtBandFlaredShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case Else 'Straight Hemline
                        Select Case iLength

                            Case 3 'Long Length 
                                SymbolName = "SkirtBandLong"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2 'Knee Length
                                SymbolName = "SkirtBandKnee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else 'Short Length
                                SymbolName = "SkirtBandShort"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Draws the back neckline of a leotard, but only when the bodice style text is exactly
    ''' "Classic" or "Raglan". Any other bodice text, including the same word with different
    ''' capitalisation, draws nothing here. Unlike the hemline and dart routines, it does not use
    ''' iLength.
    ''' </summary>
    Friend Sub GetLeotardBackNecklineDrawing()

        Select Case modStructures.udtStyleText.BodiceStyle

            Case "Classic", "Raglan"
                ' ULength 0 draws a neckline plus a crotch. ULength 2 only adds an empire line for
                ' leg style 5. ULength 1 or any other value draws nothing.
                Select Case modStructures.udtStyle.ULength
                    Case 0 'legs not selected
                        ' Neckline codes 1 and 8 take their symbol from the collar, while the
                        ' other codes have one fixed symbol each. A code outside 1 to 8 places no
                        ' neckline but still reaches the crotch symbol.
                        Select Case modStructures.udtStyle.BNeckline

                            Case 1, 8   '1 = Straight   8 = Square 
                                ' Several collar codes share one symbol; for example 0, 9, 28, 31,
                                ' 33 and 40 all draw FOpenBJewel. Collar codes with no Case, such
                                ' as 15 or 38, place no neckline symbol for this back.
                                Select Case modStructures.udtStyle.CollarStyle

                                    Case 0
                                        SymbolName = "FOpenBJewel"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1, 2, 3, 7, 13, 14, 18, 21, 23, 25, 26, 27, 36
                                        SymbolName = "FOpenBFlat"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4, 5, 6, 10
                                        SymbolName = "FOpenBackCollar"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 37
                                        SymbolName = "FOpenBackCollar"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 8, 11
                                        ' Codes 8 and 11 share the knit band symbol; no separate
                                        ' bias-band or jewel symbol is placed for them.
                                        SymbolName = "FOpenBKnitBand" 'ALSO 11=JEWEL 8=BIAS BAND
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 40
                                        SymbolName = "FOpenBJewel"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 9 '9 = Mandarin
                                        SymbolName = "FOpenBJewel"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 12 '12 = Ruffle
                                        SymbolName = "OpenBRuffle"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 16
                                        SymbolName = "FOpenBFittedHood"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 39
                                        SymbolName = "FOpenBSportHood"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 17
                                        SymbolName = "FOpenBDrapedHood"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 19, 20
                                        SymbolName = "FOpenBSailor"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 22
                                        SymbolName = "FOpenBFlounce"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 28, 31, 33
                                        SymbolName = "FOpenBJewel"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 29
                                        SymbolName = "FOpenCrew"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 24
                                        SymbolName = "FOpenBScoopCollar"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 30
                                        SymbolName = "FOpenBDarted"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 32
                                        SymbolName = "BackWrapTieCollar"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 34
                                        SymbolName = "FOpenBMockFlat"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 35
                                        SymbolName = "FOpenBGathered"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                End Select
                            ' From here on each neckline code ignores CollarStyle entirely.
                            Case 2 '2 = Scoop
                                SymbolName = "FOpenScoop"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3 '3= V-Neck
                                SymbolName = "FOpenVNeck"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 5 ' Curved Vee
                                SymbolName = "FOpenCurvedVee"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4 '4 = Boatneck
                                SymbolName = "FOpenBoat"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 6 ' 6 = Square
                                SymbolName = "FOpenSquare"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 7 '7 = Racing
                                SymbolName = "OpenRacingBack"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        ' This is placed after the neckline Select closes, so every no-legs
                        ' Classic or Raglan leotard gets the crotch symbol, whatever neckline or
                        ' collar was chosen.
                        SymbolName = "LeotardBackCrotch"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2 'Shorts

                        ' Only leg style 5 adds the empire line for shorts; other leg styles leave
                        ' the back with no symbol from this routine.
                        If modStructures.udtStyle.LeotardLegStyle = 5 Then
                            SymbolName = "FOpenEmpire"
                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                End Select


        End Select
    End Sub

    ''' <summary>
    ''' Draws back princess seams in three steps: an empire seam, then the upper princess line
    ''' chosen by BDarts, then a lower continuation of the seam that depends on sweep and iLength.
    ''' BDarts 4 has no upper line here but still gets the lower continuation. BDarts 0, or any
    ''' value above 4, draws nothing past the gored check.
    ''' </summary>
    Friend Sub GetBackDartsDrawing()

        ' The lower continuation branches on this value, so it must be refreshed here before
        ' either pass below.
        iLength = GetDrawingLength()

        ' Gored bottoms with ULength 2 get the empire seam whatever BDarts is. The BDarts branches
        ' below add it only for ULength 0 or 1, so it is placed at most once per call.
        If (modStructures.udtStyle.ULength = 2) And (modStructures.udtStyleText.LStyle = "Gored") Then
            SymbolName = "EmpirePrincess"
            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

        ' First pass: the upper princess line for each dart style.
        Select Case modStructures.udtStyle.BDarts
            Case 1 ' Back Princess
                ' ULength 0 or 1 adds the empire seam. ULength 2 relies on the gored check above,
                ' so a non-gored ULength 2 gets no empire seam.
                Select Case modStructures.udtStyle.ULength

                    Case 0, 1 'no legs, shorts
                        SymbolName = "EmpirePrincess"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Bandeau and spaghetti-strap bodices have their own princess symbols; every other
                ' bodice text falls to ShoulderPrincess.
                Select Case modStructures.udtStyleText.BodiceStyle
                    Case "Bandeau"
                        SymbolName = "BandeauPrincess"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case "Spaghetti Strap"
                        SymbolName = "SpaghettiPrincessBack"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "ShoulderPrincess"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' The varsity princess symbol follows the armhole type rather than the bodice style.
            Case 2 'Varsity Princess
                Select Case modStructures.udtStyle.ULength


                    Case 0, 1 'No legs, shorts
                        SymbolName = "EmpirePrincess"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' ArmholeType 3, or any value not listed, places no upper princess line.
                Select Case modStructures.udtStyle.ArmholeType

                    Case 1
                        SymbolName = "ArmscyePrincess"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "CasualArmscyePrincess"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "SleevelessArmscyePrincess"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 0 ' NO SLEEVE
                        ' With ArmholeType 0, a "Halter" bodice reuses the bandeau princess symbol
                        ' and any other bodice uses the jumper armscye symbol.
                        Select Case modStructures.udtStyleText.BodiceStyle
                            Case "Halter"
                                SymbolName = "BandeauPrincess"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "JumperArmscyePrincess"
                                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select

            ' The neckline princess symbol after this Select is placed for every ULength,
            ' following the optional empire seam.
            Case 3 ' B Neckline Princess

                Select Case modStructures.udtStyle.ULength
                    Case 0, 1 'No legs, shorts
                        SymbolName = "EmpirePrincess"
                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

                SymbolName = "BNecklinePrincess"
                modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

        End Select

        ' Second pass: it extends the princess seam below the waist for BDarts 1 to 4. It applies
        ' only when ULength is 0 or LStyle is "Gored"; other cases get no lower seam.
        Select Case modStructures.udtStyle.BDarts
            Case 1, 2, 3, 4
                If (modStructures.udtStyle.ULength = 0) Or (modStructures.udtStyleText.LStyle = "Gored") Then
                    ' Only straight (1) and flared (2) sweeps are handled; any other sweep draws
                    ' no lower seam.
                    Select Case modStructures.udtStyle.HemlineSweep
                        Case 1
                            ' For straight sweeps the short segment is the base layer whatever the
                            ' length, except on leotards and bodysuits. The knee and long segments
                            ' below stack on top of it at dpP0. Example: a non-leotard garment
                            ' with HemShape 1 and iLength 3 places PrincessShort, then
                            ' PrincessKnee, then PrincessLong.
                            If modStructures.udtStyleText.UStyle <> "Leotard" And modStructures.udtStyleText.UStyle <> "Bodysuit" Then

                                Select Case modStructures.udtStyle.HemShape

                                    Case 2
                                        SymbolName = "PrincessShirtTailBackShort"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else
                                        SymbolName = "PrincessShort"
                                        modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select

                            End If
                            ' Knee and long segments are added after the short one; iLength 0 or 1
                            ' adds nothing more.
                            Select Case iLength

                                Case 2
                                    Select Case modStructures.udtStyle.HemShape
                                        Case 2
                                            SymbolName = "PrincessShirtTailBackKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else
                                            SymbolName = "PrincessKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    End Select

                                Case 3
                                    ' With a shirt-tail hem (HemShape 2), the long case places
                                    ' only the long shirt-tail segment and no knee segment. A
                                    ' plain hem needs both the knee and the long segments.
                                    Select Case modStructures.udtStyle.HemShape
                                        Case 2
                                            SymbolName = "PrincessShirtTailBackLong"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                        Case Else
                                            SymbolName = "PrincessKnee"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            SymbolName = "PrincessLong"
                                            modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select

                        ' The flared case does not skip leotards and bodysuits, unlike the
                        ' straight case above.
                        Case 2
                            ' Each flared length places its own full set. Short is one symbol.
                            ' Knee is the flared knee hem plus its princess line. Long adds the
                            ' flared long hem as well, for three symbols. An iLength of 0 places
                            ' nothing.
                            Select Case iLength

                                Case 1
                                    SymbolName = "PrincessShort"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "FlaredKnee"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredPrincessLong"
                                    modFunctionCalls.PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select
                    End Select


                End If

        End Select

    End Sub

    ''' <summary>
    ''' Reduces the garment's length to a drawing code: 1 short, 2 knee, 3 long. It returns 0 when
    ''' no branch assigns a value, for example for leotard-type tops or an unlisted option number.
    ''' Callers treat 0 differently: the hemline routine draws it as short, while the princess
    ''' extension adds no knee or long segment for it.
    ''' </summary>
    Friend Function GetDrawingLength() As Integer
        ' New Integer starts at 0, which is what gets returned when none of the branches below
        ' assigns a value.
        Dim Nil As New Integer

        Select Case modGlobals.giGarmentType

            Case 8 ' Shirt
                ' Interface style 0 maps the skirt-length option directly to a code; any other
                ' interface style uses the measured finished length instead.
                Select Case modStructures.udtGlobal.InterfaceStyle

                    Case 0 ' Symbol
                        ' Options 3, 4 and 5 all count as long; an option outside 1 to 5 leaves
                        ' the code at 0.
                        Select Case modStructures.udtStyle.SkirtLenOption
                            Case 1
                                Nil = 1 'SHORT
                            Case 2
                                Nil = 2 'Knee
                            Case 3, 4, 5 '3 = Micro  4 = Mini
                                Nil = 3 'Long
                        End Select

                    Case Else ' G Labs
                        ' This branch only returns 2 or 3, never short. Example: with KneeDepth
                        ' 22, a FinLength of 27 gives 2 and 27.5 gives 3.
                        If modStructures.udtSetting.FinLength > modStructures.udtSetting.KneeDepth + 5 Then
                            Nil = 3
                        Else
                            Nil = 2
                        End If

                End Select

            ' For this garment type the code comes from option numbers only, never from FinLength.
            Case 11 ' Pants
                Select Case modStructures.udtStyleText.UStyle

                    ' These three upper styles return 0, whatever their length options are set to.
                    Case "Sports Top", "Bodysuit", "Leotard"
                        Nil = 0

                    Case Else

                        Select Case modStructures.udtStyle.ULength


                            ' Full-length sheaths use their own option list in pairs: 1 and 2
                            ' short, 3 and 4 knee, 5 and 6 long. Any other option stays 0.
                            Case 0 'SHEATH (FULL LENGTH)
                                Select Case modStructures.udtStyle.SheathLenOption
                                    Case 5, 6 ' Extra long and xtra xtra long
                                        Nil = 3

                                    Case 3, 4 'Long and Midi
                                        Nil = 2

                                    Case 1, 2 'Short and Knee
                                        Nil = 1


                                End Select
                            Case 1, 2
                                ' For ULength 1 or 2 the skirt option is used instead. Its Case
                                ' Else makes every unlisted option, including 0 and 1, short. A
                                ' ULength other than 0, 1 or 2 returns 0.
                                Select Case modStructures.udtStyle.SkirtLenOption

                                    Case 2, 3
                                        Nil = 2

                                    Case 4, 5
                                        Nil = 3

                                    Case Else
                                        Nil = 1

                                End Select

                        End Select


                End Select

            Case 10 '  everything with underlining
                ' This garment type is always short, whatever the measurements.
                Nil = 1

            Case 6 'Differs due to king length on left'
                ' This garment type is always knee, whatever the measurements.
                Nil = 2

            Case Else

                ' Other garment types compare FinLength with the point halfway between KneeDepth
                ' and gdSideseam, since gdSideseam - (gdSideseam - KneeDepth) / 2 equals
                ' (gdSideseam + KneeDepth) / 2. Example: with KneeDepth 22 and gdSideseam 40 the
                ' midpoint is 31, so FinLength 35 gives 3, FinLength 31 or 25 gives 2, and
                ' FinLength 20 gives 1.
                If modStructures.udtSetting.FinLength > gdSideseam - ((gdSideseam - udtSetting.KneeDepth) / 2) Then
                    Nil = 3
                Else
                    ' The range is inclusive at both ends, so a length exactly at the knee depth
                    ' or exactly at the midpoint counts as knee. The / operator divides as Double,
                    ' so the midpoint can be a half value such as 30.5.
                    If modStructures.udtSetting.FinLength >= modStructures.udtSetting.KneeDepth And modStructures.udtSetting.FinLength <= gdSideseam - ((gdSideseam - udtSetting.KneeDepth) / 2) Then
                        Nil = 2
                    Else
                        Nil = 1
                    End If
                End If


        End Select

        ' The hemline and dart routines keep this result in iLength and branch on that stored
        ' copy, so they call this function only once each.
        Return Nil

    End Function


End Module
