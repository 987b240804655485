' Chooses hemline drawing symbols for the current style from the style records in modStructures
' and places each one at the point held in dpP0. The upper style text is checked first: a crop
' value picks one crop-top symbol from the numeric treatment code and leaves the procedure right
' away. Any other style reads its drawing length from VELSANIAGetDrawingLength into iLength. It
' then narrows the choice by treatment text, numeric hem sweep and length, and reads the waist fit
' only for some godets. Each leaf writes a name into SymbolName and hands it with dpP0 to
' PlaceDrawingSymbolBP. SymbolName, iLength and dpP0 are declared outside this procedure, so they
' are state it shares with the rest of the module.
Imports CADEngine5_NET
Imports System.Drawing.Drawing2D
Imports System.Windows.Forms
Imports DevExpress.XtraEditors
Imports System.Math
Imports System.Drawing.Printing
Imports DevExpress.XtraRichEdit.Layout

Partial Module modVELSANIADrawings

    ''' <summary>
    ''' Places the hemline drawing for the current style. Cropped styles pick one crop-top symbol
    ''' from the numeric treatment code. All other styles pick a symbol from the treatment name, the
    ''' hem sweep, the drawing length and, for some godets, the waist fit. Every symbol is placed at
    ''' dpP0, and any combination the branches do not list places nothing.
    ''' </summary>
    Friend Sub VELSANIAGetHemlineTreatment()

        ' Cropped styles are handled here, before the drawing length is read. Only these three
        ' UStyle texts take this path, and the match must be exact.
        Select Case modStructures.udtStyleText.UStyle
            ' Only the upper style text UStyle is matched here, so a crop value there overrides
            ' whatever LStyle, PeplumStyle or the treatment text say. For example, UStyle "Box"
            ' with a numeric HemlineTreatment of 4 places ScallopsCropTop and leaves the procedure
            ' without calling VELSANIAGetDrawingLength.
            Case "Crop Top", "Cropped", "Box"
                ' The crop branch reads the numeric HemlineTreatment, while the rest of the method
                ' reads the text field of the same name. By the symbol names, 1 to 9 map to
                ' Ruffle, Flounce, Graduated, Scallops, Points, Godet, Handkerchief, Ribbing and
                ' Pleats. Any other number places no symbol.
                Select Case modStructures.udtStyle.HemlineTreatment
                    ' The cases are not in numeric order, but each value appears once, so their
                    ' order never changes the symbol picked and a new code can be added anywhere
                    ' in the list. Each crop name is just the treatment word followed by CropTop,
                    ' because this branch never reads HemlineSweep, WaistFit or a drawing length.
                    Case 2
                        SymbolName = "FlounceCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 1
                        SymbolName = "RuffleCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "GraduatedCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Code 6 places the single GodetCropTop symbol. Unlike the godet cases further
                    ' down, no separate hem line follows it.
                    Case 6
                        SymbolName = "GodetCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 7
                        SymbolName = "HandkerchiefCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 9
                        SymbolName = "PleatsCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 5
                        SymbolName = "PointsCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case 8
                        SymbolName = "RibbingCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Code 4 is the last case listed. A code such as 0 or 10 leaves this Select
                    ' without an assignment, so SymbolName keeps whatever value it held before the
                    ' call.
                    Case 4
                        SymbolName = "ScallopsCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
                ' This exit runs even when no crop symbol was placed, so a cropped style never
                ' reaches the length-based symbols below.
                Exit Sub
        End Select

        ' The branches below treat 3 as long and 2 as knee length. Every other value, including 0,
        ' 1 or a negative number, gets the short symbol. For example, a drawing length of 1 places
        ' StraightRuffleShort for a straight ruffle.
        iLength = VELSANIAGetDrawingLength()

        ' The comparison is on the treatment text, not the numeric code used for cropped styles. A
        ' text that matches none of the nine names places nothing.
        Select Case modStructures.udtStyleText.HemlineTreatment
            ' Ruffle is the only treatment that reads LStyle or PeplumStyle. Every other treatment
            ' ignores both texts, so a gathered lower style with any other treatment takes the
            ' ordinary sweep-and-length path.
            Case "Ruffle"
                ' A gathered lower style or a gathered peplum selects the gathered ruffle whatever
                ' the hem sweep is. Only the length then varies. Both conditions are always
                ' evaluated because Or does not short-circuit.
                If modStructures.udtStyleText.LStyle = "Gathered" Or modStructures.udtStyleText.PeplumStyle = "Gathered" Then
                    ' The gathered ruffle uses the same length rule as the other treatments, so a
                    ' length outside 2 and 3 gives StraightGatheredRuffleShort.
                    Select Case iLength
                        ' Example: LStyle "Gathered", any HemlineSweep including 0, and iLength 2
                        ' give StraightGatheredRuffleKnee. Only Straight gathered symbols exist,
                        ' so a flared or tapered sweep with a gathered style still draws the
                        ' straight gathered ruffle.
                        Case 3
                            SymbolName = "StraightGatheredRuffleLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "StraightGatheredRuffleKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Because this Select has a Case Else, the gathered path places exactly
                        ' one symbol for any iLength, unlike the sweep paths below, which can
                        ' place none.
                        Case Else
                            SymbolName = "StraightGatheredRuffleShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Else
                    ' HemlineSweep 1, 2 and 3 give the Straight, Flared and Tapered symbol
                    ' families. Any other value places no ruffle, and the same rule holds for
                    ' every treatment below.
                    Select Case modStructures.udtStyle.HemlineSweep
                        ' Sweep 1 is the Straight family. Each name is built as sweep word,
                        ' treatment word, then Long, Knee or Short, and new entries should follow
                        ' the same pattern so the families stay parallel.
                        Case 1
                            Select Case iLength
                                Case 3
                                    SymbolName = "StraightRuffleLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightRuffleKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightRuffleShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Example: HemlineSweep 2 with iLength 3 places FlaredRuffleLong. With
                        ' iLength 0 it falls to Case Else and places FlaredRuffleShort.
                        Case 2
                            Select Case iLength
                                Case 3
                                    SymbolName = "FlaredRuffleLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "FlaredRuffleKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FlaredRuffleShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Sweep 3, the Tapered family, is the last listed. A HemlineSweep of 4 or
                        ' more ends the Ruffle case with nothing placed and SymbolName unchanged.
                        Case 3
                            Select Case iLength
                                Case 3
                                    SymbolName = "TaperedRuffleLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "TaperedRuffleKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "TaperedRuffleShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If
            ' Flounce has no gathered case, so only the sweep and length decide the symbol.
            Case "Flounce"
                ' Flounce, Graduated, Scallops, Points and Handkerchief share one shape:
                ' HemlineSweep first, then iLength, one symbol per leaf. A change to the length
                ' rule must therefore be repeated in each of these blocks.
                Select Case modStructures.udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightFlounceLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightFlounceKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightFlounceShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Example: HemlineSweep 2 and iLength 2 give FlaredFlounceKnee.
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredFlounceLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredFlounceKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredFlounceShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    ' Example: HemlineSweep 3 with iLength 3 places TaperedFlounceLong. Any other
                    ' length gives TaperedFlounceShort unless it is 2.
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedFlounceLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedFlounceKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedFlounceShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Graduated mirrors Flounce exactly, with Graduated in place of Flounce in each of the
            ' nine names.
            Case "Graduated"
                Select Case modStructures.udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightGraduatedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightGraduatedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightGraduatedShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Example: HemlineSweep 2 with iLength 1 places FlaredGraduatedShort, since 1
                    ' is neither 3 nor 2.
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredGraduatedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredGraduatedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredGraduatedShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedGraduatedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedGraduatedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedGraduatedShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Scallops uses the plural treatment word in every symbol name, the same spelling as
            ' the treatment text.
            Case "Scallops"
                Select Case modStructures.udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightScallopsLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightScallopsKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightScallopsShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Example: HemlineSweep 2 with iLength 3 places FlaredScallopsLong.
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredScallopsLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredScallopsKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredScallopsShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedScallopsLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedScallopsKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedScallopsShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Points follows the same nine-name grid. For example, HemlineSweep 3 with iLength 5
            ' places TaperedPointsShort, since 5 is neither 3 nor 2.
            Case "Points"
                Select Case modStructures.udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightPointsLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightPointsKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightPointsShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredPointsLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredPointsKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredPointsShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedPointsLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedPointsKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedPointsShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Godets are the only treatment that places two symbols per case. The godet drawing
            ' goes first, then a plain hem line that matches the sweep and length, and both go at
            ' the same dpP0.
            Case "Godets"
                ' Godet names put Godet first and the sweep second. The paired hem names leave out
                ' the treatment and end in Hem, such as StraightLongHem. Flared hems are the same
                ' for all three waist fits.
                Select Case modStructures.udtStyle.HemlineSweep
                    ' Straight godets read WaistFit only in the short case. The long and knee
                    ' cases place their godet and hem whatever WaistFit holds.
                    Case 1
                        Select Case iLength
                            Case 3
                                SymbolName = "GodetStraightLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' Example: iLength 2 places GodetStraightKnee and then
                            ' StraightKneeHem, and WaistFit is never read on this path.
                            Case 2
                                SymbolName = "GodetStraightKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "StraightKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' Here the length is chosen first and the waist fit only picks the
                                ' short godet variant. A WaistFit outside 1 to 3 places no godet,
                                ' but the straight short hem below is still placed.
                                Select Case modStructures.udtStyle.WaistFit
                                    ' Example: iLength 1 and WaistFit 1 place
                                    ' GodetStraightFittedShort and then StraightShortHem, two
                                    ' placements in all. WaistFit 4 with the same length leaves
                                    ' only StraightShortHem.
                                    Case 1
                                        SymbolName = "GodetStraightFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetStraightSemiFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "GodetStraightUnFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' This hem line is outside the waist-fit selection, so every short
                                ' straight godet gets it, even when no godet symbol was placed.
                                SymbolName = "StraightShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Example: HemlineSweep 2, WaistFit 0 and iLength 3 place nothing. The same
                    ' values with HemlineSweep 1 place GodetStraightLong and StraightLongHem, so
                    ' the nesting order decides whether an unlisted fit blocks the long and knee
                    ' drawings.
                    Case 2
                        ' For flared godets the waist fit is chosen before the length, so a
                        ' WaistFit outside 1 to 3 places neither the godet nor its hem line. The
                        ' long and knee results are the same for all three fits; only the short
                        ' godet differs by fit.
                        Select Case modStructures.udtStyle.WaistFit
                            Case 1
                                Select Case iLength
                                    Case 3
                                        SymbolName = "GodetFlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetFlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' Among the flared godets only the short drawing names a
                                        ' fit, and FlaredShortHem follows it for all three fits.
                                        SymbolName = "GodetFlaredFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' The long and knee leaves here are copies of those under WaistFit 1.
                            ' A change to GodetFlaredLong, GodetFlaredKnee or their hems has to be
                            ' made in all three WaistFit cases to keep the fits consistent.
                            Case 2
                                Select Case iLength
                                    Case 3
                                        SymbolName = "GodetFlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetFlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' Example: WaistFit 2 with iLength 1 places
                                        ' GodetFlaredSemiFittedShort and then FlaredShortHem.
                                        SymbolName = "GodetFlaredSemiFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' WaistFit 3 is the last fit listed. A fit added here needs its own
                            ' short godet name and a further copy of the long and knee leaves.
                            Case 3
                                Select Case iLength
                                    Case 3
                                        SymbolName = "GodetFlaredLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredLongHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetFlaredKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredKneeHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "GodetFlaredUnFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "FlaredShortHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Tapered godets mirror the straight block: length first, WaistFit only for
                    ' the short length, with Tapered in both the godet and the hem names.
                    Case 3
                        Select Case iLength
                            Case 3
                                ' Example: iLength 3 places GodetTaperedLong and then
                                ' TaperedLongHem without reading WaistFit.
                                SymbolName = "GodetTaperedLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedLongHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "GodetTaperedKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                SymbolName = "TaperedKneeHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                ' Same rule as the short straight case: the fit picks the godet
                                ' variant, and a WaistFit outside 1 to 3 skips only the godet.
                                Select Case modStructures.udtStyle.WaistFit
                                    ' Example: iLength 0 with WaistFit 3 places
                                    ' GodetTaperedUnFittedShort, and then the TaperedShortHem
                                    ' below.
                                    Case 1
                                        SymbolName = "GodetTaperedFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "GodetTaperedSemiFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "GodetTaperedUnFittedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' Outside the waist-fit selection, so it is placed for every short
                                ' tapered godet.
                                SymbolName = "TaperedShortHem"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' The handkerchief symbols use the short form "Hand" in their names, so new entries
            ' must follow that spelling rather than the treatment text.
            Case "Handkerchief"
                ' Example: HemlineSweep 1 and iLength 2 place StraightHandKnee. The sweep word
                ' still leads each name, as in the other treatments.
                Select Case modStructures.udtStyle.HemlineSweep
                    Case 1
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightHandLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StraightHandKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "StraightHandShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' The flared handkerchief names are FlaredHandLong, FlaredHandKnee and
                    ' FlaredHandShort, chosen by the same 3, 2 and other length rule.
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredHandLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlaredHandKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "FlaredHandShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "TaperedHandLong"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TaperedHandKnee"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "TaperedHandShort"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Ribbing and Pleats use If blocks instead of Select Case but follow the same length
            ' rule: 3 is long, 2 is knee and anything else is short.
            Case "Ribbing"
                ' Only the sweep is a Select Case here. An unlisted HemlineSweep skips the If
                ' chains entirely, so the Else inside them does not catch it and nothing is
                ' placed.
                Select Case modStructures.udtStyle.HemlineSweep
                    Case 1
                        ' The two tests cannot both be true, so their order does not affect the
                        ' result. Any iLength other than 3 or 2 reaches the Else.
                        If iLength = 3 Then
                            SymbolName = "StraightRibbingLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "StraightRibbingKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "StraightRibbingShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' Example: HemlineSweep 2 and iLength 3 place FlaredRibbingLong, while iLength
                    ' 4 places FlaredRibbingShort.
                    Case 2
                        If iLength = 3 Then
                            SymbolName = "FlaredRibbingLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "FlaredRibbingKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FlaredRibbingShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    Case 3
                        If iLength = 3 Then
                            SymbolName = "TaperedRibbingLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "TaperedRibbingKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "TaperedRibbingShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
            ' Pleats repeats the Ribbing layout with Pleats in each name. For example,
            ' HemlineSweep 3 and iLength 2 place TaperedPleatsKnee.
            Case "Pleats"
                Select Case modStructures.udtStyle.HemlineSweep
                    Case 1
                        If iLength = 3 Then
                            SymbolName = "StraightPleatsLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "StraightPleatsKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "StraightPleatsShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' Example: HemlineSweep 2 with iLength 3 places FlaredPleatsLong. This is the
                    ' same leaf position as FlaredRibbingLong in the Ribbing block.
                    Case 2
                        If iLength = 3 Then
                            SymbolName = "FlaredPleatsLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "FlaredPleatsKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "FlaredPleatsShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                    ' Example: HemlineSweep 3 with iLength -1 fails both tests, reaches this
                    ' block's Else and places TaperedPleatsShort.
                    Case 3
                        If iLength = 3 Then
                            SymbolName = "TaperedPleatsLong"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ElseIf iLength = 2 Then
                            SymbolName = "TaperedPleatsKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            SymbolName = "TaperedPleatsShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select
        End Select
    End Sub

End Module
