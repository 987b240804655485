' Builds the back view of a toddler garment by placing named symbols on the shared back CAD view,
' gsDrawBackCAD. One routine reads the chosen style names in udtStyleText and the numeric options
' in udtStyle. It hands each symbol name through SymbolName to PlaceBackDrawingSymbolBP. It runs a
' series of Select Case passes over the upper style: generic sides and hem, the style's own body
' and waist, neckline, hemline band, sleeves, then pleats. The neckline, leotard legs, pants hem,
' sleeves and pleats are passed to their own routines. Because every choice is read straight from
' udtStyle and udtStyleText, both must hold the current selection before this routine is called.
Partial Module modDrawingsBack

    '********************************************************************************************
    'Procedure:  GetToddlerBackDrawing
    'Purpose:    Controls standard symbol placement for the back side view drawing for toddlers
    '********************************************************************************************
    Friend Sub GetToddlerBackDrawing()
        ' The order is fixed: outline and style pieces first, then neckline, hemline treatment,
        ' sleeves and pleats, then deselect, show and zoom. Every symbol goes in at the same
        ' point, dpP0, and nothing here offsets one symbol from another.
        Try
            ' The view stays hidden from here until every symbol is placed. If any step below
            ' throws, the catch only logs, so the drawing is left hidden and only partly built.
            gsDrawBackCAD.Visible = False
            ' Every call rebuilds the back view from nothing, so symbols from a previously chosen
            ' style never carry over.
            gsDrawBackCAD.ClearDrawing()

            ' This places side seams and a short hem for the short top styles only. A HemlineSweep
            ' of 2 picks the flared set, and every other value, including 0, falls to the straight
            ' set; every sweep choice in this routine works the same way.
            Select Case udtStyleText.UStyle
                ' Only these seven upper styles get a generic side and short hem from this block.
                ' Cape, Vest and all dresses, skirts and pants draw their sides in the style block
                ' that follows, or not at all. Example: Tee Shirt with HemlineSweep 2 places
                ' FlaredUpperSide, FlaredLowerSide and FlaredShortHem here, then Casual in the
                ' next block.
                Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Tie Top", "Sweatshirt"
                    ' The flared and straight sets each hold three symbols: upper side, lower side
                    ' and short hem. Only the shape of these sides follows the sweep. The body
                    ' symbol each style adds in the next block is the same for either sweep.
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "FlaredUpperSide"
                            ' Each call passes the name assigned on the line just before it, so
                            ' every assignment and call pair must stay together and in that order.
                            ' The call reads SymbolName as it stands at that moment.
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredShortHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Any sweep code other than 2 lands here and draws straight. Adding a new
                        ' flared variant would need a new case in this select and in every other
                        ' sweep select in the routine, since each one repeats the same two-way
                        ' split.
                        Case Else '1
                            SymbolName = "StraightUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightShortHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' This block adds the style-specific pieces. Raglan and Tie Top have no case here, so
            ' their outline comes only from the block above, and any other style with no case adds
            ' nothing in this block.
            Select Case udtStyleText.UStyle
                ' Each case below adds the body symbols for one upper style. Shirt takes Classic,
                ' while Tee Shirt and Sweatshirt share the Casual symbol. Because the first block
                ' already placed sides and hem for these short tops, their cases here add only the
                ' bodice piece.
                Case "Shirt"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tee Shirt"
                    SymbolName = "Casual"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Tank"
                    ' Tank's Sleeveless symbol does not stop the sleeve step later on. Tank is not
                    ' in the no-sleeve list, so a Tank with SleeveStyle above 0 still gets the
                    ' sleeve drawing as well.
                    SymbolName = "Sleeveless"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Kimono"
                    ' Kimono is in the neckline list and the short hemline list, and is not in the
                    ' no-sleeve list. Its back can therefore gain a neckline, a hem band and
                    ' sleeves on top of this symbol.
                    SymbolName = "Kimono"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Sweatshirt"
                    SymbolName = "Casual"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' Sweatshirt ribbing is placed here whatever the sweep. Sweatshirt is not in
                    ' the hemline treatment list below, so this is its only hem band.
                    SymbolName = "StraightRibbingShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Vest adds its back piece over the Classic outline and gets no sleeves below.
                Case "Vest"
                    ' Vest is in neither the side-and-hem block nor any hemline list. Its back
                    ' therefore shows only Classic, ClassicVestBack and the neckline, plus pleats
                    ' if any pleat flag is set.
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ClassicVestBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Dress Shirt is outside the first block and every hemline list, so no side or hem
                ' symbol is placed for it. It does get a neckline and, when SleeveStyle is above
                ' 0, sleeves.
                Case "Dress Shirt"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "DressShirtBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Cape is not in the first block, so its side and hem come only from here and are
                ' always flared.
                Case "Cape"
                    SymbolName = "CapeShort"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlaredShortHem"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Shrug places a single symbol. It is not in the neckline list, but it is not
                ' excluded from sleeves either. A shrug with SleeveStyle above 0 therefore gets
                ' ShrugBack plus the sleeve drawing, and nothing more apart from any pleats.
                Case "Shrug"
                    SymbolName = "ShrugBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Capelet draws only its own symbol here. It gets a neckline below, but it is in
                ' the no-sleeve list and in no hemline list.
                Case "Capelet"
                    SymbolName = "Capelet"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Bolero adds BoleroBack over Classic. It is not in the neckline list, so unlike
                ' Vest and Dress Shirt it gets no neckline. Sleeves still follow SleeveStyle.
                Case "Bolero"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BoleroBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Jumpsuit stacks seven symbols: Classic, its own Jumpsuit piece, FOpenBJewel,
                ' BackEmpire, FittedLowerSide and both crotch symbols. HemlineSweep is never read
                ' for it. Its hem comes from GetToddlerBackPantsHemlineDrawing later, and it gets
                ' a neckline and, when SleeveStyle is above 0, sleeves.
                Case "Jumpsuit"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Jumpsuit"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FOpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackEmpire"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Playsuit places no Classic symbol, and it gets no neckline below.
                Case "Playsuit"
                    ' Playsuit is in the no-sleeve list and takes its leg hem from the pants
                    ' hemline routine. Its whole back is these four symbols, that hem and any
                    ' pleats.
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PlaysuitZipper"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Overalls places BackCrotch but not PantCrotch, unlike Jumpsuit, Playsuit and
                ' Sleeper. It has no neckline and no sleeves. Its hem comes from the pants hemline
                ' routine.
                Case "Overalls"
                    SymbolName = "OverallsBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Sleeper uses the Jumpsuit symbol without Classic; it still gets a neckline
                ' below.
                Case "Sleeper"
                    ' Sleeper places the same six non-Classic symbols as Jumpsuit, with the two
                    ' crotch symbols in the other order. Like Jumpsuit, it gets the pants hem, a
                    ' neckline and, when SleeveStyle is above 0, sleeves.
                    SymbolName = "Jumpsuit"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FOpenBJewel"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackEmpire"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Leotard takes FittedUpperSide here in place of a straight or flared side.
                ' HemlineSweep is never read for it, and it is in no hemline list. Nothing in this
                ' routine adds a lower edge for it beyond what GetLeotardLegStyleBackDrawing
                ' places.
                Case "Leotard"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedUpperSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    ' The leotard's leg openings are chosen in GetLeotardLegStyleBackDrawing,
                    ' after the bodice and upper side are in.
                    GetLeotardLegStyleBackDrawing()

                ' One Piece Dress has no skirt-style choice, so the sweep alone picks its sides.
                ' The flared set has three symbols and no lower side; the straight set has four.
                ' With HemlineSweep 2 the case places 4 symbols in all, counting Classic, and with
                ' any other sweep it places 5.
                Case "One Piece Dress"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' This sweep split is repeated word for word for Jumper, Princess, Yoked Dress
                    ' and the Straight and Gored skirts of Two Piece Dress. A change to either set
                    ' must be made in each of those places to keep the dresses alike.
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "FlaredUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else   '1
                            SymbolName = "StraightUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Two Piece Dress runs three selects in turn: Classic, then a waistline, then
                ' skirt pieces chosen by LStyle. The waistline select and the skirt select each
                ' read HemlineSweep on their own.
                Case "Two Piece Dress"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' The waistline seam follows the same sweep choice as the skirt sides, so a
                    ' flared skirt always gets the flared waistline.
                    Select Case udtStyle.HemlineSweep
                        ' Example: HemlineSweep 2 gives FlaredWaistline, while 1, 0 or 3 all give
                        ' StraightWaistline.
                        Case 2
                            SymbolName = "FlaredWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else   '1
                            SymbolName = "StraightWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' A skirt style with no case here leaves the dress with only the bodice and
                    ' waistline. Gathered, Circle and Handkerchief always use the straight upper
                    ' side, whatever the sweep.
                    Select Case udtStyleText.LStyle
                        ' A Straight skirt places exactly the same sweep set as One Piece Dress
                        ' under the waistline.
                        Case "Straight"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "StraightUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Gathered, Circle and Handkerchief each place two symbols and no knee or
                        ' knee hem symbol here. Example: LStyle Circle with HemlineSweep 2 still
                        ' gets FlaredWaistline from the select above, but StraightUpperSide and
                        ' CircleSkirt here.
                        Case "Gathered"
                            SymbolName = "StraightUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "GatheredSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Circle"
                            SymbolName = "StraightUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "CircleSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Gored"
                            ' Gored adds the princess seam down to the knee, then the same sweep
                            ' set as Straight.
                            SymbolName = "PrincessKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            ' Example: Gored with HemlineSweep 2 gives Classic, FlaredWaistline,
                            ' PrincessKnee, FlaredUpperSide, FlaredKnee and FlaredKneeHem, six
                            ' symbols in all.
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "StraightUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case "Handkerchief"
                            SymbolName = "StraightUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "HandkerchiefSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Yoked Dress places YokedDress over Classic. Unlike Two Piece Dress, it then uses
                ' one sweep set for every LStyle, so Straight, Circle, Handkerchief and Gored add
                ' nothing of their own.
                Case "Yoked Dress"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "YokedDress"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Only a Gathered skirt adds gathers under the yoke. The sweep set below is
                    ' placed for every skirt style.
                    Select Case udtStyleText.LStyle
                        ' Only a Gathered LStyle adds a symbol in this select. Every other LStyle
                        ' text falls through with no case and leaves just the yoke above the sweep
                        ' set.
                        Case "Gathered"
                            SymbolName = "YokeGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' Example: HemlineSweep 2 with LStyle Gathered gives Classic, YokedDress,
                    ' YokeGathers, FlaredUpperSide, FlaredKnee and FlaredKneeHem, six symbols.
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "FlaredUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else   '1
                            SymbolName = "StraightUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Drop Waist Dress"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' The drop waistline follows the sweep only for Straight and Gored. Gathered,
                    ' Circle and Handkerchief always take the straight drop waistline with
                    ' straight sides. A skirt style with no case here leaves only the bodice.
                    Select Case udtStyleText.LStyle
                        ' Straight places the drop waistline first, in the sweep's shape, then the
                        ' same side and knee symbols as One Piece Dress. As there, the flared
                        ' branch carries no lower side.
                        Case "Straight"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredDropWaistline"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "StraightDropWaistline"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Gathered, Circle and Handkerchief each place four symbols: the straight
                        ' drop waistline, both straight sides and one Drop skirt symbol.
                        ' HemlineSweep is not read, so a sweep of 2 changes nothing here, though
                        ' the hemline band below still follows it.
                        Case "Gathered"
                            SymbolName = "StraightDropWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "DropGathered"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Circle"
                            SymbolName = "StraightDropWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "DropCircle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Handkerchief"
                            SymbolName = "StraightDropWaistline"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "DropHandkerchief"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Gored puts a drop princess seam ahead of the waistline. Example:
                        ' HemlineSweep 2 gives FlaredDropPrincessKnee, FlaredDropWaistline,
                        ' FlaredUpperSide, FlaredKnee and FlaredKneeHem, with no lower side. Any
                        ' other sweep gives six Straight symbols.
                        Case "Gored"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredDropPrincessKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredDropWaistline"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "StraightDropPrincessKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightDropWaistline"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                Case "Empire Waist Dress"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Here the pattern is the reverse of the drop waist dress. Gathered, Circle
                    ' and Handkerchief always take the flared empire waist and flared upper side,
                    ' and only Straight and Gored follow the sweep.
                    Select Case udtStyleText.LStyle
                        ' Straight has the same shape as the drop waist Straight case, with the
                        ' empire waist symbol in place of the drop waistline.
                        Case "Straight"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredEmpireWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "StraightEmpireWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' These three use FlaredEmpireUpperSide rather than FlaredUpperSide, and
                        ' each adds one Empire skirt symbol. Each of them places three symbols,
                        ' and none places a knee or knee hem symbol.
                        Case "Gathered"
                            SymbolName = "FlaredEmpireWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredEmpireUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "EmpireGatheredSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Circle"
                            SymbolName = "FlaredEmpireWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredEmpireUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "EmpireCircleSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case "Handkerchief"
                            SymbolName = "FlaredEmpireWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredEmpireUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "EmpireHandkerchiefSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Gored starts with an empire princess seam in the sweep's shape, then the
                        ' empire waist and the usual side and knee set. The straight branch places
                        ' six symbols and the flared branch five.
                        Case "Gored"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredEmpirePrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredEmpireWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "StraightEmpirePrincess"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightEmpireWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightUpperSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Sundress gets no Classic symbol. It is absent from the neckline list and present
                ' in the no-sleeve list below, so its back bodice comes only from these symbols.
                Case "Sundress"
                    ' Neither branch places an upper side symbol. Each starts with its own
                    ' Sundress back symbol, and only the straight branch adds StraightLowerSide.
                    ' Sundress is in the knee hemline list, so a hem band can still follow.
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "SundressFlaredBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else   '1
                            SymbolName = "SundressBack"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Jumper uses its own outline in place of Classic. It gets a neckline below but no
                ' sleeves.
                Case "Jumper"
                    ' Jumper's sides and knee hem come from the same sweep split as One Piece
                    ' Dress. It is in the neckline list and the knee hemline list, and it is
                    ' excluded from sleeves.
                    SymbolName = "Jumper"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "FlaredUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else   '1
                            SymbolName = "StraightUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Princess differs from One Piece Dress only by ShoulderPrincess, which is placed
                ' between Classic and the sides. It gets a neckline, a knee hem band and, when
                ' SleeveStyle is above 0, sleeves.
                Case "Princess"
                    SymbolName = "Classic"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShoulderPrincess"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "FlaredUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else   '1
                            SymbolName = "StraightUpperSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Skirt"
                    ' Only closure codes 6 and 4 add a closure here; any other value adds none.
                    ' The skirt styles below then add their own waist symbols on top.
                    Select Case udtStyle.UClosure
                        ' Both codes add WaistbandSkirtButton; 6 pairs it with ToddlerSngKnee and
                        ' 4 pairs it with ToddlerZipKnee. This runs before and apart from the
                        ' LStyle select, so a skirt whose LStyle has no case below still shows
                        ' these closure symbols.
                        Case 6
                            SymbolName = "WaistbandSkirtButton"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ToddlerSngKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "WaistbandSkirtButton"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ToddlerZipKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    Select Case udtStyleText.LStyle
                        ' A straight skirt's sides follow the sweep. Flared places FlaredSkirt and
                        ' FlaredKneeHem with no FittedLowerSide. Straight places FittedLowerSide,
                        ' StraightSkirt and StraightKneeHem.
                        Case "Straight"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredSkirt"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "FittedLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightSkirt"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            ' LWaist 1, 12 and 10 each have a case. Any other value, including 0,
                            ' gets the elastic waist with gathers.
                            Select Case udtStyle.LWaist
                                ' This four-way LWaist choice appears again for Gored, Yoked and
                                ' Flounced skirts and for Classic Pants and Culottes, so a change
                                ' to one waist code must be made in each place. Example: LWaist 10
                                ' places ElasticWaist, ElasticGathers and Drawstring, three
                                ' symbols.
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 10
                                    SymbolName = "ElasticWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Drawstring"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' Gathered places its skirt symbol before reading LWaist and has no sweep
                        ' choice. HemlineSweep reaches a gathered skirt only through the hemline
                        ' band below.
                        Case "Gathered"
                            SymbolName = "GatheredSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.LWaist
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                                    ' This zipper applies only to a waistband waist; the other
                                    ' waists add no closure in this branch.
                                    If udtStyle.UClosure = 4 Then
                                        ' With closure 4 the closure select at the top of this
                                        ' case has already placed WaistbandSkirtButton and
                                        ' ToddlerZipKnee. A gathered skirt with LWaist 1 and
                                        ' closure 4 therefore gets those, plus ToddlerZipShort and
                                        ' WaistbandSkirtButton placed a second time.
                                        SymbolName = "ToddlerZipShort"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                        SymbolName = "WaistbandSkirtButton"
                                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    End If
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 10
                                    SymbolName = "ElasticWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Drawstring"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                ' Unlike the other skirt styles, the fallback for a gathered skirt
                                ' adds ElasticWaist without ElasticGathers.
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            End Select

                        ' Circle and Handkerchief skirts always take a waistband, whatever LWaist
                        ' or closure is set.
                        Case "Circle"
                            ' No sweep is read either, so a circle skirt here is fixed at these
                            ' two symbols plus whatever the closure select above added.
                            SymbolName = "CircleSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waistband"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Gored follows Straight with PrincessKnee placed first. It has the same
                        ' sweep split and the same full LWaist choice, including the drawstring
                        ' for LWaist 10.
                        Case "Gored"
                            SymbolName = "PrincessKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredSkirt"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "FittedLowerSide"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightSkirt"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            Select Case udtStyle.LWaist
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 10
                                    SymbolName = "ElasticWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Drawstring"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Handkerchief matches Circle: two fixed symbols, with no sweep or LWaist
                        ' read.
                        Case "Handkerchief"
                            SymbolName = "HandkerchiefSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waistband"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        ' Yoked always places the fitted side and the yoke. LYoke, not LStyle,
                        ' then picks the skirt below the yoke, and the full LWaist choice follows.
                        Case "Yoked"
                            SymbolName = "FittedLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SkirtYoke"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            ' A yoke skirt style with no case here draws only the yoke and the
                            ' side.
                            Select Case udtStyleText.LYoke
                                ' Example: LYoke Circle adds YokedCircle after SkirtYoke, and then
                                ' LWaist picks the waist.
                                Case "Gathered"
                                    SymbolName = "YokedGathered"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case "Circle"
                                    SymbolName = "YokedCircle"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case "Handkerchief"
                                    SymbolName = "YokedHandkerchief"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            Select Case udtStyle.LWaist
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 10
                                    SymbolName = "ElasticWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Drawstring"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Tiered places its side and tier symbols without reading the sweep, so
                        ' only the hemline band below can change with HemlineSweep.
                        Case "Tiered"
                            SymbolName = "FittedLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "TieredSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            ' LWaist 10 has no case here, so a tiered skirt never shows a
                            ' drawstring and gets the elastic pair instead.
                            Select Case udtStyle.LWaist
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Flounced places fixed symbols as Tiered does, but it keeps the LWaist 10
                        ' case, so a flounced skirt can show a drawstring.
                        Case "Flounced"
                            SymbolName = "FittedLowerSide"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlouncedSkirt"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.LWaist
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case 10
                                    SymbolName = "ElasticWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Drawstring"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Both pant styles share this case. The side and crotch symbols go in first, then
                ' the waist chosen by LWaist, then the Jeans detail when the style is Jeans.
                Case "Classic Pants", "Jeans"
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' The zipper is drawn only when the waist is a waistband (LWaist 1) and the
                    ' closure is 4. Elastic and ribbed waists get no closure symbol.
                    Select Case udtStyle.LWaist
                        ' Example: LWaist 1 with UClosure 4 gives Waistband then Zipper. LWaist 1
                        ' with closure 6 gives only Waistband, because this case has no check for
                        ' code 6.
                        Case 1
                            SymbolName = "Waistband"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.UClosure = 4 Then
                                SymbolName = "Zipper"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If

                        Case 12
                            SymbolName = "WaistRibbing"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 10
                            SymbolName = "ElasticWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Drawstring"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ElasticWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' Jeans share the Classic Pants outline and waist choice and add only this
                    ' back detail.
                    If udtStyleText.UStyle = "Jeans" Then
                        SymbolName = "JeansBack"
                        PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End If
                ' Briefs and Bloomers get a fixed set here, with no neckline, hemline treatment or
                ' sleeves below.
                Case "Briefs"
                    ' Briefs always use the elastic waist pair, with no LWaist check, for three
                    ' symbols in all.
                    SymbolName = "BriefsBack"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Bloomers"
                    ' Bloomers place one symbol and nothing else in this routine, apart from
                    ' pleats if a pleat flag is set.
                    SymbolName = "Bloomers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Panel Pants"
                    ' Panel Pants place the fitted lower side, a panel upper side and both crotch
                    ' symbols before the fixed elastic waist and the length symbol.
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PanelUpperSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' Panel Pants always get an elastic waist; LWaist is not read for this style.
                    SymbolName = "ElasticWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' PantLenOption 1 to 5 picks the leg length symbol. Any other value, including
                    ' 0, adds none.
                    Select Case udtStyle.PantLenOption
                        ' Example: PantLenOption 3 places PanelKnee, and 6 places nothing.
                        Case 1
                            SymbolName = "PanelShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PanelBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PanelKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PanelCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "PanelAnkle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Tights"
                    ' Tights read no option at all in this case and always place the same five
                    ' symbols. Their hem comes from the pants hemline routine.
                    SymbolName = "ElasticWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                Case "Culottes"
                    ' Culottes read LWaist the same way as Classic Pants, including the zipper
                    ' only for a waistband with closure 4.
                    Select Case udtStyle.LWaist
                        ' Culottes place no FittedLowerSide, unlike the other pant styles. Their
                        ' waist goes in before the crotch symbols rather than after them.
                        Case 1
                            SymbolName = "Waistband"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.UClosure = 4 Then
                                SymbolName = "Zipper"
                                PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 12
                            SymbolName = "WaistRibbing"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 10
                            SymbolName = "ElasticWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Drawstring"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ElasticWaist"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)

                    ' These are the same 1 to 5 length codes as Panel Pants, and other values add
                    ' no length symbol.
                    Select Case udtStyle.PantLenOption
                        ' Example: PantLenOption 5 places CulottesAnkle after the waist and crotch
                        ' symbols.
                        Case 1
                            SymbolName = "CulottesShorts"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CulottesBermuda"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CulottesKnee"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CulottesCapri"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "CulottesAnkle"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                Case "Sweat Pants"
                    ' Sweat Pants place the same five symbols as Tights, in the same order, with
                    ' no LWaist choice.
                    SymbolName = "ElasticWaist"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "BackCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                ' Skort always takes a waistband, whatever LWaist is set.
                Case "Skort"
                    ' Skort places PantCrotch but not BackCrotch, and a fixed Waistband. Its hem
                    ' comes from the pants hemline routine, and it gets no sleeves.
                    SymbolName = "FittedLowerSide"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Waistband"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
            End Select

            ' Only the listed styles get a neckline. Pants, skirts, Sundress, Shrug, Playsuit,
            ' Overalls, Briefs, Bloomers and every other unlisted style get none.
            Select Case udtStyleText.UStyle
                ' GetNecklineBackDrawing runs only after all body symbols are in. Bunting and
                ' Crawler are listed here but have no case in the style block. For them the
                ' neckline, and sleeves when SleeveStyle is above 0, are the only body detail this
                ' routine adds.
                Case "Shirt", "Tee Shirt", "Tank", "Tie Top", "Raglan", "Sleeper", "Jumper", "Drop Waist Dress", "Empire Waist Dress", "Sweatshirt", "Princess", "Capelet", "Leotard", "Jumpsuit", "Vest", "Dress Shirt", "Kimono", "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Bunting", "Cape", "Crawler"
                    GetNecklineBackDrawing()
            End Select

            ' HemlineTreatment 1, 2 and 8 pick a ruffle, flounce or ribbing band, and any other
            ' value adds none. Short tops take the Short symbols and dresses and skirts take the
            ' Knee symbols, each flared only when HemlineSweep is 2.
            Select Case udtStyleText.UStyle
                ' Sweatshirt and Cape are left out of this short list. Sweatshirt already has its
                ' ribbing, and Cape has its own flared case below. Example: Tank with
                ' HemlineTreatment 8 and HemlineSweep 2 gets FlaredRibbingShort.
                Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Tie Top"
                    Select Case udtStyle.HemlineTreatment
                        Case 1
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredRuffleShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "StraightRuffleShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredFlounceShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "StraightFlounceShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        ' Code 8 adds a ribbing band to these short tops. Because Sweatshirt is
                        ' not in this list, its StraightRibbingShort is placed only once, by its
                        ' own case above.
                        Case 8
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredRibbingShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightRibbingShort"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' The knee band goes on any dress or skirt in this list whatever its LStyle. That
                ' includes Gathered and Circle skirts that placed no knee hem above. Example:
                ' Skirt with HemlineTreatment 2 and HemlineSweep 1 gets StraightFlounceKnee.
                Case "Skirt", "One Piece Dress", "Yoked Dress", "Two Piece Dress", "Jumper", "Princess", "Drop Waist Dress", "Empire Waist Dress", "Sundress"
                    Select Case udtStyle.HemlineTreatment
                        Case 1
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredRuffleKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "StraightRuffleKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredFlounceKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "StraightFlounceKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 8
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredRibbingKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                                Case Else '1
                                    SymbolName = "StraightRibbingKnee"
                                    PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select
                ' A cape's hem band is always flared, matching the flared hem placed for it above.
                Case "Cape"
                    ' HemlineSweep is not read here, so HemlineTreatment alone picks among three
                    ' flared Short symbols. Codes other than 1, 2 and 8 add none.
                    Select Case udtStyle.HemlineTreatment
                        Case 1
                            SymbolName = "FlaredRuffleShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FlaredFlounceShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "FlaredRibbingShort"
                            PlaceBackDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                ' Pant and one-piece leg styles take their hem from
                ' GetToddlerBackPantsHemlineDrawing instead of from the treatment codes above.
                Case "Culottes", "Jumpsuit", "Playsuit", "Overalls", "Sleeper", "Classic Pants", "Jeans", "Panel Pants", "Tights", "Skort", "Sweat Pants"
                    ' This routine is called for every listed style without HemlineTreatment or
                    ' HemlineSweep being checked on this path. Any hem choice for these styles is
                    ' made inside it.
                    GetToddlerBackPantsHemlineDrawing()
            End Select

            ' Listed styles never get sleeves; the empty case is what skips them. Every other
            ' style gets sleeves only when SleeveStyle is above 0.
            Select Case udtStyleText.UStyle
                ' Skirt and every dress except Sundress and Jumper are missing from this list, so
                ' they get sleeves whenever SleeveStyle is above 0. Tie Top is the only top from
                ' the first block listed here.
                Case "Vest", "Tie Top", "Cape", "Capelet", "Playsuit", "Overalls", "Classic Pants", "Jeans", "Panel Pants", "Briefs", "Bloomers", "Tights", "Culottes", "Sweat Pants", "Skort", "Sundress", "Jumper"
                Case Else
                    ' A SleeveStyle of 0 or below means no sleeves. Any positive value hands the
                    ' sleeve choice to GetSleeveBackDrawing, which runs after the neckline and hem
                    ' are already in.
                    If udtStyle.SleeveStyle > 0 Then
                        GetSleeveBackDrawing()
                    End If
            End Select

            ' Or evaluates all three flags. Any one of them being set adds the pleat drawing, and
            ' it is called only once for any combination.
            If udtStyle.CbBoxPleat Or udtStyle.BKickPleat Or udtStyle.SsBoxPleat Then
                ' The pleats are drawn for any style, pants and briefs included, because UStyle is
                ' not checked here. They go on last, after the sleeves.
                GetBackBoxPleatDrawing()
            End If

            ' This clears any selection, so the view opens with nothing selected.
            ReturnVal = gsDrawBackCAD.DeSelectAll()

            ' On success the view becomes visible only here, after DeSelectAll. The symbols are
            ' therefore not shown one at a time while they are being placed.
            gsDrawBackCAD.Visible = True
            ' Zoom runs after every symbol is in, so the fit covers the whole drawing.
            gsDrawBackCAD.ZoomAllTool()

        Catch ex As Exception
            ' Reflection supplies the procedure name so the log names this routine. No dialog is
            ' shown and the error is not rethrown, so the caller carries on as if the drawing were
            ' built.
            Dim sProcName As String = System.Reflection.MethodBase.GetCurrentMethod().Name
            GeneralErrorNoDialog(sProcName, ex)
            ' After a failure this line shows the view again. Whatever symbols were placed before
            ' the exception are displayed, without DeSelectAll or ZoomAllTool having run.
            gsDrawBackCAD.Visible = True
        End Try
    End Sub

End Module
