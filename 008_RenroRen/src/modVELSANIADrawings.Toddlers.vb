' Rebuilds the toddler front view on the gsDrawFrontCAD canvas from the current style records,
' then builds the back view. VELSANIAGetToddlersDrawing hides and clears the canvas, then runs a
' fixed series of Select Case passes over udtStyleText.UStyle: side lines for tops, the garment
' body, the neckline, hem trim and sleeves. Each pass places named symbols at dpP0 through the
' shared SymbolName. After that, flag and count fields in udtStyle decide whether the pleat,
' upper-pocket and lower-pocket routines run. Only when every step succeeds is the canvas
' deselected, shown, zoomed and followed by VELSANIAGetToddlerBackDrawing; an exception goes to
' the logging Catch instead.
#Region "Option Statements"

Option Explicit On
Option Infer Off

#End Region

#Region "Imports Statements"

Imports CADEngineCameo.NET

#End Region

Partial Module modVELSANIADrawings

#Region "Public Procedures"

    ''' <summary>
    ''' Several passes test the same UStyle text against their own lists. To add a garment style,
    ''' add it to each list where it should get side lines, body symbols, a neckline, hem trim or
    ''' sleeves. The order of the passes is also the order in which symbols are placed: body first,
    ''' then neckline, trim, sleeves, pleats and pockets.
    ''' </summary>
    Friend Sub VELSANIAGetToddlersDrawing()
        ' Everything, including making the canvas visible again and drawing the back view, sits
        ' inside this Try. A failure partway through therefore leaves the front canvas hidden and
        ' skips the back view. The error is logged without a dialog and is not rethrown, so the
        ' caller sees a normal return.
        Try

