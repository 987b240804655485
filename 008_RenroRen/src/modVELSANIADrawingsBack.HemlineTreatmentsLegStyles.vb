' Picks back-view symbols for hemline treatments and leotard leg cuts by mapping style codes and
' texts to symbol names, then places each one through PlaceBackDrawingSymbolBP at the module's
' shared insertion point dpP0. Both methods write the module-level SymbolName just before each
' placement, so the name passed is always the one set on the line above. The hemline routine
' branches on style text, then treatment, then sweep, then the length code that
' VELSANIAGetDrawingLength stores in the module field iLength, with waist fit read only for
' godets. The dress back drawing calls it only when HemlineTreatment is above 0, after the body
' and sleeves and before the box pleat, while its canvas is still hidden.
Partial Module modVELSANIADrawingsBack

    ''' <summary>
    ''' Places the back-view hemline symbol, or two symbols for godets, for the current style. A
    ''' treatment, sweep or fit code outside the cases below places nothing and raises no error.
    ''' </summary>
    Friend Sub VELSANIAGetHemlineTreatmentBackDrawing()
        ' The crop-top test comes first because crop tops use their own symbol set, which ignores
        ' sweep, waist fit and length.
        Select Case udtStyleText.UStyle
            ' Both style texts route to the same crop-top symbols.
            Case "Crop Top", "Cropped"
                ' This branch switches on the numeric treatment code, while the non-cropped branch
                ' below switches on the treatment text. The two must stay consistent with each
                ' other.
                Select Case udtStyle.HemlineTreatment
                    ' Codes 2 and 3 share the flounce symbol.
                    Case 2, 3
                        ' Every crop-top name ends in CropTop and carries no sweep or length word,
                        ' so each treatment code needs exactly one symbol here. For example, code
                        ' 3 places FlounceCropTop exactly as code 2 does.
                        SymbolName = "FlounceCropTop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' The cases are not in numeric order, but each code appears only once, so
                    ' reordering them changes nothing. Adding a code that is already listed would
                    ' leave the later case unreachable, because Select Case takes the first match.
                    Case 1
                        SymbolName = "RuffleCropTop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 6
                        ' Unlike the non-cropped godet cases, which place a godet body and then a
                        ' hem, the crop-top godet is a single symbol with no sweep, length or fit
                        ' variant.
                        SymbolName = "GodetCropTop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 7
                        ' The crop-top handkerchief is one symbol. The non-cropped handkerchief
                        ' set has a Long, Knee and Short variant for each of the three sweeps.
                        SymbolName = "HandkerchiefCropTop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 9
                        ' Code 9 is the highest code handled. Codes 0 and above 9 match nothing,
                        ' so no symbol is placed before the Exit Sub below.
                        SymbolName = "PleatsCropTop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        ' Points (code 5) and Scallops (code 4) each get one crop-top symbol,
                        ' against nine sweep and length variants each in the non-cropped branch.
                        SymbolName = "PointsCropTop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 8
                        SymbolName = "RibbingCropTop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ScallopsCropTop"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' Leaves before the length lookup, so iLength is never refreshed for crop tops.
                Exit Sub

            ' Only this branch reads the drawing length. It re-reads it even when called from the
            ' dress back drawing, which already set iLength at its start.
            Case Else
                ' For crop tops iLength is not read here and keeps whatever value an earlier call
                ' left in it.
                iLength = VELSANIAGetDrawingLength()
                ' Matched by exact text. A treatment name not listed here places no symbol.
                Select Case udtStyleText.HemlineTreatment
                    ' Ruffle is the only treatment whose symbol can depend on LStyle or
                    ' PeplumStyle. Every other treatment reads only sweep and length, plus waist
                    ' fit for godets.
                    Case "Ruffle"
                        ' A gathered lower style or gathered peplum takes priority over the sweep.
                        ' Sweep is ignored and the gathered ruffle is chosen by length alone.
                        If udtStyleText.LStyle = "Gathered" Or udtStyleText.PeplumStyle = "Gathered" Then
                            ' Worked case: LStyle "Gathered", HemlineSweep 2 and iLength 3 give
                            ' StraightGatheredRuffleLong, not FlaredRuffleLong, because this
                            ' branch never reads the sweep.
                            Select Case iLength
                                Case 3
                                    SymbolName = "StraightGatheredRuffleLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightGatheredRuffleKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Any length code other than 2 or 3, for example 0 or 1, lands
                                ' here and gets the short gathered ruffle.
                                Case Else
                                    SymbolName = "StraightGatheredRuffleShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            ' Sweep codes map 1 to Straight, 2 to Flared and 3 to Tapered, in
                            ' every treatment below. Any other sweep value places nothing.
                            Select Case udtStyle.HemlineSweep
                                ' Worked case: HemlineSweep 1 with iLength 2 places
                                ' StraightRuffleKnee. With iLength 1 it places
                                ' StraightRuffleShort.
                                Case 1
                                    ' Inside each sweep the length picks the variant: 3 gives
                                    ' Long, 2 gives Knee, anything else gives Short.
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "StraightRuffleLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        ' Knee is length code 2 in every table in this method, and
                                        ' Long is code 3. A change to the codes returned by
                                        ' VELSANIAGetDrawingLength would have to be mirrored in
                                        ' each table.
                                        Case 2
                                            SymbolName = "StraightRuffleKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "StraightRuffleShort"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Flared ruffles follow the same length rule. For example, sweep 2
                                ' with iLength 3 gives FlaredRuffleLong.
                                Case 2
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "FlaredRuffleLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "FlaredRuffleKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FlaredRuffleShort"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Tapered is the last sweep handled. A sweep of 0 or 4 matches
                                ' none of these cases and leaves the ruffle undrawn without any
                                ' error.
                                Case 3
                                    Select Case iLength
                                        Case 3
                                            SymbolName = "TaperedRuffleLong"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case 2
                                            SymbolName = "TaperedRuffleKnee"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "TaperedRuffleShort"
                                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        End If

                    ' With no gathered test here, a gathered lower style that has a flounce still
                    ' picks its symbol by sweep. For example, sweep 3 and iLength 2 give
                    ' TaperedFlounceKnee.
                    Case "Flounce"
                        ' Same sweep and length mapping as the non-gathered ruffle, with no
                        ' gathered override.
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightFlounceLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "StraightFlounceKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightFlounceShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredFlounceLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "FlaredFlounceKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredFlounceShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedFlounceLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "TaperedFlounceKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedFlounceShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' These symbol names end in Back, unlike the other treatments. Any renamed
                    ' symbol has to keep that suffix to match.
                    Case "Graduated"
                        ' Apart from the Back suffix, the sweep and length mapping matches the
                        ' flounce table, so sweep 2 and iLength 1 give FlaredGraduatedShortBack.
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightGraduatedLongBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "StraightGraduatedKneeBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightGraduatedShortBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredGraduatedLongBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "FlaredGraduatedKneeBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredGraduatedShortBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedGraduatedLongBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "TaperedGraduatedKneeBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedGraduatedShortBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Scallop names are the sweep word, then Scallops, then the length word. For
                    ' example, sweep 1 and iLength 3 give StraightScallopsLong.
                    Case "Scallops"
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightScallopsLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "StraightScallopsKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightScallopsShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredScallopsLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "FlaredScallopsKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredScallopsShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedScallopsLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "TaperedScallopsKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedScallopsShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Points uses the same nine-way table. With sweep 2 and iLength 0, the Else
                    ' branch gives FlaredPointsShort.
                    Case "Points"
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightPointsLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "StraightPointsKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightPointsShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredPointsLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "FlaredPointsKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredPointsShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedPointsLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "TaperedPointsKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedPointsShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Every godet case places two symbols, the godet body first and then the hem
                    ' line matching the same sweep and length.
                    Case "Godets"
                        ' Godets are the only treatment where WaistFit can change the result. For
                        ' the straight and tapered sweeps it matters only at short lengths, while
                        ' for the flared sweep it gates every length.
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                Select Case iLength
                                    Case 3
                                        ' Long and knee godets use one symbol whatever the waist
                                        ' fit.
                                        SymbolName = "GodetStraightLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightLongHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' Knee straight godets take no fit variant, so WaistFit 1, 2
                                    ' and 3 all give GodetStraightKnee followed by
                                    ' StraightKneeHem.
                                    Case 2
                                        SymbolName = "GodetStraightKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKneeHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' Only the short straight godet varies with waist fit: 1
                                        ' gives Fitted, 2 SemiFitted, 3 UnFitted. A fit code
                                        ' outside 1 to 3 skips the godet body, but the hem below
                                        ' is still placed.
                                        Select Case udtStyle.WaistFit
                                            ' Worked case: sweep 1, iLength 1 and WaistFit 2 place
                                            ' GodetStraightSemiFittedShort and then
                                            ' StraightShortHem. WaistFit 5 places only
                                            ' StraightShortHem.
                                            Case 1
                                                SymbolName = "GodetStraightFittedShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "GodetStraightSemiFittedShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            ' Fit 3 is spelled UnFitted, with a capital F, which
                                            ' is the same spelling used in the flared and tapered
                                            ' godet names.
                                            Case 3
                                                SymbolName = "GodetStraightUnFittedShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                        ' Placed for every short straight godet, after the
                                        ' fit-specific body.
                                        SymbolName = "StraightShortHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                ' Flared godets switch on waist fit first and on length second,
                                ' the reverse of the straight and tapered cases. A fit code
                                ' outside 1 to 3 therefore places neither the godet nor the hem.
                                Select Case udtStyle.WaistFit
                                    ' Worked case: sweep 2, WaistFit 4 and iLength 3 place nothing
                                    ' at all. Sweep 1 with the same fit and length still gives
                                    ' GodetStraightLong and StraightLongHem.
                                    Case 1
                                        ' For all three fits the long and knee symbols are
                                        ' identical. Only the short godet name changes with fit.
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "GodetFlaredLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLongHem"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "GodetFlaredKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredKneeHem"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                ' Only the short flared godet takes a fit-specific
                                                ' name. Its hem stays FlaredShortHem for all three
                                                ' fits.
                                                SymbolName = "GodetFlaredFittedShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredShortHem"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' The long and knee pairs here repeat the fitted case exactly,
                                    ' so a change to either pair must be made in all three fit
                                    ' cases.
                                    Case 2
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "GodetFlaredLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLongHem"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "GodetFlaredKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredKneeHem"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "GodetFlaredSemiFittedShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredShortHem"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' With WaistFit 3 only the short godet name changes, to
                                    ' GodetFlaredUnFittedShort, and the hem is still
                                    ' FlaredShortHem.
                                    Case 3
                                        Select Case iLength
                                            Case 3
                                                SymbolName = "GodetFlaredLong"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLongHem"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "GodetFlaredKnee"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredKneeHem"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "GodetFlaredUnFittedShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredShortHem"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select
                            ' Tapered godets mirror the straight set, checking length first and
                            ' waist fit only for short lengths. For example, sweep 3 with iLength
                            ' 2 places GodetTaperedKnee and then TaperedKneeHem, whatever the fit.
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "GodetTaperedLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLongHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetTaperedKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedKneeHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' Same rule as the straight short godet. An unmatched fit
                                        ' code skips the body but the tapered short hem is still
                                        ' placed.
                                        Select Case udtStyle.WaistFit
                                            ' Worked case: iLength 1 with WaistFit 3 gives
                                            ' GodetTaperedUnFittedShort, followed by
                                            ' TaperedShortHem.
                                            Case 1
                                                SymbolName = "GodetTaperedFittedShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 2
                                                SymbolName = "GodetTaperedSemiFittedShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case 3
                                                SymbolName = "GodetTaperedUnFittedShort"
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                        SymbolName = "TaperedShortHem"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select


                    Case "Handkerchief"
                        ' Handkerchief symbols use the Hand abbreviation in their names.
                        Select Case udtStyle.HemlineSweep
                            ' Handkerchief has no gathered override and places one symbol per
                            ' case. For example, sweep 3 with iLength 3 gives TaperedHandLong.
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "StraightHandLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "StraightHandKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightHandShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "FlaredHandLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "FlaredHandKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredHandShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "TaperedHandLong"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "TaperedHandKnee"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedHandShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Ribbing keeps the common sweep mapping and places a single symbol per case,
                    ' with no hem or fit variant.
                    Case "Ribbing"
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                ' The If chain gives the same length mapping as the Select Case
                                ' used by the other treatments: 3 gives Long, 2 gives Knee, else
                                ' Short.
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
                            Case 2
                                If iLength = 3 Then
                                    SymbolName = "FlaredRibbingLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = 2 Then
                                    SymbolName = "FlaredRibbingKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "FlaredRibbingShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            ' Worked case: sweep 3 with iLength 2 places TaperedRibbingKnee, and
                            ' with iLength 1 it places TaperedRibbingShort.
                            Case 3
                                If iLength = 3 Then
                                    SymbolName = "TaperedRibbingLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = 2 Then
                                    SymbolName = "TaperedRibbingKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "TaperedRibbingShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select

                    ' This Pleats treatment is matched on the treatment text, apart from the
                    ' Pleated lower style that the dress back drawing tests when it chooses a hem
                    ' shape. One garment can therefore receive both drawings.
                    Case "Pleats"
                        Select Case udtStyle.HemlineSweep
                            Case 1
                                ' Same If-based length mapping as the ribbing cases.
                                If iLength = 3 Then
                                    SymbolName = "StraightPleatsLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = 2 Then
                                    SymbolName = "StraightPleatsKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "StraightPleatsShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case 2
                                If iLength = 3 Then
                                    SymbolName = "FlaredPleatsLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = 2 Then
                                    SymbolName = "FlaredPleatsKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "FlaredPleatsShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            ' Worked case: sweep 3 with iLength 5 fails both the 3 and 2 tests and
                            ' falls through to TaperedPleatsShort.
                            Case 3
                                If iLength = 3 Then
                                    SymbolName = "TaperedPleatsLong"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = 2 Then
                                    SymbolName = "TaperedPleatsKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "TaperedPleatsShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select

                End Select
        End Select

    End Sub
    ''' <summary>
    ''' Places the back-view leotard leg-cut symbol. The BDarts value decides between the princess
    ''' and plain symbol sets, and LeotardLegStyle picks the cut within the set.
    ''' </summary>
    Friend Sub VELSANIAGetLeotardLegStyleBackDrawing()
        ' A BDarts value of 2 selects the princess-seamed symbols. Every other value, including 0,
        ' uses the plain set.
        Select Case udtStyle.BDarts
            ' Only the exact value 2 selects the princess set. For example, BDarts 1 or 3 uses the
            ' plain cuts below.
            Case 2
                ' Leg styles map 1 to Hip, 2 to HighHip, 3 to High and 4 to Thigh. Any other value
                ' places nothing.
                Select Case udtStyle.LeotardLegStyle
                    ' Worked case: BDarts 2 with LeotardLegStyle 3 places PrincessHighCut.
                    Case 1
                        SymbolName = "PrincessHipCut"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PrincessHighHipCut"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PrincessHighCut"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PrincessThighCut"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The plain set has a fifth cut that the princess set lacks. With BDarts 2 and leg
            ' style 5, no leg symbol is placed.
            Case Else
                ' Worked case: BDarts 0 with LeotardLegStyle 2 places HighHipCut. A leg style of 0
                ' or 6 places nothing.
                Select Case udtStyle.LeotardLegStyle
                    Case 1
                        SymbolName = "HipCut"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "HighHipCut"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Plain cuts use the princess names without the Princess prefix, so leg style
                    ' 3 gives HighCut here and PrincessHighCut under BDarts 2.
                    Case 3
                        SymbolName = "HighCut"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ThighCut"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Leg style 5 is reached only when BDarts is not 2. Its symbol name does not
                    ' follow the Cut naming of the other four leg styles.
                    Case 5
                        SymbolName = "LittleBoyBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select
    End Sub
End Module
