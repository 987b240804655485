' Chooses back-view outline symbols for trouser hems, side seams and hem lines, and hands each
' chosen name to PlaceBackDrawingSymbolBP. The integer and text settings in udtStyle and
' udtStyleText are turned into symbol names through nested Select Case blocks, and values that
' match no Case place nothing. The trouser hem method places its symbols at a local, never-changed
' point. The side and hem methods use the shared dpP0 and the module-level SymbolName and iLength.
' Both of those methods refresh iLength from GetDrawingLength before they use it, so each gives
' the same length band whether or not the other has run.
Partial Module modDrawingsBack


    ''' <summary>
    ''' Places the back-view hem symbol for trousers. Choices go by style text, then
    ''' HemlineTreatment, then length, then leg style for capri and ankle lengths. None of the
    ''' Selects has a Case Else beyond those shown, so an unlisted combination places nothing and
    ''' raises no error.
    ''' </summary>
    Friend Sub GetPantsBackHemlineDrawing()
        ' Each placement below assigns this name just before its call, so the empty starting value
        ' never reaches PlaceBackDrawingSymbolBP. The variable only carries the name for that one
        ' call.
        Dim sSymbol As String = ""
        ' Never changed in this method, so every trouser hem symbol is placed at a default
        ' Point2d, not at dpP0.
        Dim pInsertPoint As New modStructures.Point2d

        ' Only the text "Sweat Pants" takes its own branch; every other style text goes to Case
        ' Else.
        Select Case udtStyleText.LStyle
            ' The whole style text must match; any other text, including an empty one or one with
            ' extra spaces, falls to the Case Else branch further down.
            Case "Sweat Pants"
                ' For sweat pants only treatments 8 and 2 have dedicated symbols. Every other
                ' treatment falls back to the plain hem by PantLenOption.
                Select Case udtStyle.HemlineTreatment
                    ' For sweat pants, treatment 8 picks the SweatPants-prefixed ribbing names.
                    ' This set is separate from the plain Ribbing... names that the same treatment
                    ' picks for every other style text.
                    Case 8
                        ' This branch switches on udtStyle.PantLenOption. Any value outside 1 to 5
                        ' draws nothing.
                        Select Case udtStyle.PantLenOption
                            ' Each length from 1 to 5 maps to one symbol here, and PantLegStyle is
                            ' never read, so every leg style at a given length gets the same
                            ' sweat-pants ribbing.
                            Case 1
                                sSymbol = "SweatPantsRibbingShorts"
                                ' Parentheses around the argument pass a copy, so even a ByRef
                                ' parameter cannot change sSymbol.
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 2
                                sSymbol = "SweatPantsRibbingBermuda"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 3
                                sSymbol = "SweatPantsRibbingKnee"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            ' Example: style "Sweat Pants", HemlineTreatment 8, PantLenOption 4
                            ' places SweatPantsRibbingCapri, whatever PantLegStyle holds.
                            Case 4
                                sSymbol = "SweatPantsRibbingCapri"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 5
                                sSymbol = "SweatPantsRibbingAnkle"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                        End Select

                    ' Treatment 2 picks the SweatPantsBand set for sweat pants; for example,
                    ' length 1 places SweatPantsBandShorts. The plain Band... names for treatment
                    ' 2 are reached only from the Case Else style branch below.
                    Case 2
                        ' Like the ribbing branch, this reads PantLenOption.
                        Select Case udtStyle.PantLenOption
                            Case 1
                                sSymbol = "SweatPantsBandShorts"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 2
                                sSymbol = "SweatPantsBandBermuda"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 3
                                sSymbol = "SweatPantsBandKnee"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 4
                                sSymbol = "SweatPantsBandCapri"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 5
                                sSymbol = "SweatPantsBandAnkle"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                        End Select
                    ' Leg style is not consulted here, so capri and ankle lengths always get the
                    ' straight hem symbols, whatever PantLegStyle is.
                    Case Else
                        ' Treatments 0, 1 and 3 to 7, and any other value, all land here for sweat
                        ' pants. Stirrups, cuffs, ruffles, flounce, godet and handkerchief
                        ' therefore have no sweat-pants symbol. For example, treatment 5 at length
                        ' 2 places BermudaHem, not CuffsBermuda.
                        Select Case udtStyle.PantLenOption
                            Case 1
                                ' The sweat-pants fallback reuses the same ShortsHem, BermudaHem
                                ' and KneeHem names that treatment 0 places for other style texts,
                                ' so a change to those symbols affects both paths.
                                sSymbol = "ShortsHem"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 2
                                sSymbol = "BermudaHem"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 3
                                sSymbol = "KneeHem"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 4
                                sSymbol = "StraightHemCapri"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 5
                                sSymbol = "StraightHemAnkle"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                        End Select
                End Select
            ' Every style text other than "Sweat Pants" comes here, and all treatments below can
            ' split capri and ankle lengths by PantLegStyle.
            Case Else
                ' The Cases are listed as 0, 1, 5, 3, 4, 2, 6, 7, 8. This order has no effect,
                ' because each Case is a single exact value. A treatment outside these nine values
                ' places no hem at all.
                Select Case udtStyle.HemlineTreatment
                    ' Treatment 0 draws the plain ...Hem symbols. Shorts, Bermuda and knee lengths
                    ' have one symbol regardless of leg style. Only capri and ankle split by
                    ' PantLegStyle, and only this treatment covers all five leg styles, 1 to 5.
                    Case 0
                        ' Example: treatment 0, PantLenOption 4, PantLegStyle 3 reaches the capri
                        ' split below and places FlaredHemCapri. The same inputs with
                        ' PantLenOption 2 place BermudaHem.
                        Select Case udtStyle.PantLenOption
                            Case 1
                                sSymbol = "ShortsHem"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 2
                                sSymbol = "BermudaHem"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 3
                                sSymbol = "KneeHem"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 4
                                ' Leg styles are listed 2, 1, 3, 5, 4, and only the value matters.
                                ' A leg style of 0 or above 5 places nothing here, even though the
                                ' length itself is valid.
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedHemCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimHemCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 3
                                        sSymbol = "FlaredHemCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 5
                                        sSymbol = "BootCutHemCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightHemCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)

                                End Select
                            ' Ankle length mirrors the capri split, using ...HemAnkle names. For
                            ' example, leg style 5 places BootCutHemAnkle and leg style 4 places
                            ' StraightHemAnkle.
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedHemAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimHemAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 3
                                        sSymbol = "FlaredHemAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 5
                                        sSymbol = "BootCutHemAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightHemAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                End Select
                        End Select
                    ' Stirrup symbols ignore length and exist only for leg styles 2 and 1. Any
                    ' other leg style draws nothing.
                    Case 1
                        ' Example: treatment 1 with PantLegStyle 2 places TaperedStirrups at any
                        ' PantLenOption, including 0 or an out-of-range value, because length is
                        ' never read in this branch.
                        Select Case udtStyle.PantLegStyle
                            Case 2
                                sSymbol = "TaperedStirrups"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 1
                                sSymbol = "SlimStirrups"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                        End Select
                    ' Cuffs example: treatment 5 with length 3 places CuffsKnee. Length 5 with leg
                    ' style 3 places nothing.
                    Case 5
                        ' Lengths 1 to 4 each have one cuff symbol with no leg-style split, so
                        ' capri cuffs are the same for every leg style. Only ankle length reads
                        ' PantLegStyle.
                        Select Case udtStyle.PantLenOption
                            Case 1
                                sSymbol = "CuffsShorts"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 2
                                sSymbol = "CuffsBermuda"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 3
                                sSymbol = "CuffsKnee"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 4
                                sSymbol = "CuffsCapri"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 5
                                ' Cuffs at ankle length cover leg styles 2, 1 and 4 only; 3 and 5
                                ' place no hem.
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedCuffsAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimCuffsAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightCuffsAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)

                                End Select
                        End Select
                    ' Ruffles, flounce, band, godet, handkerchief and ribbing (treatments 3, 4, 2,
                    ' 6, 7, 8) share one layout. Three length symbols ignore leg style, then capri
                    ' and ankle split by leg styles 2, 1 and 4 only. Leg styles 3 and 5 at those
                    ' lengths place nothing.
                    Case 3
                        ' Example: treatment 3, length 4, leg style 1 places SlimRufflesCapri. The
                        ' same inputs with leg style 3 place nothing, because that leg style has
                        ' no Case.
                        Select Case udtStyle.PantLenOption
                            Case 1
                                sSymbol = "RufflesShorts"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 2
                                sSymbol = "RufflesBermuda"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 3
                                sSymbol = "RufflesKnee"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 4
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedRufflesCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimRufflesCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightRufflesCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)

                                End Select
                            ' Ankle-length ruffle and flounce names have no "Ankle" suffix, unlike
                            ' band, godet, handkerchief and ribbing. Names are used exactly as
                            ' written.
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedRuffles"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimRuffles"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightRuffles"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)

                                End Select
                        End Select
                    ' Flounce follows the ruffle layout case for case and differs only in the name
                    ' stem. For example, length 2 places FlounceBermuda.
                    Case 4
                        Select Case udtStyle.PantLenOption
                            Case 1
                                sSymbol = "FlounceShorts"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 2
                                sSymbol = "FlounceBermuda"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 3
                                sSymbol = "FlounceKnee"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 4
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedFlounceCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimFlounceCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightFlounceCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)

                                End Select
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedFlounce"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimFlounce"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightFlounce"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)

                                End Select
                        End Select
                    ' Band hems for other style texts use the Band... names. Unlike the
                    ' sweat-pants band set, capri and ankle here split by leg style. Example:
                    ' length 5 with leg style 4 places StraightBandAnkle.
                    Case 2
                        Select Case udtStyle.PantLenOption
                            Case 1
                                sSymbol = "BandShorts"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 2
                                sSymbol = "BandBermuda"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 3
                                sSymbol = "BandKnee"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 4
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedBandCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimBandCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightBandCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                End Select
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedBandAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimBandAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightBandAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                End Select
                        End Select
                    ' Godet example: length 4 with leg style 2 places TaperedGodetCapri. Leg style
                    ' 5 at the same length places nothing.
                    Case 6
                        Select Case udtStyle.PantLenOption
                            Case 1
                                sSymbol = "GodetShorts"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 2
                                sSymbol = "GodetBermuda"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 3
                                sSymbol = "GodetKnee"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 4
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedGodetCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimGodetCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightGodetCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                End Select
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedGodetAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimGodetAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightGodetAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                End Select
                        End Select
                    ' Handkerchief example: length 3 places HandkerchiefKnee whatever PantLegStyle
                    ' holds, since only lengths 4 and 5 read the leg style.
                    Case 7
                        Select Case udtStyle.PantLenOption
                            Case 1
                                sSymbol = "HandkerchiefShorts"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 2
                                sSymbol = "HandkerchiefBermuda"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 3
                                sSymbol = "HandkerchiefKnee"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 4
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedHandkerchiefCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimHandkerchiefCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightHandkerchiefCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                End Select
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedHandkerchiefAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimHandkerchiefAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightHandkerchiefAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                End Select
                        End Select
                    ' Ribbing for non-sweat styles uses the Ribbing... names, not the
                    ' SweatPantsRibbing... set chosen for the same treatment when the style text
                    ' is "Sweat Pants". Example: length 5 with leg style 1 places
                    ' SlimRibbingAnkle.
                    Case 8
                        Select Case udtStyle.PantLenOption
                            Case 1
                                sSymbol = "RibbingShorts"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 2
                                sSymbol = "RibbingBermuda"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 3
                                sSymbol = "RibbingKnee"
                                PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                            Case 4
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedRibbingCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimRibbingCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightRibbingCapri"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                End Select
                            Case 5
                                Select Case udtStyle.PantLegStyle
                                    Case 2
                                        sSymbol = "TaperedRibbingAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 1
                                        sSymbol = "SlimRibbingAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                    Case 4
                                        sSymbol = "StraightRibbingAnkle"
                                        PlaceBackDrawingSymbolBP((sSymbol), pInsertPoint)
                                End Select
                        End Select

                End Select

        End Select

    End Sub

    ''' <summary>
    ''' Places the back side outline. An upper side symbol is chosen by waist fit and sleeve style,
    ''' then a lower side symbol, then extension pieces for knee and long lengths. Fits other than 1
    ''' to 3 place nothing but still update iLength.
    ''' </summary>
    Friend Sub GetSideShapeBackDrawing()
        ' Must run before the placements below, which read this value.
        iLength = GetDrawingLength() '1=Short, 2=Knee, 3=Long

        ' Each fit places its upper side first, then its lower side, then any knee or long pieces.
        ' The one exception is fit 3 with sweep 2 at knee or long length, which places the flare
        ' pieces before the upper and lower sides.
        Select Case udtStyle.WaistFit
            Case 1
                ' Only sleeve styles 33 and 34 switch to the kimono shape. The ULength and
                ' style-text tests below apply only when the sleeve is neither of these.
                Select Case udtStyle.SleeveStyle
                    ' Sleeve styles 33 and 34 take the Kimono variants of the upper side. Fits 1
                    ' and 2 always test this; fit 3 tests it only when HemlineSweep is 1.
                    Case 33, 34
                        ' Kimono sleeves skip the ULength and style-text tests. So a "Gathered"
                        ' style with ULength 2 and sleeve 33 still gets KimonoFittedUpperSide, not
                        ' the empire variant.
                        SymbolName = "KimonoFittedUpperSide"
                        ' dpP0 is passed without parentheses here and in the calls up to the
                        ' semi-fitted knee piece. If the parameter is ByRef, the callee could move
                        ' dpP0 for every later placement. The wrapped form (dpP0) used further
                        ' down passes a copy.
                        PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                    ' Example: sleeve 10, ULength 2, LStyle "Gathered" gives
                    ' EmpireFittedUpperSide. The same inputs with ULength 3 give FittedUpperSide.
                    Case Else
                        Select Case udtStyle.ULength
                            Case 2
                                ' The empire upper side needs both ULength 2 and the style text
                                ' "Gathered". Any other ULength uses the plain fitted upper side.
                                If udtStyleText.LStyle = "Gathered" Then
                                    SymbolName = "EmpireFittedUpperSide"
                                Else
                                    SymbolName = "FittedUpperSide"
                                End If
                            Case Else
                                SymbolName = "FittedUpperSide"
                        End Select
                        PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                End Select
                ' Kimono and non-kimono fitted styles share this sweep block. A sweep other than 1
                ' or 2 leaves only the upper side for fit 1.
                Select Case udtStyle.HemlineSweep
                    Case 1
                        Select Case udtStyle.ULength
                            Case 1, 2
                                ' The lower side is left out for ULength 1 or 2 when the style
                                ' text is "Gathered" or "Scarf Hem". Any other ULength always gets
                                ' it.
                                If udtStyleText.LStyle <> "Gathered" And udtStyleText.LStyle <> "Scarf Hem" Then
                                    ' Example: ULength 1 with LStyle "Scarf Hem" skips this
                                    ' placement, so only the upper side and the length pieces
                                    ' below are drawn.
                                    SymbolName = "FittedLowerSide"
                                    PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                                End If
                            ' ULength 0, or 3 and above, lands here, so the style text can no
                            ' longer suppress the lower side.
                            Case Else
                                SymbolName = "FittedLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                        End Select
                        ' Long places both the knee and the long piece, and knee places one. Any
                        ' other value, including 0, gets the short hem piece.
                        Select Case iLength
                            ' Worked trace: fit 1, sleeve 10, ULength 2, LStyle "Gathered", sweep
                            ' 1, iLength 3. This places EmpireFittedUpperSide, then no lower side,
                            ' then StraightKnee and StraightLong, which is three symbols in all.
                            Case 3
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                                SymbolName = "StraightLong"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                            Case Else
                                ' Fitted short uses "StraightHemShort", while semi-fitted uses
                                ' "StraightShort"; the names differ by fit.
                                SymbolName = "StraightHemShort"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                        End Select
                    ' Knee and long lengths keep the fitted lower side and add flare pieces. Short
                    ' uses a single flared lower side in its place.
                    Case 2
                        ' Sweep 2 for fit 1 never reads ULength or LStyle. So a "Gathered" empire
                        ' style still gets FittedLowerSide at knee and long lengths, which differs
                        ' from sweep 1.
                        Select Case iLength
                            Case 3
                                ' Beside the upper side, the long case places three symbols:
                                ' FittedLowerSide, FlaredLong and FlaredKnee.
                                SymbolName = "FittedLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)

                                ' Here FlaredLong is placed before FlaredKnee, the reverse of the
                                ' straight-sweep order.
                                SymbolName = "FlaredLong"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)

                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                            ' Knee drops FlaredLong and keeps FittedLowerSide and FlaredKnee.
                            Case 2
                                SymbolName = "FittedLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)

                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                            ' A short flared fitted style places two symbols in all, the upper
                            ' side and FlaredLowerSide, with no separate length piece.
                            Case Else
                                SymbolName = "FlaredLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                        End Select
                End Select
            ' The semi-fitted upper side is placed before the sweep is checked. It appears even
            ' when HemlineSweep is neither 1 nor 2.
            Case 2
                ' Sleeve styles 33 and 34 change only the upper-side name. The semi-fitted lower
                ' side and the length pieces are shared with other sleeves, and ULength and LStyle
                ' are never read for this fit.
                Select Case udtStyle.SleeveStyle
                    Case 33, 34
                        SymbolName = "KimonoSemiFittedUpperSide"
                    Case Else
                        SymbolName = "SemiFittedUpperSide"
                End Select
                ' This placement happens once for either sleeve name, before HemlineSweep is read.
                PlaceBackDrawingSymbolBP((SymbolName), dpP0)

                ' Unlike fit 1, no ULength or style-text test gates SemiFittedLowerSide; sweep 1
                ' places it at every length.
                Select Case udtStyle.HemlineSweep
                    Case 1
                        SymbolName = "SemiFittedLowerSide"
                        PlaceBackDrawingSymbolBP((SymbolName), dpP0)

                        ' Example: fit 2, sweep 1, iLength 2 places SemiFittedUpperSide,
                        ' SemiFittedLowerSide and StraightKnee. With iLength 1, StraightShort
                        ' replaces StraightKnee.
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                                SymbolName = "StraightLong"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                            Case Else
                                SymbolName = "StraightShort"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)
                        End Select
                    Case 2
                        ' Knee and long reuse SemiFittedLowerSide and add flare pieces, with
                        ' FlaredLong placed before FlaredKnee for long, as in fit 1. Short uses
                        ' the single SemiFittedFlaredLowerSide instead.
                        Select Case iLength
                            Case 3
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), dpP0)

                                SymbolName = "FlaredLong"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))

                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            Case 2
                                SymbolName = "SemiFittedLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))

                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            ' Example: fit 2, sweep 2, iLength 1 places SemiFittedUpperSide and
                            ' SemiFittedFlaredLowerSide.
                            Case Else
                                SymbolName = "SemiFittedFlaredLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                        End Select
                End Select
            ' The unfitted upper side is placed only inside the sweep branches. A HemlineSweep
            ' other than 1 or 2 draws no side outline at all for this fit.
            Case 3
                ' Example: fit 3, sweep 2, iLength 1 places only UnfittedFlaredUpperSide and
                ' UnfittedFlaredLowerSide.
                Select Case udtStyle.HemlineSweep
                    Case 1
                        ' Both sleeve branches place UnfittedLowerSide; only the name of the upper
                        ' side differs.
                        Select Case udtStyle.SleeveStyle
                            Case 33, 34
                                SymbolName = "KimonoUnfittedUpperSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            Case Else
                                SymbolName = "UnfittedUpperSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                        End Select
                        ' With no Case Else, short unfitted straight styles get no hem piece from
                        ' this method.
                        Select Case iLength
                            ' Example: fit 3, sleeve 33, sweep 1, iLength 3 places
                            ' KimonoUnfittedUpperSide, UnfittedLowerSide, StraightKnee and
                            ' StraightLong.
                            Case 3
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                                SymbolName = "StraightLong"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            Case 2
                                SymbolName = "StraightKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                        End Select
                    Case 2
                        ' This branch never checks SleeveStyle, so sleeve styles 33 and 34 still
                        ' get the plain unfitted upper side. Short lengths use the flared upper
                        ' and lower pair instead of adding pieces.
                        Select Case iLength
                            ' The long case places FlaredLong, FlaredKnee, UnfittedUpperSide and
                            ' UnfittedLowerSide, in that order. This is the reverse of fits 1 and
                            ' 2, where the sides come first.
                            Case 3
                                SymbolName = "FlaredLong"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))

                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))

                                SymbolName = "UnfittedUpperSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            Case 2
                                SymbolName = "FlaredKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))

                                SymbolName = "UnfittedUpperSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                                SymbolName = "UnfittedLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            Case Else
                                SymbolName = "UnfittedFlaredUpperSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                                SymbolName = "UnfittedFlaredLowerSide"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                        End Select
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Places the back hem line. HemShape 2 draws the shirt-tail hem and ignores HemlineSweep; any
    ''' other shape draws a straight or flared hem by sweep.
    ''' </summary>
    Friend Sub GetHemShapeBackDrawing()
        ' Recomputed here so the hem follows the current length even if GetSideShapeBackDrawing
        ' has not run. It also overwrites the module-level value.
        iLength = GetDrawingLength() '1=Short, 2=Knee, 3=Long

        ' Only HemShape 2 takes the shirt-tail branch. Every other value, 0 included, uses the
        ' sweep-based hems below.
        Select Case udtStyle.HemShape
            Case 2
                ' Example: HemShape 2, iLength 2, UClosure 3 places ShirtTailBackKnee and then
                ' ZipShirtTailExtKnee. With UClosure 1, only the first is placed.
                Select Case iLength
                    Case 3
                        SymbolName = "ShirtTailBackLong"
                        PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                    Case 2
                        SymbolName = "ShirtTailBackKnee"
                        PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                    ' Short covers iLength 1 and any value outside 2 and 3, so an unexpected
                    ' length still gets a shirt-tail hem.
                    Case Else
                        SymbolName = "ShirtTailBackShort"
                        PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                End Select
                ' The zip extension is added on top of the shirt-tail hem only for UClosure 3. It
                ' uses the same length band as the hem.
                Select Case udtStyle.UClosure
                    ' Any UClosure other than 3 adds no extension. The straight and flared
                    ' branches below never read UClosure.
                    Case 3
                        Select Case iLength
                            Case 3
                                SymbolName = "ZipShirtTailExtLong"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            Case 2
                                SymbolName = "ZipShirtTailExtKnee"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            Case Else
                                SymbolName = "ZipShirtTailExtShort"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                        End Select
                End Select
            ' Example: HemShape 1, HemlineSweep 2, iLength 3 places FlaredLongHem.
            Case Else
                ' A HemlineSweep outside 1 and 2 draws no hem. Length values other than 2 and 3,
                ' including 0, fall to the short hem.
                Select Case udtStyle.HemlineSweep
                    ' The straight hem names end in Hem, such as StraightLongHem, and differ from
                    ' the StraightKnee and StraightLong side pieces placed by
                    ' GetSideShapeBackDrawing. Both methods can therefore add their own pieces for
                    ' the same length.
                    Case 1
                        Select Case iLength
                            Case 3
                                SymbolName = "StraightLongHem"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            Case 2
                                SymbolName = "StraightKneeHem"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            Case Else
                                SymbolName = "StraightShortHem"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                        End Select
                    ' Flared hems mirror the straight set with Flared... names. The side outline
                    ' for the same sweep is chosen separately, in GetSideShapeBackDrawing.
                    Case 2
                        Select Case iLength
                            Case 3
                                SymbolName = "FlaredLongHem"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            Case 2
                                SymbolName = "FlaredKneeHem"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                            Case Else
                                SymbolName = "FlaredShortHem"
                                PlaceBackDrawingSymbolBP((SymbolName), (dpP0))
                        End Select
                End Select
        End Select

    End Sub
End Module
