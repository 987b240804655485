' Draws the sleeve of a garment by placing named drawing symbols at the base point dpP0, chosen
' from the current style record (udtStyle) and its text fields (udtStyleText). GetSleeveDrawing
' first adds a gusset when the style asks for one. It then picks the sleeve symbols from the
' sleeve style, length option, seam type, armhole type and detachable flag. Finally it calls
' GetSleeveLeftDrawing, unless that is suppressed, and then always calls GetSleeveCuffDrawing.
' iLength and SymbolName are not declared in this file, so the routine writes to state that
' outlives the call, and the left-sleeve and cuff routines run only after the symbols here are
' placed.
#Region "Imports"

Imports System.Math
Imports CADEngine.AxEngineGlobals
Imports CADEngine.Component
Imports CADEngine.Enumerations
Imports CADEngine.Instance
Imports CADEngine.Utility
Imports DevExpress.XtraEditors.Filtering.Templates
Imports DevExpress.XtraRichEdit.Layout

#End Region

Partial Module modDrawings

#Region " SLEEVE "

    ''' <summary>
    ''' Gives no result; its only effect is the series of PlaceDrawingSymbolBP calls. Every
    ''' placement uses the same base point, dpP0. Each one sets SymbolName just before the call, so
    ''' SymbolName is left holding the last symbol placed, or its earlier value if this routine
    ''' places nothing. A style can add zero, one, two or three symbols. Lengths outside 1 to 4
    ''' match none of the length cases, so they add no length-based symbol, but any
    ''' length-independent symbols for that style are still placed.
    ''' </summary>
    Friend Sub GetSleeveDrawing()

        ' The length option is copied into iLength once. Every nested length Select below reads
        ' iLength rather than udtStyle. iLength is not a local variable, so its value is still set
        ' after this routine returns.
        iLength = udtStyle.SleeveLenOption      'iValue : 1-Short, 2-Elbow, 3-Med, 4-Long 

        ' The gusset goes in before the style switch, so it is added even when the style places no
        ' sleeve (1, 36, 41 or any unlisted number). Or evaluates both sides, and either a
        ' gusset flag or kimono style 2 is enough to add it.
        If udtStyle.SleeveGusset = True Or udtStyle.KimonoStyle = 2 Then
            SymbolName = "SleeveGussetR"
            PlaceDrawingSymbolBP(SymbolName, dpP0)
        End If

        ' No Case Else exists. A sleeve style number not listed here places nothing in this block,
        ' but it still reaches the left-sleeve and cuff calls at the end. Styles 1, 36 and 41
        ' behave the same way, because their cases are empty.
        Select Case udtStyle.SleeveStyle

            ' Nothing is placed for this style. A gusset placed above stays, and the cuff routine
            ' is still called at the end.
            Case 1 'No Sleeve

            ' Style 3 is the only one of these numbers that gets an extra symbol. For every style
            ' in this list, the detachable flag chooses between the convertible symbols and the
            ' per-length set-in or flared symbols.
            Case 2, 3, 6, 9, 29, 32, 35, 37, 40    'Set-in, Dartless Blouse, Set-in Cap plus all convertible styles

                ' DartedCapR is placed before, and independent of, the detachable and length
                ' checks. A detachable style 3 with a short length therefore still gets this
                ' symbol, even though no sleeve symbol follows it.
                If udtStyle.SleeveStyle = 3 Then    'Dartless Blouse Style
                    SymbolName = "DartedCapR"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' When the sleeve is detachable, only Medium (3) and Long (4) have a convertible
                ' symbol. Short and Elbow place no sleeve symbol here. The detachable flag also
                ' stops GetSleeveLeftDrawing at the end.
                If udtStyle.SleeveDetachable = True Then
                    Select Case iLength
                        Case 3  'Medium
                            SymbolName = "SetInConvertibleMed"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4  'Long
                            SymbolName = "SetInConvertible"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Else
                    ' Each length places exactly one symbol. Seam type 6 swaps the set-in symbol
                    ' for the flared symbol of the same length. For example, iLength 2 with
                    ' SleeveSeam 6 places FlaredSleeveElbowR, and iLength 2 with any other seam
                    ' places SetInElbowR.
                    Select Case iLength

                        Case 1  'Short
                            Select Case udtStyle.SleeveSeam
                                Case 6  'Flared Sleeve

                                    SymbolName = "FlaredSleeveShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "SetInShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 2  'Elbow
                            Select Case udtStyle.SleeveSeam

                                Case 6  'Flared Sleeve

                                    SymbolName = "FlaredSleeveElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "SetInElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 3  'Medium
                            Select Case udtStyle.SleeveSeam
                                Case 6  'Flared Sleeve

                                    SymbolName = "FlaredSleeveMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "SetInMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        Case 4  'Long
                            Select Case udtStyle.SleeveSeam
                                Case 6  'Flared Sleeve

                                    SymbolName = "FlaredSleeveLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else

                                    SymbolName = "SetInLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select
                End If

            ' Each length places two symbols with the same length suffix: the plain set-in sleeve
            ' first, then the flange piece. For example, iLength 3 places SetInMedR, then
            ' FlangeMedR. The seam type is not read here, so a flared seam gives no flared variant
            ' for this style.
            Case 15 'Three-piece Sleeve

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "SetInShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlangeShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "SetInElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlangeElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "SetInMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlangeMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4  'Long
                        SymbolName = "SetInLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FlangeLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' One symbol per length. The seam type, armhole type and detachable flag are not read
            ' for this style.
            Case 23 'Ruched

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "RuchedShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "RuchedElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "RuchedMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4  'Long
                        SymbolName = "RuchedLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select


            ' A single symbol no matter what iLength holds, including values outside 1 to 4.
            Case 4  'Petal

                SymbolName = "PetalR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' One Bell symbol per length, chosen from iLength alone.
            Case 5  'Bell

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "BellShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "BellElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "BellMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4  'Long
                        SymbolName = "BellLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select


            ' One Bishop symbol per length, chosen from iLength alone.
            Case 12 'Bishop

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "BishopShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "BishopElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "BishopMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4  'Long
                        SymbolName = "BishopLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select


            ' Length-independent single symbol. The name ends in a lowercase r, and it is passed
            ' exactly as written.
            Case 21 'Short Cap Sleeve

                SymbolName = "ShortCapr"
                PlaceDrawingSymbolBP(SymbolName, dpP0)


            ' Length-independent single symbol. This name is spelled Capr, while style 16 below
            ' places CapR.
            Case 7  'Cap Sleeve

                SymbolName = "Capr"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Length-independent single symbol.
            Case 42 'Puffed Cap Sleeve

                SymbolName = "PuffedCapr"
                PlaceDrawingSymbolBP(SymbolName, dpP0)


            ' Two fixed symbols are placed for every length, CapR first and then CutOnCapR.
            Case 16 'Short Edge to Edge Sleeve

                SymbolName = "CapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "CutOnCapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Always places the short half-circle piece after CutOnCapR, even when iLength asks
            ' for Long. For example, iLength 4 still yields CutOnCapR and HalfCircleShortR. Style
            ' 28 is the half-circle style that follows the length.
            Case 20 'Short Half Circle Sleeve

                SymbolName = "CutOnCapR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "HalfCircleShortR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' One Puff symbol per length, chosen from iLength alone.
            Case 8  'Puff Sleeve

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "PuffShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "PuffElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "PuffMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4  'Long
                        SymbolName = "PuffLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select


            ' Only the Long length reads the seam type. Short, Elbow and Medium always place their
            ' Cowl symbol, even when SleeveSeam is 6.
            Case 10 'Cowl Sleeve

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "CowlShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "CowlElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "CowlMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4  'Long
                        ' With seam type 6, the long cowl is replaced entirely by the generic
                        ' flared long symbol, and no Cowl symbol is placed.
                        Select Case udtStyle.SleeveSeam

                            Case 6  'Flared Sleeve

                                SymbolName = "FlaredSleeveLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case Else

                                SymbolName = "CowlLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select


            ' Chooses first by armhole type (1, or 2 and 3), then by length. Any other armhole
            ' type places no sleeve symbol for this style. Each length places a base sleeve
            ' symbol, then a pleat symbol of the same length.
            Case 11  'Pleated Sleeve

                Select Case udtStyle.ArmholeType
                    Case 1  'Classic

                        Select Case iLength

                            Case 1  'Short
                                ' The seam type changes only the base symbol. The classic pleat
                                ' symbol that follows is placed for both seam types.
                                Select Case udtStyle.SleeveSeam
                                    Case 6  'Flared Sleeve

                                        SymbolName = "FlaredSleeveShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "SetInShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                ' Placed after whichever base symbol was chosen, so a short
                                ' classic pleated sleeve always yields two symbols.
                                SymbolName = "ClassicPleatedShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2  'Elbow
                                Select Case udtStyle.SleeveSeam
                                    Case 6  'Flared Sleeve

                                        SymbolName = "FlaredSleeveElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "SetInElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "ClassicPleatedElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3  'Medium
                                Select Case udtStyle.SleeveSeam
                                    Case 6  'Flared Sleeve

                                        SymbolName = "FlaredMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "SetInMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "ClassicPleatedMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4  'Long
                                Select Case udtStyle.SleeveSeam
                                    Case 6  'Flared Sleeve

                                        SymbolName = "FlaredSleeveLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "SetInLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "ClassicPleatedLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    ' Armhole types 2 and 3 share this branch. It has the same base-then-overlay
                    ' order as the classic branch, with Casual pleat symbols in place of the
                    ' Classic ones.
                    Case 2, 3  'Casual

                        ' For example, iLength 4 with SleeveSeam 6 places FlaredSleeveLongR, then
                        ' CasualPleatedLongR. With another seam, it places SetInLongR, then
                        ' CasualPleatedLongR.
                        Select Case iLength

                            Case 1  'Short
                                Select Case udtStyle.SleeveSeam
                                    Case 6  'Flared Sleeve

                                        SymbolName = "FlaredSleeveShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "SetInShortR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "CasualPleatedShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2  'Elbow
                                Select Case udtStyle.SleeveSeam
                                    Case 6  'Flared Sleeve

                                        SymbolName = "FlaredSleeveElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "SetInElbowR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "CasualPleatedElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3  'Medium
                                Select Case udtStyle.SleeveSeam
                                    Case 6  'Flared Sleeve

                                        SymbolName = "FlaredMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "SetInMedR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "CasualPleatedMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4  'Long
                                Select Case udtStyle.SleeveSeam
                                    Case 6  'Flared Sleeve

                                        SymbolName = "FlaredSleeveLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                    Case Else

                                        SymbolName = "SetInLongR"
                                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                                End Select

                                SymbolName = "CasualPleatedLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select


            ' One Circle symbol per length, chosen from iLength alone.
            Case 13 'Circle

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "CircleShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "CircleElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "CircleMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4  'Long
                        SymbolName = "CircleLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select


            ' Unlike style 20, this style follows the length, so iLength 4 places HalfCircleLongR.
            ' No CutOnCapR is added.
            Case 28 'Half-Circle

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "HalfCircleShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "HalfCircleElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "HalfCircleMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4  'Long
                        SymbolName = "HalfCircleLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' One Slit symbol per length, chosen from iLength alone.
            Case 22 'Slit Sleeve

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "SlitShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "SlitElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "SlitMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4  'Long
                        SymbolName = "SlitLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select


            ' Length-independent single symbol. The pointed variant is style 38.
            Case 14 'Juliet Sleeve Rounded Style

                SymbolName = "JulietR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            Case 38 'Juliet Sleeve Pointed Style

                SymbolName = "JulietPointedR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Length-independent single symbol.
            Case 18 'Leg O Mutton

                SymbolName = "LegOMuttonR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' One Lantern symbol per length, chosen from iLength alone.
            Case 19 'Lantern

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "LanternShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "LanternElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "LanternMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4  'Long
                        SymbolName = "LanternLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Style 39 places OverarmSeam symbols, one per length.
            Case 39 'Double Bi-Furcated Sleeve Style

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "OverarmSeamShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "OverarmSeamElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "OverarmSeamMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 4  'Long
                        SymbolName = "OverarmSeamLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select


            ' Length-independent single symbol.
            Case 25 'Ruffle Sleeve

                SymbolName = "RuffleR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Length-independent single symbol.
            Case 27 'Short Flange Sleeve

                SymbolName = "ShortFlangeR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Styles 33 and 34 are split on the style text, not on a number. Only the exact text
            ' "Shrug" takes the set-in path, and every other value, including an empty one, takes
            ' the Kimono path.
            Case 33, 34 'Kimono Style Sleeve

                Select Case udtStyleText.UStyle

                    Case "Shrug"

                        ' A detachable shrug always gets SetInConvertible, whatever iLength holds,
                        ' even Short or Elbow. The other detachable branches in this routine place
                        ' nothing for those lengths.
                        If udtStyle.SleeveDetachable = True Then
                            SymbolName = "SetInConvertible"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Else
                            ' A non-detachable shrug places one set-in symbol per length. The seam
                            ' type is not read here, so no flared variant is used.
                            Select Case iLength
                                Case 1  'Short
                                    SymbolName = "SetInShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 2  'Elbow
                                    SymbolName = "SetInElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 3  'Medium
                                    SymbolName = "SetInMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4  'Long
                                    SymbolName = "SetInLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If

                    ' A Kimono style 2 also added the gusset at the top, so a kimono sleeve from
                    ' this branch can follow a SleeveGussetR placement.
                    Case Else '"Kimono"

                        ' A detachable kimono has convertible symbols only for Medium and Long.
                        ' Short and Elbow place no sleeve symbol.
                        If udtStyle.SleeveDetachable = True Then
                            Select Case iLength
                                Case 3  'Medium
                                    SymbolName = "KimonoConvertibleMed"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 4  'Long
                                    SymbolName = "KimonoConvertible"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Else

                            ' A non-detachable kimono places one Kimono symbol per length.
                            Select Case iLength

                                Case 1  'Short
                                    SymbolName = "KimonoShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2  'Elbow
                                    SymbolName = "KimonoElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3  'Medium
                                    SymbolName = "KimonoMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 4  'Long
                                    SymbolName = "KimonoLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        End If

                End Select

            ' Short and Elbow place only the flared sleeve. Medium and Long add further symbols on
            ' top of it.
            Case 24 'Flared Sleeve

                Select Case iLength

                    Case 1  'Short
                        SymbolName = "FlaredSleeveShortR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2  'Elbow
                        SymbolName = "FlaredSleeveElbowR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 3  'Medium
                        SymbolName = "FlaredSleeveMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' For Medium, the fit-and-flare piece is always added after the flared
                        ' sleeve. Gathers are added only for one hem shape.
                        SymbolName = "FitFlareMedR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Only hem shape 3 adds gathers. Any other hem shape leaves Medium with
                        ' two symbols instead of three.
                        If udtStyle.SleeveHemShape = 3 Then 'Only Add Gathers for Fit & Flare Slv
                            SymbolName = "FitGathersMedR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    ' Long follows the same steps as Medium: flared sleeve, then fit-and-flare,
                    ' then gathers only when SleeveHemShape is 3.
                    Case 4  'Long
                        SymbolName = "FlaredSleeveLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FitFlareLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.SleeveHemShape = 3 Then 'Only Add Gathers for Fit & Flare Slv
                            SymbolName = "FitGathersLongR"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End If

                End Select

            ' Always places the long pieces, SetInLongR then TwoPcFrontLongR, whatever iLength
            ' holds.
            Case 30 'Two Piece Long Sleeve

                SymbolName = "SetInLongR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

                SymbolName = "TwoPcFrontLongR"
                PlaceDrawingSymbolBP(SymbolName, dpP0)

            ' Always long, whatever iLength holds. The armhole type chooses the Classic or Casual
            ' overlay placed after SetInLongR. An armhole type other than 1, 2 or 3 places nothing
            ' for this style.
            Case 31 'Pleated Three-piece Sleeve

                Select Case udtStyle.ArmholeType
                    Case 1  'Classic

                        SymbolName = "SetInLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "ClassicThreePcLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                    Case 2, 3  'Casual

                        SymbolName = "SetInLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "CasualThreePcLongR"
                        PlaceDrawingSymbolBP(SymbolName, dpP0)

                End Select
            ' Chooses by armhole type, then by length, and places one symbol each time. It adds no
            ' separate set-in base, unlike the pleated styles.
            Case 26 'Flared Gored Sleeve

                Select Case udtStyle.ArmholeType

                    Case 1  'Classic

                        Select Case iLength

                            Case 1  'Short
                                SymbolName = "ClassicFlaredGoredShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2  'Elbow
                                SymbolName = "ClassicFlaredGoredElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3  'Medium
                                SymbolName = "ClassicFlaredGoredMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4  'Long
                                SymbolName = "ClassicFlaredGoredLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                    Case 2, 3  'Casual

                        Select Case iLength

                            Case 1  'Short
                                SymbolName = "CasualFlaredGoredShortR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 2  'Elbow
                                SymbolName = "CasualFlaredGoredElbowR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 3  'Medium
                                SymbolName = "CasualFlaredGoredMedR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Case 4  'Long
                                SymbolName = "CasualFlaredGoredLongR"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)

                        End Select

                End Select


            ' Styles 17 and 100 share this branch. Style 100 first adds FullOffShoulderR, then
            ' both run the same seam, text and length selection. For example, style 100 with
            ' SleeveSeam 6, the style text "Off Shoulder" and iLength 1 places FullOffShoulderR,
            ' then OffShoulderSlvFlaredShortR.
            Case 17, 100 'Off Shoulder & Off Shoulder Sleeve

                If udtStyle.SleeveStyle = 100 Then
                    SymbolName = "FullOffShoulderR"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                End If


                ' Seam type 6 picks the Flared family of symbols. Inside each family, the style
                ' text picks between the Slv symbols and the plain OffShoulder symbols.
                If udtStyle.SleeveSeam = 6 Then 'Flared Sleeve

                    ' Only the exact text "Off Shoulder" picks the Slv symbols. Any other style
                    ' text falls to Case Else.
                    Select Case udtStyleText.UStyle

                        Case "Off Shoulder"

                            Select Case iLength

                                Case 1  'Short
                                    SymbolName = "OffShoulderSlvFlaredShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2  'Elbow
                                    SymbolName = "OffShoulderSlvFlaredElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3  'Medium
                                    SymbolName = "OffShoulderSlvFlaredMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 4  'Long
                                    SymbolName = "OffShoulderSlvFlaredLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' Any style text other than "Off Shoulder" uses the flared symbols without
                        ' Slv in the name.
                        Case Else 'Bodice is an OS

                            Select Case iLength

                                Case 1  'Short
                                    SymbolName = "OffShoulderFlaredShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2  'Elbow
                                    SymbolName = "OffShoulderFlaredElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3  'Medium
                                    SymbolName = "OffShoulderFlaredMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 4  'Long
                                    SymbolName = "OffShoulderFlaredLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                Else

                    ' Same text split as the flared path above, using the non-flared symbol names.
                    Select Case udtStyleText.UStyle

                        Case "Off Shoulder"

                            Select Case iLength

                                Case 1  'Short
                                    SymbolName = "OffShoulderSlvShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2  'Elbow
                                    SymbolName = "OffShoulderSlvElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3  'Medium
                                    SymbolName = "OffShoulderSlvMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 4  'Long
                                    SymbolName = "OffShoulderSlvLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' Any style text other than "Off Shoulder" uses the plain OffShoulder
                        ' symbols for each length.
                        Case Else 'Bodice is an OS

                            Select Case iLength

                                Case 1  'Short
                                    SymbolName = "OffShoulderShortR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 2  'Elbow
                                    SymbolName = "OffShoulderElbowR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 3  'Medium
                                    SymbolName = "OffShoulderMedR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case 4  'Long
                                    SymbolName = "OffShoulderLongR"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                    End Select

                End If

            ' Styles 36 and 41 are listed but place nothing, so they act like an unlisted style
            ' number. A gusset may already be placed, and the calls after this block still run.
            Case 36 'One Shoulder Style Bodice

            Case 41 'Shrug

        End Select

        ' The Then branch is empty on purpose, so the left sleeve is drawn only when the bodice
        ' style text is not "One Shoulder" and the sleeve is not detachable. Or evaluates both
        ' conditions. For example, style 2 with the bodice text "One Shoulder" and a
        ' non-detachable sleeve skips GetSleeveLeftDrawing, but still gets its sleeve symbol
        ' above.
        If udtStyleText.BodiceStyle = "One Shoulder" Or udtStyle.SleeveDetachable = True Then
        Else
            Call GetSleeveLeftDrawing()
        End If

        ' Always called last, whatever the sleeve style. It runs even for style 1 and for
        ' detachable or one-shoulder styles, after all symbols from this routine and the left
        ' sleeve are placed.
        Call GetSleeveCuffDrawing()

    End Sub

#End Region

End Module
