' Picks and places the back-view sleeve symbols for the current style. It reads the shared
' udtStyle and udtStyleText records and chooses one or more named symbols from the sleeve style,
' length option, seam, armhole type and a few other fields. Each name goes through the shared
' SymbolName to PlaceBackDrawingSymbolBP with the same drop point dpP0. Within a branch the sleeve
' body symbol is usually placed first and any overlay (split, pleat, flange, placket, fit flare,
' gathers) after it, so placements happen in call order. After the sleeve symbols, the right-hand
' sleeve step runs unless the style text or detachability rules it out, and the cuff step runs
' last.
Imports DevExpress.XtraRichEdit.Model
Imports DevExpress.XtraRichEdit.Utils
Imports DevExpress.XtraRichEdit.Export.Rtf
Imports System.Math
Imports CADEngineCameoNET
Imports System.Reflection

Partial Module modDrawingsBack

#Region "Sleeve Drawing"
    ''' <summary>
    ''' Takes no arguments and returns nothing; it works only through module-level state (udtStyle,
    ''' udtStyleText, iLength, SymbolName, dpP0), which must be filled in before the call. Its
    ''' result is the sequence of PlaceBackDrawingSymbolBP calls it makes, followed by
    ''' GetSleeveRightBackDrawing (when allowed) and GetSleeveCuffBackDrawing. Every placement here
    ''' passes dpP0, so the symbols differ only by name, not by drop position.
    ''' </summary>
    Friend Sub GetSleeveBackDrawing()

        ' iLength is set from SleeveLenOption here, before any branch runs. The cape and
        ' off-shoulder branches below select on iLength and not on SleeveLenOption. For example, a
        ' length option of 2 gives iLength 2, which picks the Elbow names in the off-shoulder
        ' branches.
        iLength = udtStyle.SleeveLenOption

        ' The gusset symbol does not depend on SleeveStyle. It is placed when the gusset flag is
        ' set or KimonoStyle is 2, before the style switch, so it comes first in call order. It is
        ' also placed for styles that add nothing below (1 and 39) and for style numbers no Case
        ' lists.
        If udtStyle.SleeveGusset = True Or udtStyle.KimonoStyle = 2 Then
            ' SymbolName is module-level and is reassigned just before each placement call, so
            ' each call receives the name assigned on the line above it. Nothing in this routine
            ' reads an earlier value back.
            SymbolName = "SleeveGussetL"
            'ShapeSymbol: drop position is (0,0)
            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
        End If

        'GET SLEEVENECK DRAW
        Select Case udtStyle.SleeveStyle

            ' The style switch runs at most one Case. A SleeveStyle value that no Case lists
            ' places no sleeve symbol at all, leaving only the gusset (if any), the right sleeve
            ' step and the cuff step. Shaped two-piece (46) places one fixed symbol with no length
            ' or seam variants.
            Case 46 'Shaped Two Pc
                SymbolName = "ShapedTwoPcL"
                'shape symbol. drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Styles 39 and 1 leave the switch without placing anything, but the steps after the
            ' Select still run for them, so the right sleeve and cuff steps are still reached.
            Case 39 '39=scottish

            Case 1 'none
                'No drape

            Case 2, 3, 20, 21 'basic, darted cap, fitted
                ' Styles 2, 3, 20 and 21 share the set-in logic. Only style 3 adds the darted cap
                ' symbol, and it is placed before the sleeve body symbols, so it precedes them in
                ' call order. For 2, 20 and 21 this If is skipped and only the body symbol below
                ' is placed.
                If udtStyle.SleeveStyle = 3 Then
                    SymbolName = "DartedCapL"
                    'ShapeSymbol, drop position is (0,0)
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End If

                ' Detachable sleeves use a separate convertible symbol set, which exists here only
                ' for length options 3 (SetInConvertibleMedBack) and 4 (SetInConvertibleBack).
                ' Options 1 and 2, or any other value, match no Case, so a short or elbow
                ' detachable set-in sleeve places no body symbol. The seam-based flared choice
                ' below is not applied to the convertible symbols.
                If udtStyle.SleeveDetachable Then

                    Select Case udtStyle.SleeveLenOption

                        Case 3
                            SymbolName = "SetInConvertibleMedBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        Case 4
                            SymbolName = "SetInConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                Else

                    ' For fixed sleeves, length option 1 to 4 picks short, elbow, med or long.
                    ' Within each length, SleeveSeam 6 switches to the flared name and any other
                    ' seam keeps the set-in name. Example: length 3 with seam 6 places
                    ' FlaredSleeveMedL, and length 3 with seam 2 places SetInMedL. A length
                    ' outside 1 to 4 places nothing. The same length-then-seam pattern recurs in
                    ' several branches below.
                    Select Case udtStyle.SleeveLenOption

                        Case 1
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveShortL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInShortL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 2
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveElbowL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInElbowL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 3
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveMedL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInMedL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case 4
                            Select Case udtStyle.SleeveSeam
                                Case 6
                                    SymbolName = "FlaredSleeveLongL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "SetInLongL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                End If

            ' Cape (45) nests three keys: WaistFit 1 or anything else, then HemlineSweep, then the
            ' length option. Each path places exactly one symbol, and a length outside 1 to 4
            ' places none. Short and elbow names change with WaistFit (CapeBack... for 1,
            ' CapeBackSt... otherwise), while several med and long names are shared across both
            ' WaistFit branches.
            Case 45 'cape
                Select Case udtStyle.WaistFit
                    Case 1 'WaistConform = waist seam line exists
                        ' With WaistFit 1, sweep 3 and the Case Else sweep place the same straight
                        ' short and elbow symbols. They differ only at med and long, where sweep 3
                        ' makes a further choice on iLength.
                        Select Case udtStyle.HemlineSweep
                            Case 3 'fullness at hem
                                Select Case udtStyle.SleeveLenOption
                                    Case 1
                                        SymbolName = "CapeBackStraightShort"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStraightElbow"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        ' Reads iLength rather than SleeveLenOption. iLength 1
                                        ' places the tapered medium cape and any other value the
                                        ' straight medium cape.
                                        Select Case iLength
                                            Case 1 'tapered
                                                SymbolName = "CapeBackTaperedMed"
                                                'ShapeSymbol: drop position is (0,0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else 'straight line
                                                SymbolName = "CapeBackStraightMed"
                                                'ShapeSymbol: drop position is (0,0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                    Case 4
                                        ' Same tapered/straight test on iLength as the medium
                                        ' case, here choosing between the tapered and straight
                                        ' long cape symbols.
                                        Select Case iLength
                                            Case 1 'tapered
                                                SymbolName = "CapeBackTaperedLong"
                                                'ShapeSymbol: drop position is (0,0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                            Case Else 'straight line
                                                SymbolName = "CapeBackStraightLong"
                                                'ShapeSymbol: drop position is (0,0)
                                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        End Select
                                End Select

                            ' Sweep 2 keeps the straight short and elbow symbols but moves medium
                            ' and long to the flared cape names. For example, length 4 places
                            ' CapeBackFlaredLong.
                            Case 2
                                Select Case udtStyle.SleeveLenOption 'sleevelen
                                    Case 1
                                        SymbolName = "CapeBackStraightShort"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStraightElbow"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackFlaredMed"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackFlaredLong"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Any other sweep value under WaistFit 1 gives the all-straight set of
                            ' four cape symbols. Its short and elbow names match what sweep 3
                            ' uses.
                            Case Else
                                Select Case udtStyle.SleeveLenOption 'sleevelen
                                    Case 1
                                        SymbolName = "CapeBackStraightShort"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStraightElbow"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackStraightMed"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackStraightLong"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select

                    ' Every WaistFit value other than 1 lands here, and only sweep 2 is told apart
                    ' from the rest.
                    Case Else
                        Select Case udtStyle.HemlineSweep
                            ' Flared sweep without the waist fit: short, elbow and med use the
                            ' CapeBackStFlared names. Long places CapeBackFlaredLong, the same
                            ' symbol the WaistFit 1 sweep 2 branch uses for long.
                            Case 2 'hemline sweep flared
                                Select Case udtStyle.SleeveLenOption 'sleevelen
                                    Case 1
                                        SymbolName = "CapeBackStFlaredShort"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStFlaredElbow"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackStFlaredMed"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackFlaredLong"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            ' Default sweep without the waist fit: short and elbow use the
                            ' CapeBackStStraight names. Med and long place CapeBackStraightMed and
                            ' CapeBackStraightLong, which the WaistFit 1 branches also use.
                            Case Else
                                Select Case udtStyle.SleeveLenOption 'sleevelen
                                    Case 1
                                        SymbolName = "CapeBackStStraightShort"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "CapeBackStStraightElbow"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "CapeBackStraightMed"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "CapeBackStraightLong"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                        End Select
                End Select

            ' Ruched (41) is a plain length lookup: one symbol per length option 1 to 4, no seam
            ' or armhole variants, and nothing for other lengths. Bell, bishop, puff, slit, round,
            ' set back, semi circle, slot, lantern and peasant follow the same shape below.
            Case 41 'ruched
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "RuchedShortL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "RuchedElbowL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "RuchedMedL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "RuchedLongL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Back petal (4) places one fixed symbol whatever the length option is.
            Case 4 'back petal
                SymbolName = "BackPetalL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Bell (5): one symbol per length. For example, option 2 places BellElbowL.
            Case 5 'bell
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "BellShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "BellElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "BellMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "BellLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Bishop (26): one symbol per length. For example, option 4 places BishopLongL, and
            ' the seam value is not read.
            Case 26 'bishop
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "BishopShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "BishopElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "BishopMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "BishopLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Styles 6, 16, 9 and 47 place up to two symbols per length. First comes the body,
            ' chosen by SleeveSeam (6 gives flared, anything else set-in), then a split overlay
            ' chosen by ArmholeType (1 classic, 2 casual). Any other ArmholeType leaves only the
            ' body. Example: length 2, seam 6 and armhole 2 place FlaredSleeveElbowL, then
            ' CasualSplitElbowL.
            Case 6, 16, 9, 47 'DoubleLayerSleeve,SimpleSleeve,Sleeve: (16="Two Piece Sleeve") ; (47="Felted Double Sleeve")

                Select Case udtStyle.SleeveLenOption

                    Case 1
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveShortL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInShortL"
                                'ShapeSymbol: drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                        ' The armhole Select runs after the seam Select has placed the body, so
                        ' the split symbol follows the body in call order. Its length suffix comes
                        ' from the enclosing length Case, not from a second read of the option.
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitShortL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitShortL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 2
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveElbowL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInElbowL"
                                'ShapeSymbol: drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitElbowL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitElbowL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 3
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveMedL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInMedL"
                                'ShapeSymbol: drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitMedL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitMedL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                    Case 4
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "SetInLongL"
                                'ShapeSymbol: drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                        Select Case udtStyle.ArmholeType
                            Case 1
                                SymbolName = "ClassicSplitLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "CasualSplitLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Cap (31), long cap (7) and puffed cap (43) each place one fixed symbol with no
            ' length variants. Short cap and long cap use different names, ShortCapL and CapL.
            Case 31 'cap
                SymbolName = "ShortCapL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 7 'long cap 
                SymbolName = "CapL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 43 'puffed cap 
                SymbolName = "PuffedCapL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Cut-on cap (27) places two symbols in order: first CapL, the same one style 7 uses,
            ' then the CutOnCapL overlay. SymbolName is reassigned between the two calls, so each
            ' call gets its own name.
            Case 27 'cutoncap
                SymbolName = "CapL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                SymbolName = "CutOnCapL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Puff (8): one symbol per length option 1 to 4. Other values place nothing.
            Case 8 'puff sleeves
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "PuffShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "PuffElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "PuffMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "PuffLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Saddle (10) uses the Cowl names, one per length. Only the long length consults
            ' SleeveSeam.
            Case 10 'saddle
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "CowlShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "CowlElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "CowlMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        ' For a long saddle sleeve, seam 6 places the generic FlaredSleeveLongL
                        ' instead of CowlLongL. Every other seam value keeps CowlLongL, and short,
                        ' elbow and med ignore the seam entirely.
                        Select Case udtStyle.SleeveSeam
                            Case 6
                                SymbolName = "FlaredSleeveLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "CowlLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select

                End Select
            ' Pleated (11, 44) switches on ArmholeType first: 1 gives the classic pleat overlays,
            ' 2 and 3 the casual ones. Any other value places nothing at all, not even the sleeve
            ' body. Inside, each length places the seam-chosen body and then the pleat overlay.
            ' For example, armhole 3, length 1 and seam 4 place SetInShortL, then
            ' CasualPleatedShortL.
            Case 11, 44 'pleated
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case udtStyle.SleeveLenOption
                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                ' The pleat overlay is assigned after the inner seam Select has
                                ' finished, so it follows whichever body symbol that Select
                                ' placed.
                                SymbolName = "ClassicPleatedShortL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedElbowL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedMedL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "ClassicPleatedLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Armhole types 2 and 3 share the casual pleat set. The body choice follows
                    ' the same seam rule as the classic branch, so only the overlay names differ.
                    Case 2, 3
                        Select Case udtStyle.SleeveLenOption

                            Case 1
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveShortL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInShortL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedShortL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveElbowL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInElbowL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedElbowL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveMedL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInMedL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedMedL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                Select Case udtStyle.SleeveSeam
                                    Case 6
                                        SymbolName = "FlaredSleeveLongL"
                                        'shape symbol . drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case Else
                                        SymbolName = "SetInLongL"
                                        'ShapeSymbol: drop position is (0,0)
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                                SymbolName = "CasualPleatedLongL"
                                'shape symbol . drop position is (0,0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

            ' Slit (36): one symbol per length option, with no seam or armhole variants.
            Case 36 'slit
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "SlitShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "SlitElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "SlitMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "SlitLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Round (12) maps to the Circle names, one per length option 1 to 4.
            Case 12 'round
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "CircleShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "CircleElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "CircleMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "CircleLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Set back (17) maps to the OverarmSeam names, one per length option.
            Case 17 'set back
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "OverarmSeamShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "OverarmSeamElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "OverarmSeamMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "OverarmSeamLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Semi circle (28) maps to the HalfCircle names, one per length option.
            Case 28 'semi circle
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "HalfCircleShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "HalfCircleElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "HalfCircleMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "HalfCircleLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Slot (13) maps to the OffsetSlv names, one per length option.
            Case 13 'slot
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "OffsetSlvShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "OffsetSlvElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "OffsetSlvMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "OffsetSlvLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Juliet (14) and Juliet pointed (35) each place one fixed symbol regardless of length
            ' or seam.
            Case 14 'juliet
                SymbolName = "JulietL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 35 'juliet pointed
                SymbolName = "JulietPointedL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Petal (15) runs two separate length Selects. The first places the set-in body for
            ' lengths 1 to 4 without a seam check. The second adds a shirred overlay only for
            ' lengths 3 and 4. So length 1 or 2 yields only the body, and length 4 yields
            ' SetInLongL, then ShirredLongL.
            Case 15 'petal
                Select Case udtStyle.SleeveLenOption
                    Case 1
                        SymbolName = "SetInShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SetInElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SetInMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SetInLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
                Select Case udtStyle.SleeveLenOption
                    Case 3
                        SymbolName = "ShirredMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "ShirredLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Leg-o-mutton (18) places one fixed symbol. Style 33, further down, is a separate
            ' Case that places set-in and two-piece symbols instead.
            Case 18 'legomutton
                SymbolName = "LegOMuttonL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Lantern (19): one symbol per length option 1 to 4.
            Case 19 'lantern
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "LanternShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "LanternElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "LanternMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "LanternLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Ruffle (25) and short flange (37) each place one fixed symbol with no length
            ' variants.
            Case 25 'ruffle
                SymbolName = "RuffleL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            Case 37 'short flange
                SymbolName = "ShortFlangeL"
                'shape symbol . drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

            ' Styles 22 and 23 branch first on the style text. The literal "Shrug" uses set-in
            ' symbols, and every other text uses kimono symbols. Within each, a detachable sleeve
            ' takes the convertible path instead of the per-length path.
            Case 22, 23

                Select Case udtStyleText.UStyle
                    Case "Shrug"
                        ' A detachable shrug sleeve places SetInConvertibleBack for every length
                        ' option, including short and elbow. There is no medium convertible choice
                        ' in this branch.
                        If udtStyle.SleeveDetachable = True Then
                            SymbolName = "SetInConvertibleBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Else
                            ' A non-detachable shrug places the plain set-in body by length, with
                            ' no seam check and no overlay.
                            Select Case udtStyle.SleeveLenOption
                                Case 1
                                    SymbolName = "SetInShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "SetInElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "SetInMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "SetInLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    Case Else
                        ' Detachable kimono sleeves are handled only for lengths 3 and 4. Each
                        ' places the convertible body and then, when ShoulderPlacket is True, a
                        ' placket overlay. Lengths 1 and 2 place nothing in this branch.
                        If udtStyle.SleeveDetachable = True Then
                            Select Case udtStyle.SleeveLenOption

                                Case 3
                                    SymbolName = "KimonoConvertibleMedBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    ' The placket overlay is assigned only after the convertible
                                    ' body has been placed, so it follows the body in call order.
                                    If udtStyle.ShoulderPlacket = True Then
                                        SymbolName = "SpKimonoConvertibleMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If

                                Case 4
                                    SymbolName = "KimonoConvertibleBack"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    If udtStyle.ShoulderPlacket = True Then
                                        SymbolName = "SpKimonoConvertibleBack"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                            End Select
                        Else
                            ' A fixed kimono sleeve places its body by length here. The placket
                            ' overlay comes from the separate Select that follows.
                            Select Case udtStyle.SleeveLenOption 'sleevelen
                                Case 1
                                    SymbolName = "KimonoShortL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "KimonoElbowL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "KimonoMedL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "KimonoLongL"
                                    'ShapeSymbol: drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' The placket Select runs after the body Select, so the placket symbol
                            ' follows the body. Its Cases are listed from 4 down to 1, but Select
                            ' Case matches by value, so the order changes nothing. Example: length
                            ' 2 with a placket places KimonoElbowL, then SpElbowL, and a length
                            ' outside 1 to 4 places neither.
                            If udtStyle.ShoulderPlacket = True Then
                                Select Case udtStyle.SleeveLenOption
                                    Case 4
                                        SymbolName = "SpLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "SpMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "SpElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 1
                                        SymbolName = "SpShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select

            ' Peasant (24): one symbol per length. These names have no L suffix, unlike most
            ' symbol names in this routine.
            Case 24 'peasant
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "PeasantShort"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "PeasantElbow"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "PeasantMed"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "PeasantLong"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                End Select

            ' Flange (29) places the set-in body for the length first, then the matching flange
            ' overlay, so lengths 1 to 4 each give two symbols. SleeveSeam is not consulted, so
            ' seam 6 still gets the set-in body.
            Case 29 'flange
                Select Case udtStyle.SleeveLenOption

                    Case 1
                        SymbolName = "SetInShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 2
                        SymbolName = "SetInElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeElbowL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 3
                        SymbolName = "SetInMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Case 4
                        SymbolName = "SetInLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        SymbolName = "FlangeLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Flared (30) always uses the flared body. Short and elbow place only that body. Med
            ' and long add the FitFlare overlay and, when SleeveHemShape is 3, a FitGathers
            ' overlay after it. Example: length 4 with hem shape 3 places FlaredSleeveLongL,
            ' FitFlareLongL and FitGathersLongL in that order; with hem shape 1 the last is left
            ' out.
            Case 30 'flared
                Select Case udtStyle.SleeveLenOption 'sleevelen
                    Case 1
                        SymbolName = "FlaredSleeveShortL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "FlaredSleeveElbowL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "FlaredSleeveMedL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FitFlareMedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        ' The gathers overlay depends only on hem shape 3 and is placed after
                        ' FitFlareMedL. The long case below repeats this rule with the long names.
                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersMedL"
                            'shape symbol . drop position is (0,0)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If

                    Case 4
                        SymbolName = "FlaredSleeveLongL"
                        'ShapeSymbol: drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        SymbolName = "FitFlareLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                        If udtStyle.SleeveHemShape = 3 Then
                            SymbolName = "FitGathersLongL"
                            'shape symbol . drop position is (0,0)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End If
                End Select

            ' Two piece (32) always places the long set-in body, whatever SleeveLenOption holds.
            ' The classic or casual two-piece overlay follows for ArmholeType 1 or 2, and any
            ' other armhole value leaves only the body.
            Case 32 'two piece 
                SymbolName = "SetInLongL"
                'ShapeSymbol: drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Style 33 places the same symbols in the same order as style 32: SetInLongL, then the
            ' two-piece overlay by ArmholeType.
            Case 33 'leg of mutton
                SymbolName = "SetInLongL"
                'ShapeSymbol: drop position is (0,0)
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                Select Case udtStyle.ArmholeType
                    Case 1
                        SymbolName = "ClassicTwoPcLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "CasualTwoPcLongL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Flared gored (34) places a single symbol with no separate body. ArmholeType 1 picks
            ' the classic gored name, 2 or 3 the casual one, and length 1 to 4 picks the suffix.
            ' Other armhole values or lengths place nothing. For example, armhole 2 with length 3
            ' places CasualFlaredGoredMedL.
            Case 34 'flared goured
                Select Case udtStyle.ArmholeType
                    Case 1
                        Select Case udtStyle.SleeveLenOption

                            Case 1
                                SymbolName = "ClassicFlaredGoredShortL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "ClassicFlaredGoredElbowL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "ClassicFlaredGoredMedL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "ClassicFlaredGoredLongL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 2, 3
                        Select Case udtStyle.SleeveLenOption

                            Case 1
                                SymbolName = "CasualFlaredGoredShortL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 2
                                SymbolName = "CasualFlaredGoredElbowL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 3
                                SymbolName = "CasualFlaredGoredMedL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Case 4
                                SymbolName = "CasualFlaredGoredLongL"
                                'shape symbol . drop position is ( 0, 0)
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
            ' Drape (40) ignores length. The style text "Off Shoulder" picks the off-shoulder
            ' draped symbol, and any other text picks the general draped one.
            Case 40 'drape
                Select Case udtStyleText.UStyle
                    Case "Off Shoulder"
                        SymbolName = "OffShoulderDrapedL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case Else
                        SymbolName = "DrapedSleeveL"
                        'shape symbol . drop position is (0,0)
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select

            ' Styles 38 and 42 share the off-shoulder body logic below. Style 42 places two
            ' symbols (gathers, then body), and style 38 places one (body only).
            Case 38, 42 '(42 added for principesa gathered sleeve)

                ' The SleeveStyle test is repeated because this Case covers both 38 and 42. Only
                ' 42 gets the gathers symbol, chosen by the same style-text test, and it is placed
                ' before the body, so it comes first in call order.
                If udtStyle.SleeveStyle = 42 Then
                    Select Case udtStyleText.UStyle
                        Case "Off Shoulder"
                            SymbolName = "OffShoulderGathersL"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "FullOffShoulderL"
                            'shape symbol . drop position is (0,0)
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                End If

                ' The off-shoulder body uses three keys: the style text "Off Shoulder" selects the
                ' Knit names, SleeveSeam 6 selects the Flared names, and iLength picks the length
                ' suffix. Example: style 42 with text "Off Shoulder", seam 6 and iLength 3 places
                ' OffShoulderGathersL, then OffShoulderFlaredKnitMedL.
                Select Case udtStyleText.UStyle
                    Case "Off Shoulder"
                        ' Seam 6 marks the flared variant here too, the same test the set-in
                        ' branches above use. An iLength outside 1 to 4 places no body symbol.
                        If udtStyle.SleeveSeam = 6 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredKnitShortL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "OffShoulderFlaredKnitElbowL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "OffShoulderFlaredKnitMedL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "OffShoulderFlaredKnitLongL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            ' The non-flared knit body is also chosen by iLength, so its length
                            ' suffix follows the same 1-to-4 mapping as the flared knit names.
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderKnitShortL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "OffShoulderKnitElbowL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "OffShoulderKnitMedL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "OffShoulderKnitLongL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    ' Any other style text uses the non-knit off-shoulder names, with the same
                    ' seam-6 flared test and iLength lookup as the knit branch.
                    Case Else
                        If udtStyle.SleeveSeam = 6 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderFlaredShortL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "OffShoulderFlaredElbowL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "OffShoulderFlaredMedL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "OffShoulderFlaredLongL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Else
                            Select Case iLength
                                Case 1
                                    SymbolName = "OffShoulderShortL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 2
                                    SymbolName = "OffShoulderElbowL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 3
                                    SymbolName = "OffShoulderMedL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                Case 4
                                    SymbolName = "OffShoulderLongL"
                                    'shape symbol . drop position is (0,0)
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                End Select

        End Select

        ' The right-hand sleeve step is skipped when the style text is "One Shoulder" or
        ' "Peasant", or when the sleeve is detachable; all three tests must pass for the call to
        ' happen. And does not short-circuit, so every operand is evaluated even when an earlier
        ' one is already False. For example, a detachable set-in sleeve never reaches
        ' GetSleeveRightBackDrawing.
        If udtStyleText.UStyle <> "One Shoulder" And udtStyleText.UStyle <> "Peasant" And udtStyle.SleeveDetachable = False Then GetSleeveRightBackDrawing()


        ' The cuff step runs unconditionally, after the sleeve symbols and after any right-sleeve
        ' call. This includes styles 1 and 39 and unlisted style numbers, which placed no sleeve
        ' symbol.
        GetSleeveCuffBackDrawing()

    End Sub

#End Region


End Module