'GET UPPER SHAPE OF GARMENT BASED ON CHOSEN STYLE
            With gsDrawFrontCAD
                ' The canvas is hidden before any symbol is placed and is set visible again only
                ' near the end of the Try, after every pass has run.
                .Visible = False
                ' Every later step only adds symbols, so clearing first is what makes each call
                ' start from an empty front drawing instead of building on the last garment's
                ' symbols.
                gsDrawFrontCAD.ClearDrawing()
            End With

            ' In this first pass only the seven listed top styles get side lines and a short hem.
            ' HemlineSweep 2 picks the flared set, and any other value, including 0, picks the
            ' straight set. Raglan and Tie Top have no Case in the body pass below, so these are
            ' their only body symbols.
            Select Case udtStyleText.UStyle
                Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Tie Top", "Sweatshirt"
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "FlaredUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredShortHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightShortHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
            End Select

            ' The second pass places the garment body, keyed on the same UStyle. Raglan, Tie Top,
            ' Bunting, Crawler and any text not listed here get no body symbols from this pass.
            ' Each branch picks its own base: many start from Classic, while some, such as
            ' Playsuit, Sundress or Jumper, do not.
            Select Case udtStyleText.UStyle
                Case "Shirt"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tee Shirt"
                    SymbolName = "Casual"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Tank"
                    SymbolName = "Sleeveless"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Kimono"
                    SymbolName = "Kimono"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Sweatshirt gets its ribbing hem here as part of the body. This is why the
                ' hem-trim pass below leaves Sweatshirt out of its tops list.
                Case "Sweatshirt"
                    SymbolName = "Casual"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "StraightRibbingShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Vest"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Closure values 1, 2, 3 and 7 each have a vest symbol. Any other value,
                    ' including 0, falls back to the same symbol as 1, so a vest is always drawn
                    ' with a front closure.
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "ClassicVestSng"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "ClassicVestDbl"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ClassicVestZip"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 7
                            SymbolName = "ClassicVestHid"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ClassicVestSng"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' A Dress Shirt places both the DressShirtFront and DressShirtBack symbols on this
                ' front canvas, on top of the Classic base.
                Case "Dress Shirt"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "DressShirtFront"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "DressShirtBack"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' A cape always uses the flared short hem, and HemlineSweep is never read for it.
                ' The trim pass below likewise always picks the flared trim symbols for a cape.
                Case "Cape"
                    SymbolName = "CapeShort"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Cape"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FlaredShortHem"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' A shrug has no Classic base. UClosure 1 and 2 each have their own shrug, and any
                ' other value draws the plain Shrug symbol.
                Case "Shrug"
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "SngShrug"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "DblShrug"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Shrug"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Capelet"
                    SymbolName = "Capelet"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Bolero"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Bolero"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' A jumpsuit combines the Classic top with the fitted side, the jumpsuit body and
                ' the front crotch. Its hem comes from the pants hemline routine in the trim pass,
                ' not from this pass.
                Case "Jumpsuit"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "Jumpsuit"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Only UClosure 1 or 3 adds a closure extension. Any other value leaves the
                    ' jumpsuit with no closure symbol.
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "SngJumpsuitExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ZipperExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' A playsuit has no Classic base or body symbol of its own: only the fitted side,
                ' the crotch and, for UClosure 1 or 3, a front closure.
                Case "Playsuit"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "PlaysuitFrontButton"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PlaysuitZipper"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Unlike the jumpsuit and playsuit, overalls have a Case Else, so every closure
                ' value places some closure symbol; values other than 1 and 3 get
                ' NoClosureOveralls.
                Case "Overalls"
                    SymbolName = "Overalls"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "SngOveralls"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ZipOveralls"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "NoClosureOveralls"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' A sleeper uses the jumpsuit body and closure rules but has no Classic base. It
                ' still appears in the neckline and pants-hem lists below.
                Case "Sleeper"
                    SymbolName = "Jumpsuit"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "SngJumpsuitExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ZipperExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Leotard"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The leotard's leg shape depends on options handled in
                    ' VELSANIAGetLeotardLegStyleDrawing, not on HemlineSweep.
                    VELSANIAGetLeotardLegStyleDrawing()

                Case "One Piece Dress"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' The knee-length closure extension is added only for UClosure 1 or 3.
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "ButtonKneeExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "ZipperKneeExtension"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' Sweep 2 places three symbols and omits the lower side; any other sweep
                    ' places four, adding StraightLowerSide. The same flared-or-straight block is
                    ' repeated for the Two Piece Straight and Gored skirts, the Yoked Dress, the
                    ' Jumper and the Princess, so a change to one usually needs the same change in
                    ' the others.
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "FlaredUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' A Two Piece Dress places its waistline seam first, and it is chosen by sweep
                ' alone. The skirt below is then chosen separately by LStyle.
                Case "Two Piece Dress"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "FlaredWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select
                    ' A Handkerchief lower style gets no knee closure extension. Every other lower
                    ' style with UClosure 1 or 3 gets one, including lower styles that go on to
                    ' draw no skirt below.
                    If udtStyleText.LStyle <> "Handkerchief" Then
                        Select Case udtStyle.UClosure
                            Case 1
                                SymbolName = "ButtonKneeExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Case 3
                                SymbolName = "ZipperKneeExtension"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                        End Select
                    End If

                    ' Visual Basic identifiers ignore letter case, so lstyle here is the same
                    ' LStyle field tested just above. Lower styles with no Case here, such as
                    ' "Yoked" or "Tiered", draw no skirt for a Two Piece Dress.
                    Select Case udtStyleText.lstyle
                        Case "Straight"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "StraightUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Gathered and Circle skirts ignore HemlineSweep. Each always places the
                        ' straight upper side plus its own skirt symbol.
                        Case "Gathered"
                            SymbolName = "StraightUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "GatheredSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Circle"
                            SymbolName = "StraightUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "CircleSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' Gored places PrincessKnee first to give the gore lines, then the same
                        ' side and hem set as the Straight skirt.
                        Case "Gored"
                            SymbolName = "PrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "StraightUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Handkerchief"
                            SymbolName = "StraightUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "HandkerchiefSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select

                ' The YokedDress symbol is always placed, and a Gathered lower style adds
                ' YokeGathers. The empty Case Else leaves every other lower style with the yoke
                ' alone, and the side lines after it depend only on sweep.
                Case "Yoked Dress"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "YokedDress"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyleText.LStyle
                        Case "Gathered"
                            SymbolName = "YokeGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case Else

                    End Select

                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "FlaredUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Every listed lower style places a drop waistline, but only Straight and Gored
                ' vary with sweep. Gathered, Circle and Handkerchief always use the straight drop
                ' waistline and straight sides, adding their own skirt symbol. An unlisted lower
                ' style leaves the dress with only the Classic base.
                Case "Drop Waist Dress"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyleText.LStyle
                        Case "Straight"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredDropWaistline"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightDropWaistline"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Gathered"
                            SymbolName = "StraightDropWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "DropGathered"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Circle"
                            SymbolName = "StraightDropWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "DropCircle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Handkerchief"
                            SymbolName = "StraightDropWaistline"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "DropHandkerchief"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' A gored drop waist places its princess-to-knee seam first, then the drop
                        ' waistline that matches the sweep, then the side and hem set.
                        Case "Gored"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredDropPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredDropWaistline" '<<<ADDED 02/07/08
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightDropPrincessKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightDropWaistline" '<<<ADDED 02/07/08
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' The empire dress follows the same layout as the drop waist dress with one
                ' difference. Its Gathered, Circle and Handkerchief skirts always use the flared
                ' empire waist and FlaredEmpireUpperSide, while the drop waist dress uses straight
                ' symbols for those skirts.
                Case "Empire Waist Dress"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyleText.LStyle
                        Case "Straight"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredEmpireWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightEmpireWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Gathered"
                            SymbolName = "FlaredEmpireWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredEmpireUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "EmpireGatheredSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Circle"
                            SymbolName = "FlaredEmpireWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredEmpireUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "EmpireCircleSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        Case "Handkerchief"
                            SymbolName = "FlaredEmpireWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredEmpireUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "EmpireHandkerchiefSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' A gored empire skirt pairs a flared or straight empire princess seam
                        ' with the matching waist, side and hem set.
                        Case "Gored"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredEmpirePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredEmpireWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightEmpirePrincess"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightEmpireWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightUpperSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' A sundress has no Classic base; the Sundress or SundressFlared symbol stands in
                ' for the upper part. As elsewhere, the flared set omits the lower side. Sundress
                ' is absent from the neckline list and is excluded from the sleeve pass below.
                Case "Sundress"
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "SundressFlared"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "Sundress"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' The Jumper symbol replaces the Classic base. A jumper still gets a neckline
                ' below but is excluded from sleeves.
                Case "Jumper"
                    SymbolName = "Jumper"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "FlaredUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' The Princess style always uses the ShoulderPrincess seam here. Its seams are not
                ' chosen through the FDarts logic of the front dart routine.
                Case "Princess"
                    SymbolName = "Classic"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ShoulderPrincess"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.HemlineSweep
                        Case 2
                            SymbolName = "FlaredUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlaredKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "StraightUpperSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "StraightKneeHem"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Skirt"
                    ' Closures 1 and 3 both place the same button waistband symbol and differ only
                    ' in the second symbol. Any other UClosure adds no closure symbols.
                    Select Case udtStyle.UClosure
                        Case 1
                            SymbolName = "WaistbandSkirtButton"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ToddlerSngShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "WaistbandSkirtButton"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ToddlerZipKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                    ' Each skirt lower style places its skirt shape and then, in most cases, a
                    ' waist finish chosen by lwaist. Circle and Handkerchief always get a plain
                    ' Waistband. A lower style with no Case here draws only the closure symbols
                    ' above.
                    Select Case udtStyleText.LStyle
                        Case "Straight"
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "FittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                            ' lwaist 1 places only Waistband; 12 places ribbing with gathers; 10
                            ' places elastic, gathers and a drawstring. Any other value, including
                            ' 0, places elastic with gathers. The same four-way block recurs for
                            ' the gored, yoked and flounced skirts and for the pants, with small
                            ' differences in the Gathered and Tiered skirts.
                            Select Case udtStyle.lwaist
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 10
                                    SymbolName = "ElasticWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Drawstring"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' The gathered skirt has no sweep variant; one GatheredSkirt symbol is
                        ' placed for every sweep value.
                        Case "Gathered"
                            SymbolName = "GatheredSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                            Select Case udtStyle.lwaist
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 10
                                    SymbolName = "ElasticWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Drawstring"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                ' Unlike the other skirts, the gathered skirt's fallback waist
                                ' places ElasticWaist without ElasticGathers.
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' Circle and Handkerchief skirts never read lwaist, so every waist option
                        ' gives them the plain Waistband.
                        Case "Circle"
                            SymbolName = "CircleSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waistband"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' The gored skirt matches the Straight skirt, adding PrincessKnee first to
                        ' give the gore lines.
                        Case "Gored"
                            SymbolName = "PrincessKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "FlaredKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                                Case Else
                                    SymbolName = "FittedLowerSide"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightSkirt"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "StraightKneeHem"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            Select Case udtStyle.lwaist
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 10
                                    SymbolName = "ElasticWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Drawstring"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Handkerchief"
                            SymbolName = "HandkerchiefSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Waistband"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                        ' The yoke and fitted side are always placed. lyoke, a text field matched
                        ' the same way whatever its letter case, then adds a Gathered, Circle or
                        ' Handkerchief lower part; any other value leaves the yoke alone.
                        Case "Yoked"
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "SkirtYoke"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyleText.lyoke
                                Case "Gathered"
                                    SymbolName = "YokedGathered"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case "Circle"
                                    SymbolName = "YokedCircle"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case "Handkerchief"
                                    SymbolName = "YokedHandkerchief"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                            Select Case udtStyle.lwaist
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 10
                                    SymbolName = "ElasticWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Drawstring"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        Case "Tiered"
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "TieredSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' The tiered skirt has no Case for lwaist 10, so that value falls to
                            ' Case Else and gets ElasticWaist and ElasticGathers with no
                            ' Drawstring.
                            Select Case udtStyle.lwaist
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select

                        ' The flounced skirt uses the fitted side, the FlouncedSkirt symbol and
                        ' the full four-way waist choice.
                        Case "Flounced"
                            SymbolName = "FittedLowerSide"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "FlouncedSkirt"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            Select Case udtStyle.lwaist
                                Case 1
                                    SymbolName = "Waistband"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 12
                                    SymbolName = "WaistRibbing"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case 10
                                    SymbolName = "ElasticWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "Drawstring"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "ElasticWaist"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                    SymbolName = "ElasticGathers"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Classic Pants and Jeans share one set of symbols: the fitted side, the pant
                ' crotch and the front crotch, followed by a waist finish chosen by lwaist.
                Case "Classic Pants", "Jeans"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.lwaist
                        Case 1
                            SymbolName = "Waistband"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            ' A zipper is drawn only with the plain waistband (lwaist 1) and
                            ' UClosure 3. Ribbing, elastic and drawstring waists never show a
                            ' zipper, even when UClosure is 3.
                            If udtStyle.UClosure = 3 Then
                                SymbolName = "Zipper"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 12
                            SymbolName = "WaistRibbing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 10
                            SymbolName = "ElasticWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Drawstring"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ElasticWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Briefs always use the elastic waist with gathers, and lwaist is not read for
                ' them. Bloomers below use a single symbol.
                Case "Briefs"
                    SymbolName = "Briefs"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                Case "Bloomers"
                    SymbolName = "Bloomers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Panel pants always have an elastic waist. PantLenOption 1 to 5 each pick one
                ' length symbol, and any other value, including 0, draws no length symbol.
                Case "Panel Pants"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PanelUpperSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "PanelShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "PanelBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "PanelKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "PanelCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "PanelAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Tights and Sweat Pants place the same five symbols, only in a different order
                ' from the panel pants, and neither reads lwaist or PantLenOption here. Their hems
                ' come from the pants hemline routine in the trim pass.
                Case "Tights"
                    SymbolName = "ElasticWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' Culottes choose the waist first, with the same zipper rule as the classic pants.
                ' They have no FittedLowerSide symbol, unlike the other pants.
                Case "Culottes"
                    Select Case udtStyle.lwaist
                        Case 1
                            SymbolName = "Waistband"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            If udtStyle.UClosure = 3 Then
                                SymbolName = "Zipper"
                                PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End If
                        Case 12
                            SymbolName = "WaistRibbing"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 10
                            SymbolName = "ElasticWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "Drawstring"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case Else
                            SymbolName = "ElasticWaist"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                            SymbolName = "ElasticGathers"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)

                    End Select
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    ' Culottes lengths follow the same 1-to-5 PantLenOption scale as the panel
                    ' pants; any other value adds no length symbol.
                    Select Case udtStyle.PantLenOption
                        Case 1
                            SymbolName = "CulottesShorts"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "CulottesBermuda"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 3
                            SymbolName = "CulottesKnee"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 4
                            SymbolName = "CulottesCapri"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 5
                            SymbolName = "CulottesAnkle"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                Case "Sweat Pants"
                    SymbolName = "ElasticWaist"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "ElasticGathers"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "PantCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "FrontCrotch"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

                ' The skort draws only its side and waistband here. Its hem comes from
                ' VELSANIAGetToddlerPantsHemlineDrawing.
                Case "Skort"
                    SymbolName = "FittedLowerSide"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                    SymbolName = "SkortWaistband"
                    PlaceDrawingSymbolBP(SymbolName, dpP0)

            End Select

            ' In the third pass only the listed styles get a neckline. Sundress, Shrug, Bolero,
            ' Skirt and the pants never call the neckline routine. Bunting and Crawler are listed
            ' here even though the body pass placed no symbols for them.
            Select Case udtStyleText.UStyle

                Case "Shirt", "Tee Shirt", "Sleeper", "Tank", "Jumper", "Tie Top", "Drop Waist Dress", "Empire Waist Dress",
                     "Sweatshirt", "Princess", "Capelet", "Leotard", "Jumpsuit", "Vest", "Dress Shirt", "Raglan", "Kimono",
                     "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Bunting", "Cape", "Crawler"
                    VELSANIAGetNecklineDrawing()

            End Select

            ' In the fourth pass, HemlineTreatment 1, 2 and 8 each add a trim symbol for tops,
            ' dresses and the cape, and any other value adds none. Sweatshirt is not in the tops
            ' list because its ribbing was already placed in the body pass.
            Select Case udtStyleText.UStyle

                Case "Shirt", "Tee Shirt", "Tank", "Raglan", "Kimono", "Tie Top"
                    Select Case udtStyle.HemlineTreatment
                        Case 1
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredRuffleShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightRuffleShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredFlounceShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightFlounceShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 8      'RIBBING
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredRibbingShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightRibbingShort"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' Dresses and skirts use the knee-length trim symbols. HemlineSweep picks flared
                ' for 2 and straight for any other value.
                Case "One Piece Dress", "Two Piece Dress", "Yoked Dress", "Drop Waist Dress", "Empire Waist Dress",
                     "Jumper", "Princess", "Skirt", "Sundress"
                    Select Case udtStyle.HemlineTreatment
                        Case 1
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredRuffleKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightRuffleKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 2
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredFlounceKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightFlounceKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                        Case 8
                            Select Case udtStyle.HemlineSweep
                                Case 2
                                    SymbolName = "FlaredRibbingKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                                Case Else
                                    SymbolName = "StraightRibbingKnee"
                                    PlaceDrawingSymbolBP(SymbolName, dpP0)
                            End Select
                    End Select

                ' A cape always gets the flared trim, whatever its HemlineSweep, matching the
                ' flared hem placed for it in the body pass.
                Case "Cape"
                    Select Case udtStyle.HemlineTreatment
                        Case 1
                            SymbolName = "FlaredRuffleShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 2
                            SymbolName = "FlaredFlounceShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                        Case 8
                            SymbolName = "FlaredRibbingShort"
                            PlaceDrawingSymbolBP(SymbolName, dpP0)
                    End Select

                ' Garments with legs hand all hem work to VELSANIAGetToddlerPantsHemlineDrawing instead of
                ' using the ruffle, flounce and ribbing symbols above.
                Case "Jumpsuit", "Playsuit", "Overalls", "Sleeper", "Classic Pants", "Jeans", "Panel Pants",
                     "Tights", "Skort", "Sweat Pants", "Culottes"
                    VELSANIAGetToddlerPantsHemlineDrawing()
            End Select

            ' The listed styles fall into an empty Case and never get sleeves. Every other style,
            ' such as Shirt, Shrug or Leotard, calls the sleeve routine whenever SleeveStyle is
            ' above zero.
            Select Case udtStyleText.UStyle
                Case "Vest", "Tie Top", "Capelet", "Cape", "Playsuit", "Overalls", "Classic Pants", "Jeans",
                     "Panel Pants", "Briefs", "Bloomers", "Tights", "Culottes", "Sweat Pants", "Skort", "Sundress", "Jumper"
                Case Else
                    ' A SleeveStyle of zero or less means no sleeve symbols, even for styles that
                    ' allow them.
                    If udtStyle.SleeveStyle > 0 Then
                        Call VELSANIAGetSleeveDrawing()

                    End If

            End Select

            ' Or does not short-circuit, so all three pleat flags are always evaluated. Any one
            ' being set draws the front pleats, and VELSANIAGetFrontBoxPleatDrawing is left to tell them
            ' apart.
            If udtStyle.CFBoxPleat Or udtStyle.FKickPleat Or udtStyle.SsBoxPleat Then VELSANIAGetFrontBoxPleatDrawing()
            ' Any one of the eight upper pocket fields above zero draws the upper pockets. All are
            ' passed to a single call, so VELSANIAGetUpperPocketDrawing decides which of them to show.
            If udtStyle.Pocket1 > 0 Or udtStyle.Pocket2 > 0 Or udtStyle.Pocket3 > 0 Or udtStyle.Pocket4 > 0 _
            Or udtStyle.Pocket5 > 0 Or udtStyle.Pocket6 > 0 Or udtStyle.Pocket7 > 0 Or udtStyle.Pocket8 > 0 Then VELSANIAGetUpperPocketDrawing()
            ' The lower pocket routine is gated on the numeric LPocket but picks its symbol from
            ' the text udtStyleText.LPocket.
            If udtStyle.LPocket > 0 Then VELSANIAGetToddlersLowerPocketDrawing()
            ' The result of DeSelectAll is kept in the shared ReturnVal and is not checked here.
            ReturnVal = gsDrawFrontCAD.DeSelectAll()
            ' The canvas is shown only after every pass and optional routine has placed its
            ' symbols, undoing the hiding done at the start.
            gsDrawFrontCAD.Visible = True
            ' Zooming to fit runs after the canvas is shown, so the finished drawing fills the
            ' view whatever the garment's extent.
            gsDrawFrontCAD.ZoomAllTool()
            ' The back view is built last and still inside the Try. A failure there is logged by
            ' this routine's Catch, after the front view has already been shown.
            VELSANIAGetToddlerBackDrawing()

            Exit Sub

        Catch ex As Exception
            'CATCH ANY ERRORS 
            Call GeneralErrorNoDialog(Reflection.MethodBase.GetCurrentMethod().Name, ex)

        End Try

    End Sub

#End Region

End Module
