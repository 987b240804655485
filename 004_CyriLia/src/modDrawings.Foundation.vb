' Builds the front view of a foundation garment. It clears a drawing view, chooses prebuilt
' drawing symbols from the current style settings and places each one at the same anchor point,
' then calls the back-view routine. The style text is read first, then numeric style fields; all
' of them come from shared module state rather than parameters. Most garments resolve to a single
' symbol name, while a few build the view from several symbols placed one after another. The front
' view stays hidden while symbols are placed, and is shown and zoomed only once placing is
' finished, just before the back drawing starts.
Partial Module modDrawings

    ''' <summary>
    ''' Takes no arguments and returns nothing. It reads only udtStyleText and udtStyle, and it
    ''' changes the front drawing view, SymbolName and ReturnVal. Callers must fill in the style
    ''' fields before calling. A field left at an unmatched number places no symbol for that branch
    ''' and raises no error, so a wrong setting shows up only as a missing part of the drawing.
    ''' </summary>
    Friend Sub GetFoundationDrawing()

        ' Used only as a Case label in the Teddy branches, where udtStyle.Casing is compared
        ' against it. It is set to True here and never reassigned, so those labels always test
        ' Casing against True.
        Dim bShowLines As Boolean = True

        Try
            ' Hidden before the clear and before every placement, so all of that work happens out
            ' of sight. The matching Visible = True comes only after the whole style Select has
            ' finished, or in the Catch.
            gsDrawFrontCAD.Visible = False
            ' Runs before any placement. None of the branches below removes a symbol, so this call
            ' is the only point where the front view is emptied between two styles.
            gsDrawFrontCAD.ClearDrawing()

            ' The style text is the first key. This Select has no Case Else, so a text that is not
            ' listed places nothing. The code still goes on to deselect, show, zoom and draw the
            ' back, which leaves an empty front view without any error.
            Select Case udtStyleText.UStyle
                ' Both texts enter the same tree. An underwire style and an unwired style with
                ' equal numeric fields therefore get the same symbol name, because nothing in this
                ' method tells them apart.
                Case "Underwire Bra", "Unwired Bra"
                    ' Up to six numeric fields pick one symbol name, read in a fixed order:
                    ' BraUpperCupStyle, BraLowerBand, BraBackStyle, BraClosure, BraNumCupSeams
                    ' and, only when there is one seam, BraCupSeam. Cup style values 1, 2 and 3
                    ' each hold a tree of the same shape that differs only in the names. Any other
                    ' value places no front symbol.
                    Select Case udtStyle.BraUpperCupStyle
                        ' Every name under this cup style starts with FL, every name under value 2
                        ' with ST, and every name under value 3 with DM. A symbol added or renamed
                        ' here must keep the first two characters of the cup style branch it sits
                        ' in.
                        Case 1
                            ' Only band values 1 and 2 are handled. Value 1 groups closures 2, 3
                            ' and 4 under one set of names, while value 2 gives closure 3 names of
                            ' its own. Any other band value places nothing.
                            Select Case udtStyle.BraLowerBand
                                ' Under this band each back style yields six names: three for back
                                ' closure and three shared by closures 2, 3 and 4. With three back
                                ' styles that makes 18 names here, against 27 under band 2.
                                Case 1          'Magic Bands
                                    ' Back styles 1, 2 and 3 each open the same closure tree.
                                    ' Their names differ only in characters five and six, which
                                    ' are SC, SP or ST. A fourth back style would need its own
                                    ' branch and its own symbols.
                                    Select Case udtStyle.BraBackStyle
                                        ' Straps branch: characters five and six of every name
                                        ' below are SC.
                                        Case 1      'Back Straps
                                            ' No bra branch has a Case Else on BraClosure. Values
                                            ' such as 5 or 6, which some garments further down do
                                            ' handle, place no front symbol for these bra styles.
                                            Select Case udtStyle.BraClosure
                                                ' Closure 1 gives BK in characters seven and eight.
                                                Case 1      'Back Closure
                                                    ' BraNumCupSeams decides whether BraCupSeam is read
                                                    ' at all. With one seam, BraCupSeam picks between
                                                    ' two names. With two seams a single name is used
                                                    ' and BraCupSeam is ignored, whatever it holds.
                                                    Select Case udtStyle.BraNumCupSeams

                                                        ' One seam: the name ends in 2 followed by a letter
                                                        ' chosen by BraCupSeam.
                                                        Case 1          'One Cup Seam
                                                            ' Only BraCupSeam values 1 and 2 are handled. With
                                                            ' one seam and any other value, this branch ends
                                                            ' without placing a symbol.
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    ' The name is built from fixed pieces that follow
                                                                    ' the branch taken. Characters one and two follow
                                                                    ' BraUpperCupStyle, three and four BraLowerBand (FL
                                                                    ' or PT), five and six BraBackStyle (SC, SP or ST),
                                                                    ' seven and eight the closure group (BK, FR or FC),
                                                                    ' and the last two the seam choice (2H, 2D or 3H).
                                                                    ' Here every field is 1, giving FLFLSCBK2H.
                                                                    SymbolName = "FLFLSCBK2H"
                                                                    ' SymbolName is module-level state, assigned just
                                                                    ' before the call and passed in, so after the method
                                                                    ' returns it still holds the last name placed. Every
                                                                    ' placement in this method passes the same point,
                                                                    ' dpP0, and no offset between symbols is computed
                                                                    ' here.
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                ' Same path as the name above except that BraCupSeam
                                                                ' is 2, which changes only the last character from H
                                                                ' to D.
                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLFLSCBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        ' With two seams the name ends in 3H. The H/D choice
                                                        ' offered for one seam does not exist here, so
                                                        ' BraCupSeam 2 still yields the 3H symbol.
                                                        Case 2          'Two Cup Seams
                                                            ' Path 1,1,1,1 with two seams gives FLFLSCBK3H, the
                                                            ' third and last back-closure name for this back
                                                            ' style.
                                                            SymbolName = "FLFLSCBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Under Magic Bands, closures 2, 3 and 4 share one
                                                ' set of names with FR in characters seven and
                                                ' eight, so choosing among them changes nothing in
                                                ' the front view. Under Plastic Cups, closure 3 is
                                                ' split out.
                                                Case 2, 3, 4            'Front Closure Plain, Views, Pigeon Pair
                                                    ' Same seam selection as in the back-closure branch,
                                                    ' so the three front names differ from the three
                                                    ' back names only in BK versus FR.
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    ' Example: cup style 1, band 1, back style 1,
                                                                    ' closure 4, one seam and BraCupSeam 1 arrive here
                                                                    ' and give FLFLSCFR2H, the same name as closure 2 or
                                                                    ' 3 on that path.
                                                                    SymbolName = "FLFLSCFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLFLSCFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        ' Two seams under a front closure give FLFLSCFR3H,
                                                        ' whichever of closures 2, 3 or 4 was chosen.
                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLFLSCFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Back style 2 repeats the straps tree with SP in
                                        ' characters five and six. The closure grouping and the
                                        ' seam rules are unchanged.
                                        Case 2      'Curved
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    ' Back closure under the curved back: three names,
                                                    ' FLFLSPBK2H, FLFLSPBK2D and FLFLSPBK3H, picked by
                                                    ' the seam fields.
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLFLSPBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLFLSPBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLFLSPBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2, 3 and 4 again share the FR names for
                                                ' the curved back under Magic Bands.
                                                Case 2, 3, 4            'Front Closure Plain, Views, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLFLSPFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLFLSPFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLFLSPFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Back style 3 uses ST in characters five and six. ST also
                                        ' starts every name under cup style 2, so it is the
                                        ' position of the letters, not the letters alone, that
                                        ' shows which field they come from.
                                        Case 3      'Triangle
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLFLSTBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLFLSTBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLFLSTBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' The front-closure group for the triangle back
                                                ' completes the 18 names under cup style 1 with
                                                ' Magic Bands.
                                                Case 2, 3, 4            'Front Closure Plain, Views, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLFLSTFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLFLSTFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLFLSTFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select
                                    End Select

                                ' Band 2 allows three closure groups instead of two, so each back
                                ' style here yields nine names: BK for closure 1, FR for closures
                                ' 2 and 4, and FC for closure 3.
                                Case 2          'Plastic Cups
                                    Select Case udtStyle.BraBackStyle
                                        Case 1      'Back Straps
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        ' One seam under back closure with PT in characters
                                                        ' three and four: FLPTSCBK2H for BraCupSeam 1,
                                                        ' FLPTSCBK2D for 2.
                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLPTSCBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLPTSCBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        ' Two seams under back closure give FLPTSCBK3H;
                                                        ' BraCupSeam is not read on this path.
                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLPTSCBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2 and 4 share names here, while closure 3
                                                ' goes to the next branch. Moving a value from one
                                                ' of these Case lists to another changes which
                                                ' symbol appears for it.
                                                Case 2, 4           'Front Closure Plain, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLPTSCFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLPTSCFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        ' Two seams with closure 2 or 4 give FLPTSCFR3H.
                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLPTSCFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Only under band 2 does closure 3 have names of its
                                                ' own, with FC in characters seven and eight. Under
                                                ' band 1 the same closure value is grouped with 2
                                                ' and 4.
                                                Case 3              'Front Closure with Lace Overlay
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    ' Example: cup style 1, band 2, back style 1,
                                                                    ' closure 3, one seam and BraCupSeam 1 give
                                                                    ' FLPTSCFC2H.
                                                                    SymbolName = "FLPTSCFC2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLPTSCFC2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            ' Two seams under closure 3 give FLPTSCFC3H, the
                                                            ' ninth name for this back style.
                                                            SymbolName = "FLPTSCFC3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Curved back under band 2: the same three closure groups
                                        ' as the straps branch, with SP in characters five and
                                        ' six.
                                        Case 2      'Curved
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLPTSPBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLPTSPBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLPTSPBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2 and 4 share the FR names for the curved
                                                ' back, as they do for the straps back.
                                                Case 2, 4           'Front Closure Plain, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLPTSPFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLPTSPFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLPTSPFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closure 3 for the curved back: three FC names,
                                                ' chosen by the seam fields.
                                                Case 3              'Front Closure with Lace Overlay
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLPTSPFC2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLPTSPFC2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLPTSPFC3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Triangle back under band 2. Together with the two back
                                        ' styles above it, this completes the 27 names for this
                                        ' band under cup style 1.
                                        Case 3      'Triangle
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLPTSTBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLPTSTBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLPTSTBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2 and 4 again share FR names; closure 3
                                                ' has its own branch below.
                                                Case 2, 4           'Front Closure Plain, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLPTSTFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLPTSTFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLPTSTFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closure 3 for the triangle back: FLPTSTFC2H,
                                                ' FLPTSTFC2D or FLPTSTFC3H.
                                                Case 3              'Front Closure with Lace Overlay
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "FLPTSTFC2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "FLPTSTFC2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "FLPTSTFC3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select
                                    End Select
                            End Select

                        ' Cup style 2 copies the whole tree of cup style 1, value for value; only
                        ' the first two characters change to ST. A change to the closure grouping
                        ' or the seam rules in one cup style branch has to be made in the other
                        ' two to keep all three alike.
                        Case 2
                            Select Case udtStyle.BraLowerBand
                                Case 1          'Magic Bands
                                    Select Case udtStyle.BraBackStyle
                                        Case 1      'Back Straps
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    ' Back closure under cup style 2, band 1 and the
                                                    ' straps back: the same seam logic as under cup
                                                    ' style 1.
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    ' Path 2,1,1,1 with one seam and BraCupSeam 1 gives
                                                                    ' STFLSCBK2H, the counterpart of FLFLSCBK2H.
                                                                    SymbolName = "STFLSCBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STFLSCBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STFLSCBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2, 3 and 4 are grouped here as under cup
                                                ' style 1 with Magic Bands.
                                                Case 2, 3, 4            'Front Closure Plain, Views, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STFLSCFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STFLSCFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        ' Two seams under a front closure give STFLSCFR3H.
                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STFLSCFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Curved back for cup style 2 and band 1: SP in characters
                                        ' five and six.
                                        Case 2      'Curved
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STFLSPBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STFLSPBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STFLSPBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' The front-closure group for the curved back shares
                                                ' names across closures 2, 3 and 4.
                                                Case 2, 3, 4            'Front Closure Plain, Views, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STFLSPFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STFLSPFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STFLSPFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Triangle back for cup style 2 and band 1, the last of
                                        ' the 18 names in this band branch.
                                        Case 3      'Triangle
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STFLSTBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STFLSTBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STFLSTBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2, 3 and 4 under the triangle back give
                                                ' STFLSTFR2H, STFLSTFR2D or STFLSTFR3H.
                                                Case 2, 3, 4            'Front Closure Plain, Views, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STFLSTFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STFLSTFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STFLSTFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select
                                    End Select

                                ' Plastic band under cup style 2, with the same three-group split
                                ' of closures as under cup style 1.
                                Case 2          'Plastic Cups
                                    Select Case udtStyle.BraBackStyle
                                        Case 1      'Back Straps
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    ' Back closure: STPTSCBK2H, STPTSCBK2D or
                                                    ' STPTSCBK3H, chosen by the seam fields.
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STPTSCBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STPTSCBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STPTSCBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2 and 4 share the FR names here too.
                                                Case 2, 4            'Front Closure Plain, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STPTSCFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STPTSCFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STPTSCFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closure 3 takes the FC names under cup style 2.
                                                Case 3              'Front Closure with Lace Overlay
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    ' Example: cup style 2, band 2, back style 1,
                                                                    ' closure 3, one seam and BraCupSeam 1 give
                                                                    ' STPTSCFC2H.
                                                                    SymbolName = "STPTSCFC2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STPTSCFC2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STPTSCFC3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Curved back under the plastic band for cup style 2.
                                        Case 2      'Curved
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STPTSPBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STPTSPBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STPTSPBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2 and 4 share names for the curved back;
                                                ' closure 3 follows below.
                                                Case 2, 4            'Front Closure Plain, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STPTSPFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STPTSPFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STPTSPFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closure 3 for the curved back gives the three
                                                ' STPTSPFC names.
                                                Case 3              'Front Closure with Lace Overlay
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STPTSPFC2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STPTSPFC2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STPTSPFC3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Triangle back under the plastic band for cup style 2.
                                        Case 3      'Triangle
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STPTSTBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STPTSTBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STPTSTBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2 and 4 under the triangle back share the
                                                ' STPTSTFR names.
                                                Case 2, 4            'Front Closure Plain, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STPTSTFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STPTSTFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STPTSTFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closure 3 under the triangle back; the worked path
                                                ' shown below ends in this branch.
                                                Case 3              'Front Closure with Lace Overlay
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "STPTSTFC2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                ' Worked path: UStyle "Unwired Bra",
                                                                ' BraUpperCupStyle 2, BraLowerBand 2, BraBackStyle
                                                                ' 3, BraClosure 3, BraNumCupSeams 1 and BraCupSeam 2
                                                                ' pass through the cup style 2, plastic band,
                                                                ' triangle back and closure 3 branches to this case,
                                                                ' so the placed name is STPTSTFC2D.
                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "STPTSTFC2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "STPTSTFC3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select
                                    End Select
                            End Select

                        ' Cup style 3 is the last copy of the tree, with DM as the first two
                        ' characters. No Case Else follows it, so cup style values above 3 place
                        ' nothing.
                        Case 3
                            Select Case udtStyle.BraLowerBand
                                Case 1          'Magic Bands
                                    Select Case udtStyle.BraBackStyle
                                        Case 1      'Back Straps
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    ' Path 3,1,1,1 with one seam and BraCupSeam 1 gives
                                                                    ' DMFLSCBK2H.
                                                                    SymbolName = "DMFLSCBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMFLSCBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMFLSCBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Same grouping of closures 2, 3 and 4 as in the
                                                ' other Magic Bands branches.
                                                Case 2, 3, 4            'Front Closure Plain, Views, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMFLSCFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMFLSCFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMFLSCFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Curved back for cup style 3 and band 1.
                                        Case 2      'Curved
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMFLSPBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMFLSPBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMFLSPBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2, 3 and 4 for the curved back give the
                                                ' DMFLSPFR names.
                                                Case 2, 3, 4            'Front Closure Plain, Views, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMFLSPFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMFLSPFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMFLSPFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Triangle back for cup style 3 and band 1.
                                        Case 3      'Triangle
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMFLSTBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMFLSTBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMFLSTBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Front closure under the triangle back: DMFLSTFR2H,
                                                ' DMFLSTFR2D or DMFLSTFR3H.
                                                Case 2, 3, 4            'Front Closure Plain, Views, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMFLSTFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMFLSTFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMFLSTFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select
                                    End Select

                                ' Plastic band for cup style 3, again with three closure groups
                                ' per back style.
                                Case 2          'Plastic Cups
                                    Select Case udtStyle.BraBackStyle
                                        Case 1      'Back Straps
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMPTSCBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMPTSCBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMPTSCBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2 and 4 share names; closure 3 is handled
                                                ' separately below.
                                                Case 2, 4            'Front Closure Plain, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMPTSCFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMPTSCFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMPTSCFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closure 3 gives the DMPTSCFC names for the straps
                                                ' back.
                                                Case 3              'Front Closure with Lace Overlay
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMPTSCFC2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMPTSCFC2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMPTSCFC3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Curved back under the plastic band for cup style 3.
                                        Case 2      'Curved
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMPTSPBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMPTSPBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMPTSPBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2 and 4 for the curved back share the
                                                ' DMPTSPFR names.
                                                Case 2, 4            'Front Closure Plain, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMPTSPFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMPTSPFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMPTSPFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closure 3 for the curved back gives the DMPTSPFC
                                                ' names.
                                                Case 3              'Front Closure with Lace Overlay
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMPTSPFC2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMPTSPFC2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMPTSPFC3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select

                                        ' Triangle back under the plastic band for cup style 3,
                                        ' the last back-style branch in the bra tree.
                                        Case 3      'Triangle
                                            Select Case udtStyle.BraClosure
                                                Case 1      'Back Closure
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMPTSTBK2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMPTSTBK2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMPTSTBK3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closures 2 and 4 under the triangle back share the
                                                ' DMPTSTFR names.
                                                Case 2, 4            'Front Closure Plain, Pigeon Pair
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMPTSTFR2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMPTSTFR2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            SymbolName = "DMPTSTFR3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select

                                                ' Closure 3 under the triangle back gives the
                                                ' DMPTSTFC names.
                                                Case 3              'Front Closure with Lace Overlay
                                                    Select Case udtStyle.BraNumCupSeams

                                                        Case 1          'One Cup Seam
                                                            Select Case udtStyle.BraCupSeam
                                                                Case 1          '1-Hole Closure
                                                                    SymbolName = "DMPTSTFC2H"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                                                Case 2          '2-D Ring Closure
                                                                    SymbolName = "DMPTSTFC2D"
                                                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                            End Select

                                                        Case 2          'Two Cup Seams
                                                            ' The last name in the bra tree: path 3,2,3,3 with
                                                            ' two seams gives DMPTSTFC3H. Across the three cup
                                                            ' styles the tree holds 135 names, 45 per cup style
                                                            ' (18 under band 1 and 27 under band 2).
                                                            SymbolName = "DMPTSTFC3H"
                                                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                                                    End Select
                                            End Select
                                    End Select
                            End Select
                    End Select

                ' Unlike the bra tree, this style reads only BraClosure and has a Case Else, so
                ' every call with this text places exactly one symbol.
                Case "Full Coverage Bra"
                    ' The closure codes here match those of Waist Cincher for hooks, 2, but add 4
                    ' for Velcro strips.
                    Select Case udtStyle.BraClosure
                        Case 2        '2 - Front Closure With Hooks
                            SymbolName = "FullCoverageFrontHooks"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Closure 4 has its own symbol here, while closures 1, 3, 5, 6 and 0 all
                        ' reach the fallback.
                        Case 4       '4 - Front Closure With Velcro Strips
                            SymbolName = "FullCoverageVelcro"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' The fallback covers every closure value not listed above, so an unset or
                        ' out-of-range closure still gives a front view.
                        Case Else
                            SymbolName = "FullCoverage"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Longline reads no numeric field and places one symbol per call.
                Case "Longline Bra"
                    SymbolName = "Longline"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Single symbol, chosen by the style text alone, as for Longline.
                Case "Seamless Bra"
                    SymbolName = "SeamlessBra"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Single symbol, with no field below the style text affecting it.
                Case "Decollete"
                    SymbolName = "DecolleteBra"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Single symbol, like the three styles above.
                Case "Pasties"
                    SymbolName = "Pasties"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Teddy builds the view from two separate choices under each Styleline: a body
                ' symbol chosen by Casing and, for Styleline 1 to 3, a strap symbol chosen by
                ' StrapStyle. Styleline values outside 1 to 4 place nothing.
                Case "Teddy"
                    ' Styleline values 1 to 4 each have a body pair (plain and Casing variant).
                    ' Only 1, 2 and 3 also have straps.
                    Select Case udtStyle.Styleline
                        Case 1
                            ' The two cases compare Casing with 0 and with bShowLines. A Casing
                            ' equal to neither places no body symbol, yet the strap selection
                            ' below still runs, so the view may show straps alone.
                            Select Case udtStyle.Casing
                                ' Casing 0 selects the plain body symbol for Styleline 1.
                                Case 0
                                    SymbolName = "StraightTeddy"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' This label is the variable bShowLines, which holds True. The
                                ' case is reached when Casing compares equal to True under Visual
                                ' Basic's conversion rules for Casing's declared type.
                                Case bShowLines
                                    SymbolName = "StraightTeddyCasing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' Runs after the body choice, so the strap symbol is always placed
                            ' second. StrapStyle 0, and any value other than 1, adds nothing.
                            Select Case udtStyle.StrapStyle
                                ' An empty case: StrapStyle 0 matches and places nothing, the same
                                ' outcome as an unlisted value.
                                Case 0       'No Straps

                                ' Styleline 1 and 2 use the same strap symbol, so a change to
                                ' StraightCamisoleStraps shows on both teddy styles.
                                Case 1       'Straight Straps
                                    SymbolName = "StraightCamisoleStraps"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select


                        ' Styleline 2 mirrors Styleline 1 with V-named body symbols and the same
                        ' straps.
                        Case 2

                            Select Case udtStyle.Casing
                                Case 0
                                    SymbolName = "VTeddy"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Same bShowLines comparison as for Styleline 1, choosing the
                                ' Casing variant of the V body.
                                Case bShowLines
                                    SymbolName = "VTeddyCasing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' Same strap rule as for Styleline 1: only StrapStyle 1 adds a symbol.
                            Select Case udtStyle.StrapStyle
                                Case 0       'No Straps

                                Case 1       'Straight Straps
                                    SymbolName = "StraightCamisoleStraps"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' Styleline 3 has its own body pair and, unlike 1 and 2, its own strap
                        ' symbol.
                        Case 3
                            Select Case udtStyle.Casing
                                Case 0
                                    SymbolName = "BraTopTeddy"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Casing variant for Styleline 3, reached the same way as in the
                                ' branches above.
                                Case bShowLines
                                    SymbolName = "BraTopTeddyCasing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' Strap choice for Styleline 3, run after its body symbol.
                            Select Case udtStyle.StrapStyle
                                Case 0       'No Straps

                                Case 1       'Straight Straps
                                    ' BraTopStraps is used only here; the other teddy styles
                                    ' either share the camisole straps or have none.
                                    SymbolName = "BraTopStraps"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Styleline 4 has no strap selection, so StrapStyle is ignored and only
                        ' the body symbol chosen by Casing is placed.
                        Case 4
                            Select Case udtStyle.Casing
                                Case 0
                                    SymbolName = "TankTeddy"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Casing variant of the tank body; no other symbol follows it for
                                ' this style.
                                Case bShowLines
                                    SymbolName = "TankTeddyCasing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Body Shaper stacks up to four symbols, all at dpP0: side gathers, a body chosen
                ' by Styleline, straps for Styleline 1 and 2, and a leg cut chosen by
                ' LeotardLegStyle. They are placed in that order.
                Case "Body Shaper"
                    ' Placed before any field is read, so even with an unmatched Styleline and leg
                    ' style the view holds this one symbol.
                    SymbolName = "SideGathers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Styleline 1 and 2 get a body and optional straps, 3 and 4 get a body only,
                    ' and any other value adds no body.
                    Select Case udtStyle.Styleline
                        Case 1
                            SymbolName = "BodyShaper"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            ' StrapStyle 1 adds BodyShaperStraps; 0 or any other value adds none.
                            Select Case udtStyle.StrapStyle
                                Case 0       'No Straps

                                Case 1       'Straight Straps
                                    SymbolName = "BodyShaperStraps"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' V-neck body with the same strap symbol as Styleline 1, so both share one
                        ' strap drawing.
                        Case 2
                            SymbolName = "BodyShaperVNeck"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.StrapStyle
                                Case 0       'No Straps

                                Case 1       'Straight Straps
                                    SymbolName = "BodyShaperStraps"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Styleline 3 and 4 have no strap selection, so StrapStyle has no effect
                        ' on them.
                        Case 3
                            SymbolName = "BodyShaperBraTop"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' Tank body for Styleline 4, placed after the side gathers and before the
                        ' leg cut.
                        Case 4
                            SymbolName = "BodyShaperTank"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                    ' Runs for every Body Shaper, whatever Styleline held. Values 1 to 4 add one
                    ' leg-cut symbol each, and any other value adds none.
                    Select Case udtStyle.LeotardLegStyle
                        ' Example: Styleline 2, StrapStyle 1 and LeotardLegStyle 1 place
                        ' SideGathers, BodyShaperVNeck, BodyShaperStraps and HipCut, in that
                        ' order.
                        Case 1
                            SymbolName = "HipCut"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "HighHipCut"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "HighCut"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        ' LeotardLegStyle 4 is the highest value handled; 5 or 0 leave the view
                        ' with no leg cut.
                        Case 4
                            SymbolName = "ThighCut"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' The corset texts from here to 18th Corset place one fixed symbol each, except
                ' 17th Corset 2, which reads BraClosure.
                Case "16th Early Corset 1"
                    SymbolName = "16EarlyCorset1"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' One fixed symbol, reading no numeric field.
                Case "16th Early Corset 2"
                    SymbolName = "16EarlyCorset2"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' One fixed symbol, reading no numeric field.
                Case "16th Late Corset"
                    SymbolName = "16LateCorset"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' One fixed symbol; the symbol name does not match the style text word for word,
                ' so searches by text will not find it.
                Case "17th Corset 1"
                    SymbolName = "17Corset"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' The only one of these corset styles whose symbol depends on a numeric field.
                Case "17th Corset 2"
                    ' Only closure 6 changes the symbol. Every other value, including the 2 that
                    ' Paneled Corset and Waist Cincher treat as hooks, gives the plain front.
                    Select Case udtStyle.BraClosure
                        Case 6              'Lace Over Closure
                            SymbolName = "17Corset2LaceFront"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "17Corset2Front"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' One fixed symbol, reading no numeric field.
                Case "18th Corset"
                    SymbolName = "18Corset"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Reads Styleline before BraClosure. Only Styleline 1 and 3 are handled, so 2 or
                ' 4, which Teddy and Body Shaper accept, place nothing here.
                Case "Paneled Corset"
                    Select Case udtStyle.Styleline
                        Case 1      'Corset
                            Select Case udtStyle.BraClosure
                                ' The closure codes here match Waist Cincher's: 2 selects hooks
                                ' and 6 selects lacing.
                                Case 2
                                    SymbolName = "PaneledCorsetFrontHooks"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Closure 6 selects the lacing front; the same code selects lace
                                ' fronts for the other corset styles.
                                Case 6
                                    SymbolName = "PaneledCorsetFrontLacing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Fallback for every other closure value, so Styleline 1 always
                                ' places a symbol.
                                Case Else
                                    SymbolName = "PaneledCorset"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Styleline 3 ignores BraClosure entirely.
                        Case 3      'Bra Top
                            SymbolName = "BraTopCorset"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Uses the same rule as 17th Corset 2: closure 6 picks the lace front symbol and
                ' every other value the plain front.
                Case "Corset Stay 1"
                    Select Case udtStyle.BraClosure
                        Case 6              'Lace Over Closure
                            SymbolName = "RenStay1FrontLace"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RenStay1Front"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' The same closure rule as Corset Stay 1, with its own pair of symbols.
                Case "Corset Stay 2"
                    Select Case udtStyle.BraClosure
                        Case 6              'Lace Over Closure
                            SymbolName = "RenStay2FrontLace"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "RenStay2Front"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Three outcomes by closure. The order of the cases does not matter, because each
                ' one tests a single distinct value.
                Case "Waist Cincher"
                    ' Closure 6 gives lacing and closure 2 gives hooks, matching the Paneled
                    ' Corset codes.
                    Select Case udtStyle.BraClosure
                        Case 6              'Lace Over Closure
                            SymbolName = "WaistCincherLacing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Closure 2 is the hooks code here, as it is for Full Coverage and Paneled
                        ' Corset.
                        Case 2        '2 - Front Closure With Hooks
                            SymbolName = "WaistCincherHooks"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Catches every other closure value, so this style always places a symbol.
                        Case Else
                            SymbolName = "WaistCincher"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

            End Select


            ' ReturnVal is module-level and is simply overwritten here. Nothing in this method
            ' reads it afterwards, so the deselect result does not change the flow.
            ReturnVal = gsDrawFrontCAD.DeSelectAll()

            ' The view becomes visible here, after all placing is done. If an exception occurs
            ' before this line, the Catch shows the view and the back is not drawn.
            gsDrawFrontCAD.Visible = True
            ' Runs after the view is shown and after every placement, so it acts on the complete
            ' front drawing before the back is started.
            gsDrawFrontCAD.ZoomAllTool()

            '*** Now do the foundation Back

            GetFoundationBackDrawing()

        Catch ex As Exception
            ' Errors are passed on with this method's name and are not rethrown, so the caller
            ' always returns normally. The front view is shown again, and may be partly drawn.
            gsDrawFrontCAD.Visible = True
            ' Because the back drawing is called inside the Try, an exception that escapes
            ' GetFoundationBackDrawing also lands here and is reported under this method's name,
            ' not the back routine's.
            GeneralError(System.Reflection.MethodBase.GetCurrentMethod.Name, ex)
        End Try
    End Sub
End Module
