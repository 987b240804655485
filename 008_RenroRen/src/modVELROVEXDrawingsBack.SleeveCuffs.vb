' Places the back-view sleeve symbols for one garment style. Each symbol is picked by name from
' the numeric style codes in udtStyle and the text values in udtStyleText, and every one goes to
' PlaceBackDrawingSymbolBP at the shared point dpP0. The left sleeve is drawn first with names
' ending in L. The routine then stops for a "One Shoulder" style or a detachable sleeve; otherwise
' it repeats the same decisions for the right sleeve with names ending in R. On each side the
' order is seam dart, then placket, then hem shape. Straight hem, no-cuff mark, gathers or pleats,
' and cuff follow only when the numeric hem shape is not 8, 6 or 7.
Partial Module modVELROVEXDrawingsBack
    ''' <summary>
    ''' Each side is a chain of independent Select blocks, not one decision, so one call can place
    ''' several symbols per side. Example: SleeveLenOption 2, SleeveSeam 5, SleevePlacket
    ''' "Tailored", SleeveHemShape 0, SleeveStyle 2 and SleeveCuff 1, with a text hem shape other
    ''' than "Gathered" or "Pleated". The left side places PlacketElbowL, StraightHemElbowL and
    ''' BarrelCuffBackElbowL, and no dart, because seam 5 skips length 2. If the style is not
    ''' one-shoulder and the sleeve is not detachable, the right side then places the same three
    ''' names ending in R.
    ''' </summary>
    Private Sub VELROVEXGetSleeveCuffBackDrawing()
        ' Every length Select below keys on iLength: 1 picks Short, 2 Elbow, 3 Med and 4 Long. Any
        ' other value matches no Case, so no length-dependent symbol is placed for either side.
        ' The wing tip hem still draws, because it does not read iLength.
        iLength = udtStyle.SleeveLenOption
        ' Only seam codes 4 and 5 draw a dart on the left back. All other seam codes, including 6,
        ' draw none here. As on the right, a dart is drawn only for lengths 3 and 4.
        Select Case udtStyle.SleeveSeam
            ' SleeveSeam is read again further down, where seam 6 blocks the straight hem. Seam
            ' codes 4 and 5 place their dart here and have no effect on that later test.
            Case 4
                'long wrist dart
                Select Case iLength
                    Case 3
                        SymbolName = "WristDartThreeQtrL"
                        ' Every call in this routine passes the same dpP0, so the routine never
                        ' moves a symbol itself. Any difference in where darts, plackets, hems and
                        ' cuffs land comes only from which symbol name is passed.
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WristDartLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Seam 5 places elbow darts. At length 4 a further test on SleeveStyle picks one of
            ' two long variants, which is the only place in the dart section where the sleeve
            ' style matters.
            Case 5
                'elbow dart
                Select Case iLength
                    Case 3
                        SymbolName = "ElbowDartThreeQtrL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' The right side repeats this same style test. A style added to 38, 42
                        ' here must also be added there, or the two sleeves will carry different
                        ' long elbow darts.
                        Select Case udtStyle.SleeveStyle
                            ' Styles 38 and 42 take the off-shoulder elbow dart instead of the plain one.
                            Case 38, 42
                                SymbolName = "OffShoulderElbowDartL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            ' Every other style, including 0 or a number not used anywhere in this
                            ' routine, gets the plain long elbow dart.
                            Case Else
                                SymbolName = "ElbowDartLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' The placket is chosen from the text record, not a numeric code. Any text other than
        ' "Tailored" or "Bias Bound" places no placket. This block runs whatever the seam, hem and
        ' cuff codes are, so a placket symbol can sit beside any dart, hem or cuff symbol on the
        ' same side.
        Select Case udtStyleText.SleevePlacket
            ' Tailored uses the plain Placket names with the Short, Elbow, Med and Long words, so
            ' length 3 places PlacketMedL.
            Case "Tailored"
                Select Case iLength
                    Case 1
                        SymbolName = "PlacketShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PlacketElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PlacketMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PlacketLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Bias Bound uses the same four length words with a Bias prefix. Because one Select
            ' chooses between the two texts, a side never gets both placket kinds.
            Case "Bias Bound"
                Select Case iLength
                    Case 1
                        SymbolName = "BiasPlacketShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BiasPlacketElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BiasPlacketMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BiasPlacketLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' The numeric hem shape decides the rest of the side. Codes 8, 6 and 7 each place one hem
        ' symbol and end the side's work there, because the straight hem, gathers, pleats and
        ' every cuff symbol exist only under Case Else. So a style with hem shape 7 and cuff 1
        ' shows the godet but no barrel cuff on the back.
        Select Case udtStyle.SleeveHemShape
            Case 8 'Wing Tip - back
                SymbolName = "WingTipHemBackL"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            ' Hem-shape code 6 is a value of SleeveHemShape and is unrelated to seam code 6. That
            ' seam code only blocks the straight hem inside Case Else, which this case never
            ' reaches.
            Case 6
                Select Case iLength
                    Case 1
                        SymbolName = "PointedHemShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PointedHemElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PointedHemMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PointedHemLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' The right side tests 7 before 6. This changes nothing, because Select Case runs only
            ' the first matching case and the two values are distinct.
            Case 7
                Select Case iLength
                    Case 1
                        SymbolName = "SleeveGodetShortL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SleeveGodetElbowL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SleeveGodetMedL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SleeveGodetLongL"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Every hem shape other than 8, 6 and 7 lands here, including 0 and any unlisted code.
            ' The branch then runs three blocks in a fixed order: straight hem with an optional
            ' no-cuff mark, then gathers or pleats from the text hem shape, then the cuff symbol.
            ' Each block decides on its own, so all three can place something.
            Case Else
                Select Case udtStyle.SleeveStyle
                    ' The empty case means these 19 styles get neither a straight hem nor a
                    ' no-cuff mark. They still run the gathers, pleats and cuff blocks that
                    ' follow. The right side holds a copy of this list, and the two must stay
                    ' identical or the sleeves will differ.
                    Case 1, 4, 5, 7, 12, 13, 24, 25, 26, 27, 28, 30, 31, 34, 37, 39, 40, 43, 45
                    ' Any style not listed, including 0, goes on to the seam and cuff test before
                    ' a straight hem is placed.
                    Case Else
                        ' In Visual Basic comparison binds tighter than Not, so this reads as seam
                        ' not 6, cuff not 11 and cuff not 7; And evaluates all three terms.
                        ' Example: cuff 7 skips the straight hem here, yet a RollUpCuff symbol is
                        ' still placed in the cuff block below. Seam 6 skips both the straight hem
                        ' and the no-cuff mark, whatever the cuff.
                        If Not udtStyle.SleeveSeam = 6 And Not udtStyle.SleeveCuff = 11 And Not udtStyle.SleeveCuff = 7 Then
                            ' The straight hem uses the same four-length mapping as the other
                            ' blocks, so length 2 places StraightHemElbowL and length 4 places
                            ' StraightHemLongL.
                            Select Case iLength
                                Case 1
                                    SymbolName = "StraightHemShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightHemElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightHemMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightHemLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' Cuff 0 adds a no-cuff mark on top of the straight hem. It sits
                            ' inside the test above, so cuff 0 with seam 6 or with a listed style
                            ' places no NoCuff symbol. The cuff Select below has no Case 0 either,
                            ' so that sleeve gets no straight hem, no-cuff or cuff symbol at all.
                            If udtStyle.SleeveCuff = 0 Then
                                Select Case iLength
                                    Case 1
                                        SymbolName = "NoCuffShortL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "NoCuffElbowL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "NoCuffMedL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "NoCuffLongL"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select

                ' Gathers and pleats are chosen from the text hem shape, not the numeric code
                ' tested above. This block therefore runs only when the numeric code is not 8, 6
                ' or 7 and the text is "Gathered" or "Pleated". It does not depend on the
                ' straight-hem test, so gathers can be drawn together with a straight hem and a
                ' cuff.
                Select Case udtStyleText.SleeveHemShape
                    Case "Gathered"
                        ' Style 30 gets no gathers. It is also in the list that skips the straight
                        ' hem, so a gathered style-30 sleeve places only its cuff symbol in this
                        ' branch.
                        If Not udtStyle.SleeveStyle = 30 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "GathersShortL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "GathersElbowL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "GathersMedL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "GathersLongL"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    ' Pleated has no style exception, unlike Gathered, so every style reaching
                    ' here with that text gets a PleatedHem symbol for lengths 1 to 4.
                    Case "Pleated"
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedHemShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedHemElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedHemMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedHemLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' The cuff is chosen by the numeric SleeveCuff, and each listed code places one
                ' symbol per length. Code 0 and any code not listed place nothing here. This block
                ' runs even when the straight hem was skipped, which is how cuffs 7 and 11 still
                ' appear.
                Select Case udtStyle.SleeveCuff
                    ' Code 1 uses the BarrelCuffBack names, while code 15 further down uses
                    ' BarrelCuff names without Back. They are separate symbols, and neither case
                    ' falls into the other.
                    Case 1 'barrel cuff back
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffBackShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BarrelCuffBackElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BarrelCuffBackMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BarrelCuffBackLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 19 is the other cuff whose names carry Back. The cases are not in
                    ' numeric order; Select Case takes the first match, so the order does not
                    ' matter as long as no value appears twice.
                    Case 19 'shirt cuff back
                        Select Case iLength
                            Case 1
                                SymbolName = "ShirtCuffBackShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ShirtCuffBackElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ShirtCuffBackMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ShirtCuffBackLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff code 12 shares its number with sleeve style 12 in the list above, but
                    ' they are different fields. A style-12 sleeve with cuff 12 skips the straight
                    ' hem and still gets AngledCuff symbols.
                    Case 12 'Angled Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "AngledCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "AngledCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "AngledCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "AngledCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff 13 is likewise unrelated to sleeve style 13. It places TabCuff names
                    ' for lengths 1 to 4 and nothing for other lengths.
                    Case 13 'Tab Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "TabCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TabCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TabCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TabCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 2 places the FrenchCuff set. Code 14, which follows, is a separate
                    ' MockFrenchCuff set with its own symbol names, so the two never share a
                    ' symbol.
                    Case 2  'French Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "FrenchCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FrenchCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FrenchCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FrenchCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' MockFrenchCuff names follow the same Short, Elbow, Med and Long pattern. The
                    ' right side uses code 14 for the same set.
                    Case 14 'Mock French Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "MockFrenchCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "MockFrenchCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "MockFrenchCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "MockFrenchCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 3 places KnitCuff names. Code 8 further down places RibCuff names and
                    ' is a separate case, so the two are never drawn together.
                    Case 3  'Knit Cuff or Kint
                        Select Case iLength
                            Case 1
                                SymbolName = "KnitCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KnitCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KnitCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KnitCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff code 4 is unrelated to seam code 4 at the top. One sleeve can carry
                    ' both a wrist dart and a WesternCuff symbol, since the dart and cuff blocks
                    ' decide independently.
                    Case 4  'Western Style cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "WesternCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WesternCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WesternCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WesternCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff 5 can likewise be combined with the elbow dart of seam code 5, so a
                    ' long sleeve may show ElbowDartLongL and FlounceCuffLongL together.
                    Case 5  'Flounce Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "FlounceCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlounceCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlounceCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FlounceCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff 6 does not block the straight hem; only seam 6 does. So an unlisted
                    ' style with cuff 6 gets both a StraightHem symbol and an OffsetCuff symbol.
                    Case 6  'Offset cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "OffsetCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffsetCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffsetCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffsetCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff 7 is one of the two codes that block the straight hem above. On an
                    ' unlisted style, its back view shows the roll-up symbol with no StraightHem
                    ' symbol under it.
                    Case 7  'rolled up cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "RollUpCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RollUpCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RollUpCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RollUpCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Wing cuff 9 differs from wing tip hem shape 8. That hem shape bypasses this
                    ' whole block, so a sleeve with hem shape 8 never shows a WingCuff symbol.
                    Case 9  'wing cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "WingCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WingCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WingCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WingCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 10 places HandkerchiefCuff names and adds nothing else to the side.
                    Case 10 'handkerchief cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "HandkerchiefCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HandkerchiefCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "HandkerchiefCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff 11 also blocks the straight hem, so the StandOutCuff symbol is drawn
                    ' with no straight hem under it. A no-cuff mark is never drawn here either,
                    ' since that needs cuff 0.
                    Case 11
                        'stand-out cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "StandOutCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StandOutCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StandOutCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StandOutCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 15 places the BarrelCuff names without Back; compare code 1 at the top
                    ' of this Select.
                    Case 15
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BarrelCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BarrelCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BarrelCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 8 places RibCuff names, separate from the KnitCuff set of code 3.
                    Case 8
                        Select Case iLength
                            Case 1
                                SymbolName = "RibCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RibCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RibCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RibCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 16 places the RuffleCuff set, one symbol per length.
                    Case 16
                        '16cc,16dd, 16gg
                        Select Case iLength
                            Case 1
                                SymbolName = "RuffleCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RuffleCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RuffleCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RuffleCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff 18 is independent of the "Pleated" hem text above. A sleeve whose text
                    ' hem shape is Pleated and whose cuff is 18 places both a PleatedHem and a
                    ' PleatedCuff symbol.
                    Case 18
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 17 is the last case listed. When adding a cuff code, search the whole
                    ' Select: Visual Basic runs only the first matching Case, so a repeated value
                    ' lower down would never run.
                    Case 17 'tie cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "TieCuffShortL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TieCuffElbowL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TieCuffMedL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TieCuffLongL"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' This is reached only after every left-side symbol is placed. A "One Shoulder" style or a
        ' detachable sleeve stops here with only the left sleeve drawn; Or evaluates both terms.
        ' Everything below repeats the left-side rules with R names, so any change to a left-side
        ' rule needs the same change below.
        If udtStyleText.UStyle = "One Shoulder" Or (udtStyle.SleeveDetachable = True) Then Exit Sub
        ' On the right, as on the left, a dart is drawn only for lengths 3 and 4. Length 3 uses the
        ' "ThreeQtr" symbol names rather than the "Med" word used elsewhere.
        Select Case udtStyle.SleeveSeam
            ' Seam 4 gives the wrist dart on the right, with the same length rule as the left.
            Case 4
                'long wrist dart
                Select Case iLength
                    Case 3
                        SymbolName = "WristDartThreeQtrR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "WristDartLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' Seam 5 gives the elbow dart on the right, again with a style test at length 4.
            Case 5
                'elbow dart
                Select Case iLength
                    Case 3
                        SymbolName = "ElbowDartThreeQtrR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        ' This is the same off-shoulder style test as on the left, and the two
                        ' lists must stay in step.
                        Select Case udtStyle.SleeveStyle
                            Case 38, 42
                                SymbolName = "OffShoulderElbowDartR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case Else
                                SymbolName = "ElbowDartLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select

        ' The right placket uses the same two texts as the left, so a style always gets matching
        ' plackets on both sleeves.
        Select Case udtStyleText.SleevePlacket
            Case "Tailored"
                Select Case iLength
                    Case 1
                        SymbolName = "PlacketShortR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PlacketElbowR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PlacketMedR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PlacketLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case "Bias Bound"
                Select Case iLength
                    Case 1
                        SymbolName = "BiasPlacketShortR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "BiasPlacketElbowR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "BiasPlacketMedR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "BiasPlacketLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
        End Select

        ' These are the same three hem codes as the left side, with 7 tested before 6 here. The
        ' cases are distinct values, so the order changes nothing. Codes 8, 7 and 6 again skip the
        ' straight hem, gathers, pleats and cuff for the right sleeve.
        Select Case udtStyle.SleeveHemShape
            Case 8
                SymbolName = "WingTipHemBackR"
                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            Case 7
                Select Case iLength
                    Case 1
                        SymbolName = "SleeveGodetShortR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "SleeveGodetElbowR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "SleeveGodetMedR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "SleeveGodetLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            Case 6
                Select Case iLength
                    Case 1
                        SymbolName = "PointedHemShortR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 2
                        SymbolName = "PointedHemElbowR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 3
                        SymbolName = "PointedHemMedR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    Case 4
                        SymbolName = "PointedHemLongR"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                End Select
            ' As on the left, every other hem shape reaches the straight-hem, gathers-or-pleats
            ' and cuff blocks, in that order.
            Case Else
                Select Case udtStyle.SleeveStyle
                    ' This list must match the left list value for value. A style present in only
                    ' one list would give one sleeve a straight hem and the other none.
                    Case 1, 4, 5, 7, 12, 13, 24, 25, 26, 27, 28, 30, 31, 34, 37, 39, 40, 43, 45
                    Case Else
                        ' This is the same seam-6, cuff-11 and cuff-7 test as the left side. Cuffs
                        ' 7 and 11 still get their own cuff symbols below.
                        If Not udtStyle.SleeveSeam = 6 And Not udtStyle.SleeveCuff = 11 And Not udtStyle.SleeveCuff = 7 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "StraightHemShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "StraightHemElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "StraightHemMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "StraightHemLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' As on the left, the NoCuff mark needs cuff 0 and also a passed
                            ' straight-hem test.
                            If udtStyle.SleeveCuff = 0 Then
                                Select Case iLength
                                    Case 1
                                        SymbolName = "NoCuffShortR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 2
                                        SymbolName = "NoCuffElbowR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 3
                                        SymbolName = "NoCuffMedR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    Case 4
                                        SymbolName = "NoCuffLongR"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                End Select
                            End If
                        End If
                End Select

                ' This is again keyed on the text hem shape, with the same style-30 exception for
                ' gathers.
                Select Case udtStyleText.SleeveHemShape
                    Case "Gathered"
                        ' Style 30 is skipped here too, matching the left side.
                        If Not udtStyle.SleeveStyle = 30 Then
                            Select Case iLength
                                Case 1
                                    SymbolName = "GathersShortR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 2
                                    SymbolName = "GathersElbowR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 3
                                    SymbolName = "GathersMedR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 4
                                    SymbolName = "GathersLongR"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        End If
                    Case "Pleated"
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedHemShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedHemElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedHemMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedHemLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select

                ' This is the right-side cuff table, with the same codes and the same per-length
                ' pattern as the left. Code 0 and unlisted codes place nothing.
                Select Case udtStyle.SleeveCuff
                    ' Code 1 uses BarrelCuffBack names here as well; the plain BarrelCuff set
                    ' stays on code 15.
                    Case 1 'barrel cuff back
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffBackShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BarrelCuffBackElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BarrelCuffBackMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BarrelCuffBackLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 19 gives the ShirtCuffBack set on the right.
                    Case 19 'shirt cuff back
                        Select Case iLength
                            Case 1
                                SymbolName = "ShirtCuffBackShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "ShirtCuffBackElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ShirtCuffBackMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "ShirtCuffBackLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 12 'Angled Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "AngledCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "AngledCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "AngledCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "AngledCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 13 'Tab Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "TabCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TabCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TabCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TabCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 2 places the FrenchCuff set on the right; the mock set stays on code
                    ' 14.
                    Case 2  'french cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "FrenchCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FrenchCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FrenchCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FrenchCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 14 'Mock French Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "MockFrenchCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "MockFrenchCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "MockFrenchCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "MockFrenchCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 3  'Knit Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "KnitCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "KnitCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "KnitCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "KnitCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 4 'Western Style Cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "WesternCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WesternCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WesternCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WesternCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 5  'flounce cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "FlounceCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "FlounceCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "FlounceCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "FlounceCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 6  'Offset cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "OffsetCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "OffsetCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "OffsetCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "OffsetCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff 7 blocked the right straight hem above, so only this RollUpCuff symbol
                    ' marks the cuff area.
                    Case 7  'rolled up cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "RollUpCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RollUpCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RollUpCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RollUpCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 9  'wing cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "WingCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "WingCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "WingCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "WingCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 10 'handkerchief cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "HandkerchiefCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "HandkerchiefCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "HandkerchiefCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "HandkerchiefCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Cuff 11 also blocked the right straight hem, leaving the StandOutCuff symbol
                    ' alone in the cuff area.
                    Case 11
                        Select Case iLength
                            Case 1
                                SymbolName = "StandOutCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "StandOutCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "StandOutCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "StandOutCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Code 15 places the BarrelCuff names without Back on the right too.
                    Case 15
                        Select Case iLength
                            Case 1
                                SymbolName = "BarrelCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "BarrelCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "BarrelCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "BarrelCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 8
                        Select Case iLength
                            Case 1
                                SymbolName = "RibCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RibCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RibCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RibCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 16
                        '16CC, 16DD, 16GG
                        Select Case iLength
                            Case 1
                                SymbolName = "RuffleCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "RuffleCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "RuffleCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "RuffleCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    Case 18
                        Select Case iLength
                            Case 1
                                SymbolName = "PleatedCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "PleatedCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "PleatedCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "PleatedCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    ' Tie cuff 17 closes the right table. After this, SymbolName still holds the
                    ' last name placed, or its earlier value if no symbol was placed.
                    Case 17 'tie cuff
                        Select Case iLength
                            Case 1
                                SymbolName = "TieCuffShortR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 2
                                SymbolName = "TieCuffElbowR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "TieCuffMedR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Case 4
                                SymbolName = "TieCuffLongR"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                End Select
        End Select
    End Sub

End Module
