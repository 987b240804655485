' Picks the hemline drawings for the current garment and places them at the point dpP0.
' GetHemlineTreatment first splits cropped styles from all others. It then works through nested
' Select Case and If blocks over the style text, the style enums and the drawing length until it
' reaches one or two symbol-name literals. It passes each name in turn to PlaceDrawingSymbolBP
' through SymbolName. Nothing is returned: the effects are the placements and the values left in
' SymbolName and iLength. The routine reads dpP0 but never assigns it, so the caller must set it
' before the call.
Partial Module modDrawings


    ''' <summary>
    ''' Places the hemline drawing (or drawings) for the current style at dpP0. Cropped styles pick
    ''' a drawing from the hem treatment alone. All other styles pick by treatment, then sweep, then
    ''' length, and for godets also by waist fit. A combination that matches no case places nothing
    ''' and leaves SymbolName holding whatever it held before.
    ''' </summary>
    Friend Sub GetHemlineTreatment()
        ' Matching is on the exact style string, and the first listed match wins. Under Visual
        ' Basic's default Option Compare Binary the test is case-sensitive, so "crop top" in lower
        ' case would fall to Case Else and be drawn as a full-length style. Example: UStyle "Box"
        ' with udtStyle.HemlineTreatment set to eScallops places ScallopsCropTop.
        Select Case udtStyleText.UStyle
            ' These three style strings all share the crop-top drawings. Length and sweep are not
            ' consulted, and GetDrawingLength is not called for them. Hem treatments not listed
            ' below place nothing.
            Case "Crop Top", "Cropped", "Box"
                ' This branch reads the treatment from the enum udtStyle.HemlineTreatment. The
                ' non-crop branch below reads the string udtStyleText.HemlineTreatment instead.
                ' Both fields must agree, or cropped and non-cropped styles with the same
                ' treatment can draw differently.
                Select Case udtStyle.HemlineTreatment
                    ' Each crop-top name is the treatment word followed by "CropTop". Adding a
                    ' treatment for every style needs two edits: an enum case in this switch and a
                    ' matching string case in the non-crop switch.
                    Case eHemlineTreatment.eFlounce
                        SymbolName = "FlounceCropTop"
                        ' Crop drawings are placed at dpP0, the same point used by every
                        ' full-length drawing, so cropped and non-cropped hemlines share one
                        ' anchor.
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' A cropped ruffle does not read LStyle or PeplumStyle. Gathered and plain
                    ' ruffles therefore share this one drawing, while the non-crop ruffle branch
                    ' splits them into separate gathered and plain names.
                    Case eHemlineTreatment.eRuffle
                        SymbolName = "RuffleCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Sweep is not read for crop tops. A straight, flared or tapered crop top with
                    ' the graduated treatment places the same GraduatedCropTop drawing.
                    Case eHemlineTreatment.eGraduated
                        SymbolName = "GraduatedCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' A cropped godet places only this one symbol. WaistFit is not read and no hem
                    ' drawing follows, whereas every matched non-crop godet path also places a
                    ' separate hem drawing.
                    Case eHemlineTreatment.eGodet
                        SymbolName = "GodetCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case eHemlineTreatment.eHandkerchief
                        SymbolName = "HandkerchiefCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case eHemlineTreatment.ePleats
                        SymbolName = "PleatsCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Points, scallops, pleats, ribbing and handkerchief each have a single crop
                    ' drawing here. In the non-crop branch, the same treatments have one drawing
                    ' for each of the nine sweep and length combinations.
                    Case eHemlineTreatment.ePoints
                        SymbolName = "PointsCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case eHemlineTreatment.eRibbing
                        SymbolName = "RibbingCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Case eHemlineTreatment.eScallops
                        SymbolName = "ScallopsCropTop"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Any UStyle that is not one of the three crop strings lands here, including a
            ' misspelled crop style, so this is the path taken by every full-length garment.
            Case Else
                ' GetDrawingLength is called once and the result cached before branching, so every
                ' treatment below sees the same length value. In each length switch, only eLong
                ' and eKnee are tested explicitly; every other value, including any unexpected
                ' one, falls into the Short drawing.
                iLength = GetDrawingLength()
                ' Treatment text is matched as exact strings. Godets are matched as "Godets",
                ' plural, while the crop branch uses the enum member eGodet. A treatment string
                ' not listed here places no hemline drawing.
                Select Case udtStyleText.HemlineTreatment
                    ' Example: LStyle "Straight" with PeplumStyle "Gathered" counts as gathered,
                    ' and so does the reverse. With a flared sweep and iLength eKnee, the result
                    ' is FlaredGatheredRuffleKnee. Only when neither property reads "Gathered"
                    ' does the plain ruffle path run.
                    Case "Ruffle"
                        ' The style counts as gathered when either the lower style or the peplum
                        ' style is "Gathered". Because Or does not short-circuit, both properties
                        ' are always read.
                        If udtStyleText.LStyle = "Gathered" Or udtStyleText.PeplumStyle = "Gathered" Then
                            ' Gathered ruffles have drawings only for straight and flared sweeps.
                            ' A tapered sweep with gathering matches no case here, so no ruffle is
                            ' placed; the tapered ruffle drawings are used only on the
                            ' non-gathered path below.
                            Select Case udtStyle.HemlineSweep
                                ' Gathered names are sweep, then "Gathered", then "Ruffle", then
                                ' length. They differ from the plain ruffle names only by the
                                ' inserted word, so a new sweep needs entries in both halves.
                                Case eHemlineSweep.eStraight
                                    Select Case iLength
                                        Case eGarmentLengths.eLong
                                            SymbolName = "StraightGatheredRuffleLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case eGarmentLengths.eKnee
                                            SymbolName = "StraightGatheredRuffleKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        ' Any length that is not long or knee ends up here.
                                        Case Else
                                            SymbolName = "StraightGatheredRuffleShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Example: gathered, flared sweep, and an iLength that is neither
                                ' eLong nor eKnee place FlaredGatheredRuffleShort.
                                Case eHemlineSweep.eFlared
                                    Select Case iLength
                                        Case eGarmentLengths.eLong
                                            SymbolName = "FlaredGatheredRuffleLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case eGarmentLengths.eKnee
                                            SymbolName = "FlaredGatheredRuffleKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FlaredGatheredRuffleShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        Else
                            ' This path is reached when neither LStyle nor PeplumStyle equals
                            ' "Gathered", whatever other text they hold. All three sweeps are
                            ' listed, and each has a length fallback, so a plain ruffle on a
                            ' straight, flared or tapered sweep always places a drawing.
                            Select Case udtStyle.HemlineSweep
                                Case eHemlineSweep.eStraight
                                    Select Case iLength
                                        Case eGarmentLengths.eLong
                                            SymbolName = "StraightRuffleLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case eGarmentLengths.eKnee
                                            SymbolName = "StraightRuffleKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "StraightRuffleShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                Case eHemlineSweep.eFlared
                                    Select Case iLength
                                        Case eGarmentLengths.eLong
                                            SymbolName = "FlaredRuffleLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case eGarmentLengths.eKnee
                                            SymbolName = "FlaredRuffleKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "FlaredRuffleShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                                ' Example: a non-gathered ruffle with a tapered sweep and iLength
                                ' eLong places TaperedRuffleLong. The same inputs with PeplumStyle
                                ' "Gathered" reach the gathered switch and place nothing.
                                Case eHemlineSweep.eTapered
                                    Select Case iLength
                                        Case eGarmentLengths.eLong
                                            SymbolName = "TaperedRuffleLong"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case eGarmentLengths.eKnee
                                            SymbolName = "TaperedRuffleKnee"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        Case Else
                                            SymbolName = "TaperedRuffleShort"
                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    End Select
                            End Select
                        End If
                    ' From here through Handkerchief, each symbol name follows the pattern sweep +
                    ' treatment + length, with no waist-fit variant.
                    Case "Flounce"
                        ' Sweep values other than straight, flared or tapered match no case and
                        ' place nothing. The same holds for every sweep switch in this routine.
                        Select Case udtStyle.HemlineSweep
                            ' Example: a straight sweep with iLength eKnee places
                            ' StraightFlounceKnee. Because eLong and eKnee are the only lengths
                            ' tested, a garment whose drawing length is neither gets
                            ' StraightFlounceShort.
                            Case eHemlineSweep.eStraight
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "StraightFlounceLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "StraightFlounceKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightFlounceShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case eHemlineSweep.eFlared
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "FlaredFlounceLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "FlaredFlounceKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredFlounceShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' The tapered flounce drawings complete the set of nine flounce names,
                            ' three sweeps by three lengths, all placed at the same dpP0.
                            Case eHemlineSweep.eTapered
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "TaperedFlounceLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "TaperedFlounceKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedFlounceShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Graduated, scallops and points repeat the flounce layout exactly and differ
                    ' only in the treatment word inside each name. A change to how sweep or length
                    ' is chosen has to be copied into each of these blocks.
                    Case "Graduated"
                        Select Case udtStyle.HemlineSweep
                            Case eHemlineSweep.eStraight
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "StraightGraduatedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "StraightGraduatedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightGraduatedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Example: a flared graduated hem with iLength eLong places
                            ' FlaredGraduatedLong.
                            Case eHemlineSweep.eFlared
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "FlaredGraduatedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "FlaredGraduatedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredGraduatedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case eHemlineSweep.eTapered
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "TaperedGraduatedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "TaperedGraduatedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedGraduatedShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Example: a tapered sweep with iLength eKnee places TaperedScallopsKnee, and
                    ' a straight sweep at any other length places StraightScallopsShort.
                    Case "Scallops"
                        Select Case udtStyle.HemlineSweep
                            Case eHemlineSweep.eStraight
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "StraightScallopsLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "StraightScallopsKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightScallopsShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case eHemlineSweep.eFlared
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "FlaredScallopsLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "FlaredScallopsKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredScallopsShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case eHemlineSweep.eTapered
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "TaperedScallopsLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "TaperedScallopsKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedScallopsShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' The points names follow the same sweep + treatment + length order. For
                    ' example, a flared sweep at long length gives FlaredPointsLong.
                    Case "Points"
                        Select Case udtStyle.HemlineSweep
                            Case eHemlineSweep.eStraight
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "StraightPointsLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "StraightPointsKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightPointsShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case eHemlineSweep.eFlared
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "FlaredPointsLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "FlaredPointsKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredPointsShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case eHemlineSweep.eTapered
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "TaperedPointsLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "TaperedPointsKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedPointsShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Godets are the only treatment that places two symbols, both at dpP0: the
                    ' godet drawing first, then a plain hem drawing for the same sweep and length.
                    ' After this branch, SymbolName holds the hem symbol name, not the godet one.
                    Case "Godets"
                        ' Straight godets branch on length first and read WaistFit only for
                        ' lengths other than long and knee. A long or knee straight godet
                        ' therefore places the same pair of drawings for every fit.
                        Select Case udtStyle.HemlineSweep
                            Case eHemlineSweep.eStraight
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        ' The godet branch reverses the naming order: "Godet"
                                        ' comes first, then the sweep, then the length. The
                                        ' matching hem symbol is named sweep + length + "Hem".
                                        SymbolName = "GodetStraightLong"
                                        ' The two placements share dpP0 and differ only in the
                                        ' name set just before each. When a change adds a godet
                                        ' length, it must add both the godet name and its hem
                                        ' name.
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightLongHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "GodetStraightKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "StraightKneeHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' Only the short godet drawing depends on waist fit. If
                                        ' WaistFit is none of the three listed values, no godet
                                        ' drawing is placed here, but the hem drawing below still
                                        ' is.
                                        Select Case udtStyle.WaistFit
                                            ' Example: a straight sweep, a length that is neither
                                            ' long nor knee, and WaistFit eSemiFitted place
                                            ' GodetStraightSemiFittedShort and then
                                            ' StraightShortHem.
                                            Case eFitStyle.eFitted
                                                SymbolName = "GodetStraightFittedShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case eFitStyle.eSemiFitted
                                                SymbolName = "GodetStraightSemiFittedShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case eFitStyle.eUnFitted
                                                SymbolName = "GodetStraightUnFittedShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                        ' The short hem is placed after the fit selection and
                                        ' outside it, so it is drawn for every fit value.
                                        SymbolName = "StraightShortHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case eHemlineSweep.eFlared
                                ' Unlike straight and tapered godets, the flared case checks waist
                                ' fit before length. If WaistFit is none of the three listed
                                ' values, neither the godet drawing nor the hem drawing is placed.
                                ' Long and knee results are the same for all three fits; only the
                                ' short drawing differs by fit.
                                Select Case udtStyle.WaistFit
                                    ' Because the flared block tests fit before length, each fit
                                    ' repeats the long and knee cases. Renaming GodetFlaredLong,
                                    ' GodetFlaredKnee or their hem names needs the same edit in
                                    ' all three fit branches to keep them in step.
                                    Case eFitStyle.eFitted
                                        Select Case iLength
                                            Case eGarmentLengths.eLong
                                                ' The same long godet drawing is used for all three
                                                ' fits; only short drawings carry a fit suffix.
                                                SymbolName = "GodetFlaredLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLongHem"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case eGarmentLengths.eKnee
                                                SymbolName = "GodetFlaredKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredKneeHem"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                ' The short flared hem name is FlaredShortHem for
                                                ' every fit; only the godet half of the pair carries
                                                ' the fit word, here "Fitted".
                                                SymbolName = "GodetFlaredFittedShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredShortHem"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' Example: flared, semi-fitted, with iLength eKnee places
                                    ' GodetFlaredKnee and then FlaredKneeHem, the same pair as the
                                    ' fitted and unfitted branches give for that length.
                                    Case eFitStyle.eSemiFitted
                                        Select Case iLength
                                            Case eGarmentLengths.eLong
                                                SymbolName = "GodetFlaredLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLongHem"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case eGarmentLengths.eKnee
                                                SymbolName = "GodetFlaredKnee"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredKneeHem"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else
                                                SymbolName = "GodetFlaredSemiFittedShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredShortHem"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    ' Example: flared, unfitted, at a short length places
                                    ' GodetFlaredUnFittedShort and then FlaredShortHem.
                                    Case eFitStyle.eUnFitted
                                        Select Case iLength
                                            Case eGarmentLengths.eLong
                                                SymbolName = "GodetFlaredLong"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                SymbolName = "FlaredLongHem"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case eGarmentLengths.eKnee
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
                            ' Tapered godets mirror the straight ones: length is tested first, fit
                            ' is read only for the short length, and each length places a godet
                            ' name followed by a hem name ending in "Hem".
                            Case eHemlineSweep.eTapered
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "GodetTaperedLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedLongHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "GodetTaperedKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "TaperedKneeHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        ' Example: a tapered sweep at a short length with WaistFit
                                        ' eFitted places GodetTaperedFittedShort and then
                                        ' TaperedShortHem.
                                        Select Case udtStyle.WaistFit
                                            Case eFitStyle.eFitted
                                                SymbolName = "GodetTaperedFittedShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case eFitStyle.eSemiFitted
                                                SymbolName = "GodetTaperedSemiFittedShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                            Case eFitStyle.eUnFitted
                                                SymbolName = "GodetTaperedUnFittedShort"
                                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                        ' Same as the straight case: the short hem is placed
                                        ' whatever the waist fit, even when no godet drawing
                                        ' matched.
                                        SymbolName = "TaperedShortHem"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Handkerchief symbol names use the shortened "Hand" form, for example
                    ' "StraightHandLong". The crop branch spells it out as "HandkerchiefCropTop",
                    ' so new names must follow the pattern of their own branch.
                    Case "Handkerchief"
                        ' Example: a flared handkerchief hem with iLength eLong places
                        ' FlaredHandLong, and a straight one at any length other than long or knee
                        ' places StraightHandShort.
                        Select Case udtStyle.HemlineSweep
                            Case eHemlineSweep.eStraight
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "StraightHandLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "StraightHandKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "StraightHandShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            Case eHemlineSweep.eFlared
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "FlaredHandLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "FlaredHandKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "FlaredHandShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' The tapered handkerchief names complete the nine Hand drawings, with
                            ' the same three-way length split as the other non-godet treatments.
                            Case eHemlineSweep.eTapered
                                Select Case iLength
                                    Case eGarmentLengths.eLong
                                        SymbolName = "TaperedHandLong"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case eGarmentLengths.eKnee
                                        SymbolName = "TaperedHandKnee"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "TaperedHandShort"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                    ' Written as If/ElseIf rather than Select Case, but the mapping is the same as
                    ' the other treatments: long, knee, and everything else as short.
                    Case "Ribbing"
                        ' Example: a straight sweep with iLength eKnee fails the eLong test,
                        ' passes the eKnee test and places StraightRibbingKnee.
                        Select Case udtStyle.HemlineSweep
                            Case eHemlineSweep.eStraight
                                If iLength = eGarmentLengths.eLong Then
                                    SymbolName = "StraightRibbingLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = eGarmentLengths.eKnee Then
                                    SymbolName = "StraightRibbingKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "StraightRibbingShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case eHemlineSweep.eFlared
                                If iLength = eGarmentLengths.eLong Then
                                    SymbolName = "FlaredRibbingLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = eGarmentLengths.eKnee Then
                                    SymbolName = "FlaredRibbingKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "FlaredRibbingShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            ' Example: a tapered ribbing hem whose length is neither eLong nor
                            ' eKnee reaches the Else and places TaperedRibbingShort.
                            Case eHemlineSweep.eTapered
                                If iLength = eGarmentLengths.eLong Then
                                    SymbolName = "TaperedRibbingLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = eGarmentLengths.eKnee Then
                                    SymbolName = "TaperedRibbingKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "TaperedRibbingShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                    ' Same shape as the ribbing branch. The symbol name is built from sweep, then
                    ' treatment, then length.
                    Case "Pleats"
                        ' Pleats is the last treatment tested. Any other treatment text ends the
                        ' routine without a placement, but iLength has already been overwritten by
                        ' GetDrawingLength and keeps that value afterwards.
                        Select Case udtStyle.HemlineSweep
                            Case eHemlineSweep.eStraight
                                If iLength = eGarmentLengths.eLong Then
                                    SymbolName = "StraightPleatsLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = eGarmentLengths.eKnee Then
                                    SymbolName = "StraightPleatsKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "StraightPleatsShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            Case eHemlineSweep.eFlared
                                If iLength = eGarmentLengths.eLong Then
                                    SymbolName = "FlaredPleatsLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = eGarmentLengths.eKnee Then
                                    SymbolName = "FlaredPleatsKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "FlaredPleatsShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                            ' Example: tapered pleats with iLength eLong place TaperedPleatsLong,
                            ' and the same sweep at any other length except knee places
                            ' TaperedPleatsShort.
                            Case eHemlineSweep.eTapered
                                If iLength = eGarmentLengths.eLong Then
                                    SymbolName = "TaperedPleatsLong"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ElseIf iLength = eGarmentLengths.eKnee Then
                                    SymbolName = "TaperedPleatsKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Else
                                    SymbolName = "TaperedPleatsShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                End If
                        End Select
                End Select
        End Select

    End Sub

End Module
