''' <summary>
''' Turns the display labels held in the text fields of udtStyleText into the numeric style codes
''' stored in the matching fields of udtStyle, one method per garment feature. Each method runs a
''' chain of independent If tests with no Else, so a label that matches nothing leaves the numeric
''' field as it was, and the codes are not in label order. The sleeve and collar methods also branch
''' on giGarmentType and on udtStyleText.UStyle or udtStyle.FNeckline. For kimono, dolman, raglan
''' and shawl choices they fill a sub-style code and then rewrite the text fields themselves.
''' GetCollarTag reads udtStyle.FNeckline, so GetFrontNeckTag has to run first for a shawl neckline
''' to reach the shawl branch.
''' </summary>
Module modContantsTables

    ''' <summary>
    ''' Sets udtStyle.FDarts from the front dart label. Every test is checked, but no two labels
    ''' share a string, so at most one assignment fires. An unknown or empty label keeps the earlier
    ''' code.
    ''' </summary>
    Friend Sub GetFrontDartTag()

        If udtStyleText.FDarts = "No Darts" Then udtStyle.FDarts = 0
        If udtStyleText.FDarts = "Side" Then udtStyle.FDarts = 1
        ' Codes do not follow the list order. "Side/Waist" gets 16 even though it sits between
        ' Side (1) and French (2), and the highest code is 21, for "Center Princess".
        If udtStyleText.FDarts = "Side/Waist" Then udtStyle.FDarts = 16
        If udtStyleText.FDarts = "French" Then udtStyle.FDarts = 2
        If udtStyleText.FDarts = "Waist" Then udtStyle.FDarts = 3
        If udtStyleText.FDarts = "Shoulder" Then udtStyle.FDarts = 4
        If udtStyleText.FDarts = "Armscye" Then udtStyle.FDarts = 5
        If udtStyleText.FDarts = "Neckline" Then udtStyle.FDarts = 6
        If udtStyleText.FDarts = "Center Front" Then udtStyle.FDarts = 7
        If udtStyleText.FDarts = "Shoulder Princess" Then udtStyle.FDarts = 8
        If udtStyleText.FDarts = "Armscye Princess" Then udtStyle.FDarts = 9
        If udtStyleText.FDarts = "Neckline Princess" Then udtStyle.FDarts = 12
        If udtStyleText.FDarts = "Princess Panel" Then udtStyle.FDarts = 13
        If udtStyleText.FDarts = "Panel Styleline" Then udtStyle.FDarts = 10
        If udtStyleText.FDarts = "Blouson" Then udtStyle.FDarts = 11
        If udtStyleText.FDarts = "Asymmetric" Then udtStyle.FDarts = 14
        If udtStyleText.FDarts = "Intersecting" Then udtStyle.FDarts = 15
        If udtStyleText.FDarts = "Intersecting Gathered" Then udtStyle.FDarts = 18
        If udtStyleText.FDarts = "Three Darts" Then udtStyle.FDarts = 19
        If udtStyleText.FDarts = "Four Darts" Then udtStyle.FDarts = 20
        If udtStyleText.FDarts = "Center Princess" Then udtStyle.FDarts = 21

    End Sub

    ''' <summary>
    ''' Back darts use their own code table, separate from the front one. "Shoulder" is 1 here but 4
    ''' in GetFrontDartTag, so the two fields must not be compared or swapped.
    ''' </summary>
    Friend Sub GetBackDartTag()

        If udtStyleText.BDarts = "No Darts" Then udtStyle.BDarts = 0
        If udtStyleText.BDarts = "Shoulder" Then udtStyle.BDarts = 1
        If udtStyleText.BDarts = "Neckline" Then udtStyle.BDarts = 2
        If udtStyleText.BDarts = "Armscye" Then udtStyle.BDarts = 3
        ' "Armscye Unsewn" takes 9 even though it is listed before the codes 4 to 8, so a new back
        ' dart label needs a code above 9.
        If udtStyleText.BDarts = "Armscye Unsewn" Then udtStyle.BDarts = 9
        If udtStyleText.BDarts = "Center Back" Then udtStyle.BDarts = 4
        If udtStyleText.BDarts = "Shoulder Princess" Then udtStyle.BDarts = 5
        If udtStyleText.BDarts = "Armscye Princess" Then udtStyle.BDarts = 6
        If udtStyleText.BDarts = "Neckline Princess" Then udtStyle.BDarts = 7
        If udtStyleText.BDarts = "Princess Panel" Then udtStyle.BDarts = 8

    End Sub

    ''' <summary>
    ''' Maps the front neckline label to udtStyle.FNeckline with codes 1 to 60. Code 0 is never
    ''' assigned here, so an unmatched label keeps whatever code the field held before. Code 12
    ''' ("Shawl") is the value GetCollarTag tests to switch into its shawl-collar branch.
    ''' </summary>
    Friend Sub GetFrontNeckTag()

        If udtStyleText.FNeckline = "Jewel" Then udtStyle.FNeckline = 1
        If udtStyleText.FNeckline = "Scoop" Then udtStyle.FNeckline = 2
        If udtStyleText.FNeckline = "Straight Vee" Then udtStyle.FNeckline = 3
        If udtStyleText.FNeckline = "Boat" Then udtStyle.FNeckline = 4
        If udtStyleText.FNeckline = "Sweetheart" Then udtStyle.FNeckline = 5
        If udtStyleText.FNeckline = "Square" Then udtStyle.FNeckline = 6
        If udtStyleText.FNeckline = "Funnel" Then udtStyle.FNeckline = 7
        If udtStyleText.FNeckline = "Draped" Then udtStyle.FNeckline = 8
        If udtStyleText.FNeckline = "Triangle" Then udtStyle.FNeckline = 9
        If udtStyleText.FNeckline = "Keyhole" Then udtStyle.FNeckline = 10
        If udtStyleText.FNeckline = "Lapel" Then udtStyle.FNeckline = 11
        If udtStyleText.FNeckline = "Shawl" Then udtStyle.FNeckline = 12
        If udtStyleText.FNeckline = "Surplice" Then udtStyle.FNeckline = 13
        If udtStyleText.FNeckline = "Band" Then udtStyle.FNeckline = 14
        If udtStyleText.FNeckline = "Built Up" Then udtStyle.FNeckline = 15
        If udtStyleText.FNeckline = "Curved Vee" Then udtStyle.FNeckline = 16
        If udtStyleText.FNeckline = "Vee Boat" Then udtStyle.FNeckline = 17
        If udtStyleText.FNeckline = "Diamond" Then udtStyle.FNeckline = 18
        If udtStyleText.FNeckline = "Horseshoe" Then udtStyle.FNeckline = 19
        If udtStyleText.FNeckline = "Cowl" Then udtStyle.FNeckline = 20
        If udtStyleText.FNeckline = "Pleated Cowl" Then udtStyle.FNeckline = 21
        If udtStyleText.FNeckline = "Straight" Then udtStyle.FNeckline = 22
        If udtStyleText.FNeckline = "Sabrina" Then udtStyle.FNeckline = 23
        If udtStyleText.FNeckline = "Pleated" Then udtStyle.FNeckline = 24
        If udtStyleText.FNeckline = "Shirred" Then udtStyle.FNeckline = 25
        If udtStyleText.FNeckline = "Stepped" Then udtStyle.FNeckline = 26
        If udtStyleText.FNeckline = "Taj" Then udtStyle.FNeckline = 27
        If udtStyleText.FNeckline = "Jeweled Vee" Then udtStyle.FNeckline = 28
        If udtStyleText.FNeckline = "Vee Front" Then udtStyle.FNeckline = 29
        If udtStyleText.FNeckline = "Diagonal" Then udtStyle.FNeckline = 30
        ' Codes 31 to 38 are not in list order: Crew, Shelley, Sally and Cardigan take 33 to 36,
        ' and Victorian and Asian take 31 and 32 below them.
        If udtStyleText.FNeckline = "Crew" Then udtStyle.FNeckline = 33
        If udtStyleText.FNeckline = "Shelley" Then udtStyle.FNeckline = 34
        If udtStyleText.FNeckline = "Sally" Then udtStyle.FNeckline = 35
        If udtStyleText.FNeckline = "Cardigan" Then udtStyle.FNeckline = 36
        If udtStyleText.FNeckline = "Victorian" Then udtStyle.FNeckline = 31
        If udtStyleText.FNeckline = "Asian" Then udtStyle.FNeckline = 32
        If udtStyleText.FNeckline = "Gathered" Then udtStyle.FNeckline = 37
        If udtStyleText.FNeckline = "Plunge" Then udtStyle.FNeckline = 38
        If udtStyleText.FNeckline = "Bell" Then udtStyle.FNeckline = 40
        ' Codes 57, 58 and 59 ("Curved Shelley", "Notched Scoop", "Diagonal Keyhole") are spread
        ' through the list. Code 39 is never given out, and the highest code is 60, for "Bra Top".
        If udtStyleText.FNeckline = "Curved Shelley" Then udtStyle.FNeckline = 57
        If udtStyleText.FNeckline = "Diagonal Keyhole" Then udtStyle.FNeckline = 59
        If udtStyleText.FNeckline = "Double Pointed" Then udtStyle.FNeckline = 41
        If udtStyleText.FNeckline = "Inverted Triangle" Then udtStyle.FNeckline = 42
        If udtStyleText.FNeckline = "Heart" Then udtStyle.FNeckline = 43
        If udtStyleText.FNeckline = "Notched Scoop" Then udtStyle.FNeckline = 58
        If udtStyleText.FNeckline = "Notched Vee" Then udtStyle.FNeckline = 45
        If udtStyleText.FNeckline = "Notched Square" Then udtStyle.FNeckline = 44
        If udtStyleText.FNeckline = "Oval" Then udtStyle.FNeckline = 46
        If udtStyleText.FNeckline = "Open Square" Then udtStyle.FNeckline = 47
        If udtStyleText.FNeckline = "Petal" Then udtStyle.FNeckline = 48
        If udtStyleText.FNeckline = "Pointed" Then udtStyle.FNeckline = 49
        If udtStyleText.FNeckline = "Pointed Up Vee" Then udtStyle.FNeckline = 51
        If udtStyleText.FNeckline = "Pointed Sweetheart" Then udtStyle.FNeckline = 50
        If udtStyleText.FNeckline = "Rounded Square" Then udtStyle.FNeckline = 52
        If udtStyleText.FNeckline = "Scalloped" Then udtStyle.FNeckline = 53
        If udtStyleText.FNeckline = "Star" Then udtStyle.FNeckline = 54
        If udtStyleText.FNeckline = "Teardrop" Then udtStyle.FNeckline = 55
        If udtStyleText.FNeckline = "Tunic" Then udtStyle.FNeckline = 56
        If udtStyleText.FNeckline = "Bra Top" Then udtStyle.FNeckline = 60

    End Sub

    ''' <summary>
    ''' Back necklines have their own table, separate from the front. For example, "Curved Vee" is 5
    ''' here but 16 in GetFrontNeckTag, and "Keyhole" is 14 here but 10 in front.
    ''' </summary>
    Friend Sub GetBackNeckTag()

        If udtStyleText.BNeckline = "Jewel" Then udtStyle.BNeckline = 1
        If udtStyleText.BNeckline = "Scoop" Then udtStyle.BNeckline = 2
        If udtStyleText.BNeckline = "Straight Vee" Then udtStyle.BNeckline = 3
        If udtStyleText.BNeckline = "Boat" Then udtStyle.BNeckline = 4
        If udtStyleText.BNeckline = "Curved Vee" Then udtStyle.BNeckline = 5
        If udtStyleText.BNeckline = "Square" Then udtStyle.BNeckline = 6
        If udtStyleText.BNeckline = "Diamond" Then udtStyle.BNeckline = 7
        If udtStyleText.BNeckline = "Keyhole" Then udtStyle.BNeckline = 14
        If udtStyleText.BNeckline = "Cowl" Then udtStyle.BNeckline = 8
        If udtStyleText.BNeckline = "Pleated Cowl" Then udtStyle.BNeckline = 9
        If udtStyleText.BNeckline = "Funnel" Then udtStyle.BNeckline = 10
        If udtStyleText.BNeckline = "Built Up" Then udtStyle.BNeckline = 11
        If udtStyleText.BNeckline = "Victorian" Then udtStyle.BNeckline = 12
        If udtStyleText.BNeckline = "Sabrina" Then udtStyle.BNeckline = 13
        If udtStyleText.BNeckline = "Racer" Then udtStyle.BNeckline = 15
        If udtStyleText.BNeckline = "Straight" Then udtStyle.BNeckline = 16
        If udtStyleText.BNeckline = "Crew" Then udtStyle.BNeckline = 17
        If udtStyleText.BNeckline = "Tunic" Then udtStyle.BNeckline = 47
        If udtStyleText.BNeckline = "Bell" Then udtStyle.BNeckline = 41
        ' "Cowl" is tested a second time with the same code 8 as the earlier test, so the result
        ' for that label is still 8.
        If udtStyleText.BNeckline = "Cowl" Then udtStyle.BNeckline = 8
        If udtStyleText.BNeckline = "Double Diamond" Then udtStyle.BNeckline = 22
        If udtStyleText.BNeckline = "Double Keyhole" Then udtStyle.BNeckline = 23
        ' Codes above 38 are given out of order here as well: Double Pointed 43, Knotted 44, Open
        ' Cowl 45, Open Scalloped 46, Tunic 47. Codes 19 to 21 are never assigned.
        If udtStyleText.BNeckline = "Double Pointed" Then udtStyle.BNeckline = 43
        If udtStyleText.BNeckline = "Double Triangle" Then udtStyle.BNeckline = 24
        If udtStyleText.BNeckline = "Heart" Then udtStyle.BNeckline = 30
        If udtStyleText.BNeckline = "Hexagon" Then udtStyle.BNeckline = 25
        If udtStyleText.BNeckline = "Horseshoe" Then udtStyle.BNeckline = 26
        If udtStyleText.BNeckline = "Inverted Triangle" Then udtStyle.BNeckline = 27
        If udtStyleText.BNeckline = "Knotted" Then udtStyle.BNeckline = 44
        If udtStyleText.BNeckline = "Laced" Then udtStyle.BNeckline = 28
        If udtStyleText.BNeckline = "Open Cowl" Then udtStyle.BNeckline = 45
        If udtStyleText.BNeckline = "Open Scalloped" Then udtStyle.BNeckline = 46
        If udtStyleText.BNeckline = "Open Square" Then udtStyle.BNeckline = 29
        If udtStyleText.BNeckline = "Oval" Then udtStyle.BNeckline = 40
        If udtStyleText.BNeckline = "Petal" Then udtStyle.BNeckline = 39
        If udtStyleText.BNeckline = "Plunge" Then udtStyle.BNeckline = 18
        If udtStyleText.BNeckline = "Pointed" Then udtStyle.BNeckline = 31
        If udtStyleText.BNeckline = "Rounded Square" Then udtStyle.BNeckline = 32
        If udtStyleText.BNeckline = "Scalloped" Then udtStyle.BNeckline = 33
        If udtStyleText.BNeckline = "Star" Then udtStyle.BNeckline = 42
        If udtStyleText.BNeckline = "Sweetheart" Then udtStyle.BNeckline = 34
        If udtStyleText.BNeckline = "Teardrop" Then udtStyle.BNeckline = 35
        If udtStyleText.BNeckline = "Triangle" Then udtStyle.BNeckline = 36
        If udtStyleText.BNeckline = "Wide Diamond" Then udtStyle.BNeckline = 37
        If udtStyleText.BNeckline = "Wide Vee" Then udtStyle.BNeckline = 38

    End Sub

    ''' <summary>
    ''' Sets the sleeve code. Garment type 14 uses its own small table, keyed partly on UStyle.
    ''' Every other garment type first checks UStyle: for Kimono, Dolman or Raglan it fills a
    ''' sub-style code and rewrites the text fields; otherwise it uses the general sleeve table.
    ''' </summary>
    Friend Sub GetSleeveTag()

        Select Case giGarmentType
            Case 14

                ' In the type 14 table the generic "Sleeve 1" to "Sleeve 5" labels and the named
                ' labels reuse the same small numbers. The code stands for a position within the
                ' chosen style, not for one sleeve shape.
                If udtStyleText.SleeveStyle = "Sleeve 1" Then udtStyle.SleeveStyle = 1
                If udtStyleText.SleeveStyle = "Sleeve 2" Then udtStyle.SleeveStyle = 2
                If udtStyleText.SleeveStyle = "Sleeve 3" Then udtStyle.SleeveStyle = 3
                If udtStyleText.SleeveStyle = "Sleeve 4" Then udtStyle.SleeveStyle = 4
                If udtStyleText.SleeveStyle = "Sleeve 5" Then udtStyle.SleeveStyle = 5

                If udtStyleText.SleeveStyle = "Split" Then udtStyle.SleeveStyle = 2
                If udtStyleText.SleeveStyle = "Shirred" Then udtStyle.SleeveStyle = 3
                If udtStyleText.SleeveStyle = "Cut On Cuff" Then udtStyle.SleeveStyle = 4
                If udtStyleText.SleeveStyle = "Juliet" Then udtStyle.SleeveStyle = 5
                If udtStyleText.SleeveStyle = "Winged" Then udtStyle.SleeveStyle = 6
                ' Only this branch maps an empty label to 0. In the general branch an empty label
                ' leaves udtStyle.SleeveStyle unchanged.
                If udtStyleText.SleeveStyle = "" Then udtStyle.SleeveStyle = 0
                ' "Gathered" depends on the style. Under "Classic Chemise" it gives 2; under any
                ' other UStyle it gives 1, the same code as "Straight" and "Sleeve 1".
                Select Case udtStyleText.UStyle
                    Case "Classic Chemise"
                        If udtStyleText.SleeveStyle = "Gathered" Then udtStyle.SleeveStyle = 2
                    Case Else
                        If udtStyleText.SleeveStyle = "Gathered" Then udtStyle.SleeveStyle = 1
                End Select
                ' "Tapered" works the same way: it gives 2 under "Shift" and 3 under any other
                ' UStyle. That makes it equal to "Cap", "Shirred" and "Sleeve 3" for those styles.
                Select Case udtStyleText.UStyle
                    Case "Shift"
                        If udtStyleText.SleeveStyle = "Tapered" Then udtStyle.SleeveStyle = 2
                    Case Else
                        If udtStyleText.SleeveStyle = "Tapered" Then udtStyle.SleeveStyle = 3
                End Select
                If udtStyleText.SleeveStyle = "Straight" Then udtStyle.SleeveStyle = 1
                If udtStyleText.SleeveStyle = "Cap" Then udtStyle.SleeveStyle = 3

            Case Else

                ' The choice here depends on the garment style, not on the sleeve label. For
                ' Kimono, Dolman and Raglan the SleeveStyle text holds a sub-style, and
                ' udtStyle.SleeveStyle is not assigned in those branches.
                Select Case udtStyleText.UStyle
                Case "Kimono", "Dolman"

                    ' Rounded gives 1 and Squared gives 2 in udtStyle.KimonoStyle. Any other label
                    ' leaves KimonoStyle unchanged.
                    If udtStyleText.SleeveStyle = "Rounded" Then udtStyle.KimonoStyle = 1
                    If udtStyleText.SleeveStyle = "Squared" Then udtStyle.KimonoStyle = 2

                    ' This text swap has to come after the two tests above, because it overwrites
                    ' the SleeveStyle text they read. For example, UStyle "Dolman" with sleeve
                    ' "Squared" gives KimonoStyle 2, KimonoStyle text "Squared" and SleeveStyle
                    ' text "Dolman". A second call would then store "Dolman" as the KimonoStyle
                    ' text.
                    udtStyleText.KimonoStyle = udtStyleText.SleeveStyle
                    udtStyleText.SleeveStyle = udtStyleText.UStyle

                Case "Raglan"

                    ' One Piece gives 1, Two Piece gives 2 and No Dart gives 3 in
                    ' udtStyle.RaglanStyle. "Two Piece" means this here, not sleeve code 16,
                    ' because this branch is chosen before the general table is reached.
                    If udtStyleText.SleeveStyle = "One Piece" Then udtStyle.RaglanStyle = 1
                    If udtStyleText.SleeveStyle = "Two Piece" Then udtStyle.RaglanStyle = 2
                    If udtStyleText.SleeveStyle = "No Dart" Then udtStyle.RaglanStyle = 3

                    ' Same swap as the kimono branch. For example, sleeve "Two Piece" with UStyle
                    ' "Raglan" ends with RaglanStyle 2, RaglanStyle text "Two Piece" and
                    ' SleeveStyle text "Raglan". The tests must come before these two lines.
                    udtStyleText.RaglanStyle = udtStyleText.SleeveStyle
                    udtStyleText.SleeveStyle = udtStyleText.UStyle

                Case Else

                    ' General sleeve table, codes 0 to 53 in list order, apart from the duplicate
                    ' noted below.
                    If udtStyleText.SleeveStyle = "No Sleeve" Then udtStyle.SleeveStyle = 0
                    If udtStyleText.SleeveStyle = "Facing" Then udtStyle.SleeveStyle = 1
                    If udtStyleText.SleeveStyle = "Set In" Then udtStyle.SleeveStyle = 2
                    If udtStyleText.SleeveStyle = "Darted Cap" Then udtStyle.SleeveStyle = 3
                    If udtStyleText.SleeveStyle = "Petal" Then udtStyle.SleeveStyle = 4
                    If udtStyleText.SleeveStyle = "Bell" Then udtStyle.SleeveStyle = 5
                    If udtStyleText.SleeveStyle = "Split" Then udtStyle.SleeveStyle = 6
                    If udtStyleText.SleeveStyle = "Full Cap" Then udtStyle.SleeveStyle = 7
                    ' "Cap" and "Full Cap" both give 7, so the numeric code alone cannot tell them
                    ' apart.
                    If udtStyleText.SleeveStyle = "Cap" Then udtStyle.SleeveStyle = 7
                    If udtStyleText.SleeveStyle = "Puff" Then udtStyle.SleeveStyle = 8
                    If udtStyleText.SleeveStyle = "Darted Split" Then udtStyle.SleeveStyle = 9
                    If udtStyleText.SleeveStyle = "Cowl" Then udtStyle.SleeveStyle = 10
                    If udtStyleText.SleeveStyle = "Pleated" Then udtStyle.SleeveStyle = 11
                    If udtStyleText.SleeveStyle = "Circle" Then udtStyle.SleeveStyle = 12
                    If udtStyleText.SleeveStyle = "Offset Circle" Then udtStyle.SleeveStyle = 13
                    If udtStyleText.SleeveStyle = "Juliet" Then udtStyle.SleeveStyle = 14
                    If udtStyleText.SleeveStyle = "Shirred" Then udtStyle.SleeveStyle = 15
                    If udtStyleText.SleeveStyle = "Two Piece" Then udtStyle.SleeveStyle = 16
                    If udtStyleText.SleeveStyle = "Overarm Seam" Then udtStyle.SleeveStyle = 17
                    If udtStyleText.SleeveStyle = "Leg O Mutton" Then udtStyle.SleeveStyle = 18
                    If udtStyleText.SleeveStyle = "Lantern" Then udtStyle.SleeveStyle = 19
                    If udtStyleText.SleeveStyle = "Oversized" Then udtStyle.SleeveStyle = 20
                    ' "Raglan", "Dolman" and "Kimono" (21 to 23) are reached as sleeve labels only
                    ' when UStyle is some other value. When UStyle itself is one of those, the
                    ' branches above run instead.
                    If udtStyleText.SleeveStyle = "Raglan" Then udtStyle.SleeveStyle = 21
                    If udtStyleText.SleeveStyle = "Dolman" Then udtStyle.SleeveStyle = 22
                    If udtStyleText.SleeveStyle = "Kimono" Then udtStyle.SleeveStyle = 23
                    If udtStyleText.SleeveStyle = "Peasant" Then udtStyle.SleeveStyle = 24
                    If udtStyleText.SleeveStyle = "Ruffle" Then udtStyle.SleeveStyle = 25
                    If udtStyleText.SleeveStyle = "Bishop" Then udtStyle.SleeveStyle = 26
                    If udtStyleText.SleeveStyle = "Cut On Cap" Then udtStyle.SleeveStyle = 27
                    If udtStyleText.SleeveStyle = "Half Circle" Then udtStyle.SleeveStyle = 28
                    If udtStyleText.SleeveStyle = "Flange" Then udtStyle.SleeveStyle = 29
                    If udtStyleText.SleeveStyle = "Fit/Flare" Then udtStyle.SleeveStyle = 30
                    If udtStyleText.SleeveStyle = "Short Cap" Then udtStyle.SleeveStyle = 31
                    If udtStyleText.SleeveStyle = "2-Piece Curved" Then udtStyle.SleeveStyle = 32
                    If udtStyleText.SleeveStyle = "3-Piece Curved" Then udtStyle.SleeveStyle = 33
                    If udtStyleText.SleeveStyle = "Flared Gored" Then udtStyle.SleeveStyle = 34
                    If udtStyleText.SleeveStyle = "Juliet Pointed" Then udtStyle.SleeveStyle = 35
                    If udtStyleText.SleeveStyle = "Slit" Then udtStyle.SleeveStyle = 36
                    If udtStyleText.SleeveStyle = "Short Flange" Then udtStyle.SleeveStyle = 37
                    If udtStyleText.SleeveStyle = "Off Shoulder" Then udtStyle.SleeveStyle = 38
                    If udtStyleText.SleeveStyle = "Binding" Then udtStyle.SleeveStyle = 39
                    If udtStyleText.SleeveStyle = "Draped" Then udtStyle.SleeveStyle = 40
                    If udtStyleText.SleeveStyle = "Ruched" Then udtStyle.SleeveStyle = 41
                    If udtStyleText.SleeveStyle = "Full Off Shoulder" Then udtStyle.SleeveStyle = 42
                    If udtStyleText.SleeveStyle = "Puffed Cap" Then udtStyle.SleeveStyle = 43
                    If udtStyleText.SleeveStyle = "Center Placket" Then udtStyle.SleeveStyle = 44
                    If udtStyleText.SleeveStyle = "Cape" Then udtStyle.SleeveStyle = 45
                    If udtStyleText.SleeveStyle = "Shaped Two Piece" Then udtStyle.SleeveStyle = 46
                    If udtStyleText.SleeveStyle = "Mock Two Piece" Then udtStyle.SleeveStyle = 47
                    If udtStyleText.SleeveStyle = "Caftan" Then udtStyle.SleeveStyle = 48
                    If udtStyleText.SleeveStyle = "Cut On Flared" Then udtStyle.SleeveStyle = 49
                    If udtStyleText.SleeveStyle = "Crescent" Then udtStyle.SleeveStyle = 50
                    If udtStyleText.SleeveStyle = "Shoulder Capelet" Then udtStyle.SleeveStyle = 51
                    If udtStyleText.SleeveStyle = "Mondrian" Then udtStyle.SleeveStyle = 52
                    If udtStyleText.SleeveStyle = "Color Blocks" Then udtStyle.SleeveStyle = 53
            End Select
        End Select

    End Sub

    ''' <summary>
    ''' Sets udtStyle.SleeveCuff from the cuff label, codes 0 to 24. It does not depend on garment
    ''' type or style.
    ''' </summary>
    Friend Sub GetSleeveCuffTag()

        ' "No Cuff" and "No Finish" both give 0, so either label clears the cuff code.
        If udtStyleText.SleeveCuff = "No Cuff" Then udtStyle.SleeveCuff = 0
        If udtStyleText.SleeveCuff = "No Finish" Then udtStyle.SleeveCuff = 0
        If udtStyleText.SleeveCuff = "Barrel" Then udtStyle.SleeveCuff = 1
        If udtStyleText.SleeveCuff = "French" Then udtStyle.SleeveCuff = 2
        If udtStyleText.SleeveCuff = "Band" Then udtStyle.SleeveCuff = 3
        If udtStyleText.SleeveCuff = "Western" Then udtStyle.SleeveCuff = 4
        If udtStyleText.SleeveCuff = "Flounce" Then udtStyle.SleeveCuff = 5
        If udtStyleText.SleeveCuff = "Offset Flounce" Then udtStyle.SleeveCuff = 6
        If udtStyleText.SleeveCuff = "Roll Up" Then udtStyle.SleeveCuff = 7
        If udtStyleText.SleeveCuff = "Ribbing" Then udtStyle.SleeveCuff = 8
        If udtStyleText.SleeveCuff = "Wing" Then udtStyle.SleeveCuff = 9
        If udtStyleText.SleeveCuff = "Handkerchief" Then udtStyle.SleeveCuff = 10
        If udtStyleText.SleeveCuff = "Stand Out" Then udtStyle.SleeveCuff = 11
        If udtStyleText.SleeveCuff = "Angled" Then udtStyle.SleeveCuff = 12
        If udtStyleText.SleeveCuff = "Tab" Then udtStyle.SleeveCuff = 13
        If udtStyleText.SleeveCuff = "Mock French" Then udtStyle.SleeveCuff = 14
        If udtStyleText.SleeveCuff = "Petal" Then udtStyle.SleeveCuff = 15
        If udtStyleText.SleeveCuff = "Ruffle" Then udtStyle.SleeveCuff = 16
        If udtStyleText.SleeveCuff = "Tie" Then udtStyle.SleeveCuff = 17
        If udtStyleText.SleeveCuff = "Pleated" Then udtStyle.SleeveCuff = 18
        If udtStyleText.SleeveCuff = "Shirt" Then udtStyle.SleeveCuff = 19
        If udtStyleText.SleeveCuff = "Facing" Then udtStyle.SleeveCuff = 20
        If udtStyleText.SleeveCuff = "Binding" Then udtStyle.SleeveCuff = 21
        If udtStyleText.SleeveCuff = "Fold Back" Then udtStyle.SleeveCuff = 22
        If udtStyleText.SleeveCuff = "Faced Zipper" Then udtStyle.SleeveCuff = 23
        If udtStyleText.SleeveCuff = "Casing" Then udtStyle.SleeveCuff = 24

    End Sub

    ''' <summary>
    ''' Sets the collar code. Garment type 14 uses tables chosen by UStyle. Any other type checks
    ''' the already-converted front neckline, so GetFrontNeckTag must have stored FNeckline before
    ''' this runs.
    ''' </summary>
    Friend Sub GetCollarTag()

        Select Case giGarmentType

            Case 14
                ' Checked for every type 14 style, including styles with no table below, so "No
                ' Collar" gives 0 for them as well.
                If udtStyleText.CollarStyle = "No Collar" Then udtStyle.CollarStyle = 0
                ' The same label gives different codes in different styles. For example, "Peter
                ' Pan" is 1 in "19th Mid Gown 2", 3 in "19th Late Gown", 2 in "Chemisette" and 3
                ' in the partlets. A UStyle not listed here leaves CollarStyle unchanged for any
                ' label other than "No Collar".
                Select Case udtStyleText.UStyle
                    Case "19th Mid Gown 1"
                        If udtStyleText.CollarStyle = "Scalloped" Then udtStyle.CollarStyle = 1
                        If udtStyleText.CollarStyle = "Pelerine" Then udtStyle.CollarStyle = 2
                        If udtStyleText.CollarStyle = "Flat" Then udtStyle.CollarStyle = 3
                    Case "19th Mid Gown 2"
                        If udtStyleText.CollarStyle = "Peter Pan" Then udtStyle.CollarStyle = 1
                        If udtStyleText.CollarStyle = "Ruffle" Then udtStyle.CollarStyle = 2
                        If udtStyleText.CollarStyle = "Stand" Then udtStyle.CollarStyle = 3
                    ' This is the "19th Mid Gown 2" table in reverse order: Stand is 1 and Peter
                    ' Pan is 3, and Ruffle stays 2.
                    Case "19th Late Gown"
                        If udtStyleText.CollarStyle = "Peter Pan" Then udtStyle.CollarStyle = 3
                        If udtStyleText.CollarStyle = "Ruffle" Then udtStyle.CollarStyle = 2
                        If udtStyleText.CollarStyle = "Stand" Then udtStyle.CollarStyle = 1
                    Case "Chemisette"
                        If udtStyleText.CollarStyle = "Stand" Then udtStyle.CollarStyle = 1
                        If udtStyleText.CollarStyle = "Peter Pan" Then udtStyle.CollarStyle = 2
                        If udtStyleText.CollarStyle = "Ruffle" Then udtStyle.CollarStyle = 3
                        If udtStyleText.CollarStyle = "Flat" Then udtStyle.CollarStyle = 4
                        If udtStyleText.CollarStyle = "Scalloped" Then udtStyle.CollarStyle = 5
                    ' Both partlet styles share one table, with codes 1 to 6.
                    Case "Partlet", "Sleeveless Partlet"
                        If udtStyleText.CollarStyle = "Cut On Stand" Then udtStyle.CollarStyle = 1
                        If udtStyleText.CollarStyle = "Sewn On Stand" Then udtStyle.CollarStyle = 2
                        If udtStyleText.CollarStyle = "Peter Pan" Then udtStyle.CollarStyle = 3
                        If udtStyleText.CollarStyle = "Flat" Then udtStyle.CollarStyle = 4
                        If udtStyleText.CollarStyle = "Scalloped" Then udtStyle.CollarStyle = 5
                        If udtStyleText.CollarStyle = "Ruffle" Then udtStyle.CollarStyle = 6
                End Select
            Case Else
                ' FNeckline 12 is the code GetFrontNeckTag gives to "Shawl". With a shawl neckline
                ' the collar label names a shawl type, and udtStyle.CollarStyle is not assigned.
                Select Case udtStyle.FNeckline
                    Case 12
                        ' Standard gives 1, Wing gives 2, Notched gives 3 and Scalloped gives 4 in
                        ' udtStyle.ShawlType. Other labels leave it unchanged.
                        If udtStyleText.CollarStyle = "Standard" Then udtStyle.ShawlType = 1
                        If udtStyleText.CollarStyle = "Wing" Then udtStyle.ShawlType = 2
                        If udtStyleText.CollarStyle = "Notched" Then udtStyle.ShawlType = 3
                        If udtStyleText.CollarStyle = "Scalloped" Then udtStyle.ShawlType = 4
                        ' Runs after the tests because it replaces the CollarStyle text they read.
                        ' For example, "Wing" ends with ShawlType 2, ShawlType text "Wing" and
                        ' CollarStyle text "Shawl".
                        udtStyleText.ShawlType = udtStyleText.CollarStyle
                        udtStyleText.CollarStyle = "Shawl"
                    Case Else
                        ' General collar table, codes 0 to 63. "Back Tie" is listed after "Bow
                        ' Tie" but takes the highest code, 63, so a new collar label needs a code
                        ' of 64 or more.
                        If udtStyleText.CollarStyle = "No Collar" Then udtStyle.CollarStyle = 0
                        If udtStyleText.CollarStyle = "Convertible" Then udtStyle.CollarStyle = 1
                        If udtStyleText.CollarStyle = "Shirt" Then udtStyle.CollarStyle = 2
                        If udtStyleText.CollarStyle = "Dress Shirt" Then udtStyle.CollarStyle = 3
                        If udtStyleText.CollarStyle = "Mandarin" Then udtStyle.CollarStyle = 4
                        If udtStyleText.CollarStyle = "Band" Then udtStyle.CollarStyle = 5
                        If udtStyleText.CollarStyle = "Nehru" Then udtStyle.CollarStyle = 6
                        If udtStyleText.CollarStyle = "Wing Tip" Then udtStyle.CollarStyle = 7
                        If udtStyleText.CollarStyle = "Knit Band" Then udtStyle.CollarStyle = 8
                        If udtStyleText.CollarStyle = "Turtleneck" Then udtStyle.CollarStyle = 9
                        If udtStyleText.CollarStyle = "Bow Tie" Then udtStyle.CollarStyle = 10
                        If udtStyleText.CollarStyle = "Back Tie" Then udtStyle.CollarStyle = 63
                        If udtStyleText.CollarStyle = "Tab" Then udtStyle.CollarStyle = 11
                        If udtStyleText.CollarStyle = "Ruffle" Then udtStyle.CollarStyle = 12
                        If udtStyleText.CollarStyle = "Flat" Then udtStyle.CollarStyle = 13
                        If udtStyleText.CollarStyle = "Peter Pan" Then udtStyle.CollarStyle = 14
                        If udtStyleText.CollarStyle = "Square" Then udtStyle.CollarStyle = 15
                        If udtStyleText.CollarStyle = "Fitted Hood" Then udtStyle.CollarStyle = 16
                        If udtStyleText.CollarStyle = "Loose Hood" Then udtStyle.CollarStyle = 17
                        If udtStyleText.CollarStyle = "Vee Neck" Then udtStyle.CollarStyle = 18
                        If udtStyleText.CollarStyle = "Sailor" Then udtStyle.CollarStyle = 19
                        If udtStyleText.CollarStyle = "Sailor Inset" Then udtStyle.CollarStyle = 20
                        If udtStyleText.CollarStyle = "Italian" Then udtStyle.CollarStyle = 21
                        If udtStyleText.CollarStyle = "Flounce" Then udtStyle.CollarStyle = 22
                        If udtStyleText.CollarStyle = "Crossover" Then udtStyle.CollarStyle = 23
                        If udtStyleText.CollarStyle = "Scoop Neck" Then udtStyle.CollarStyle = 24
                        If udtStyleText.CollarStyle = "Square Neck" Then udtStyle.CollarStyle = 25
                        If udtStyleText.CollarStyle = "Notched" Then udtStyle.CollarStyle = 26
                        ' "Shawl" as a collar label gives 27 only when the front neckline is not
                        ' code 12. With a shawl neckline the branch above handles it instead.
                        If udtStyleText.CollarStyle = "Shawl" Then udtStyle.CollarStyle = 27
                        If udtStyleText.CollarStyle = "Revere" Then udtStyle.CollarStyle = 28
                        If udtStyleText.CollarStyle = "Ribbing" Then udtStyle.CollarStyle = 29
                        If udtStyleText.CollarStyle = "Darted" Then udtStyle.CollarStyle = 30
                        If udtStyleText.CollarStyle = "Inset Cowl" Then udtStyle.CollarStyle = 31
                        If udtStyleText.CollarStyle = "Wrapped Tie" Then udtStyle.CollarStyle = 32
                        If udtStyleText.CollarStyle = "Draped" Then udtStyle.CollarStyle = 33
                        If udtStyleText.CollarStyle = "Boat Neck" Then udtStyle.CollarStyle = 34
                        If udtStyleText.CollarStyle = "Gathered" Then udtStyle.CollarStyle = 35
                        If udtStyleText.CollarStyle = "Stand/Fall" Then udtStyle.CollarStyle = 36
                        If udtStyleText.CollarStyle = "Sport" Then udtStyle.CollarStyle = 37
                        If udtStyleText.CollarStyle = "Binding" Then udtStyle.CollarStyle = 38
                        If udtStyleText.CollarStyle = "Pleated" Then udtStyle.CollarStyle = 39
                        If udtStyleText.CollarStyle = "Cowl" Then udtStyle.CollarStyle = 40
                        If udtStyleText.CollarStyle = "Sport Hood" Then udtStyle.CollarStyle = 41
                        If udtStyleText.CollarStyle = "Henley" Then udtStyle.CollarStyle = 42
                        If udtStyleText.CollarStyle = "Mock Turtleneck" Then udtStyle.CollarStyle = 43
                        If udtStyleText.CollarStyle = "Vee Notched" Then udtStyle.CollarStyle = 44
                        If udtStyleText.CollarStyle = "Vee Star" Then udtStyle.CollarStyle = 45
                        If udtStyleText.CollarStyle = "Vee Wing" Then udtStyle.CollarStyle = 46
                        If udtStyleText.CollarStyle = "Vee Clover" Then udtStyle.CollarStyle = 47
                        If udtStyleText.CollarStyle = "Cut On Band" Then udtStyle.CollarStyle = 48
                        If udtStyleText.CollarStyle = "Off Shoulder" Then udtStyle.CollarStyle = 49
                        If udtStyleText.CollarStyle = "Vee Ribbing" Then udtStyle.CollarStyle = 50
                        If udtStyleText.CollarStyle = "Shaped Hood" Then udtStyle.CollarStyle = 51
                        If udtStyleText.CollarStyle = "Capelet" Then udtStyle.CollarStyle = 52
                        If udtStyleText.CollarStyle = "Bertha" Then udtStyle.CollarStyle = 53
                        If udtStyleText.CollarStyle = "Side Drape" Then udtStyle.CollarStyle = 54
                        If udtStyleText.CollarStyle = "Wrapped Convertible" Then udtStyle.CollarStyle = 55
                        If udtStyleText.CollarStyle = "Wrapped Vee" Then udtStyle.CollarStyle = 56
                        If udtStyleText.CollarStyle = "Wrapped Flat" Then udtStyle.CollarStyle = 57
                        If udtStyleText.CollarStyle = "Flat with Jabot" Then udtStyle.CollarStyle = 58
                        If udtStyleText.CollarStyle = "Vee with Jabot" Then udtStyle.CollarStyle = 59
                        If udtStyleText.CollarStyle = "Vee with Ties" Then udtStyle.CollarStyle = 60
                        If udtStyleText.CollarStyle = "Flat with Ties" Then udtStyle.CollarStyle = 61
                        If udtStyleText.CollarStyle = "Shoulder Ties" Then udtStyle.CollarStyle = 62
                End Select
        End Select

    End Sub

    ''' <summary>
    ''' Drop skirt labels write to udtStyle.LStyle with the same codes as the dress skirt table
    ''' (Classic 1, Circle 3, Gathered 4 and so on). This table has only seven entries, so other
    ''' labels leave LStyle unchanged.
    ''' </summary>
    Friend Sub GetDropSkirtTag()

        If udtStyleText.LStyle = "Classic" Then udtStyle.LStyle = 1
        If udtStyleText.LStyle = "Circle" Then udtStyle.LStyle = 3
        If udtStyleText.LStyle = "Gathered" Then udtStyle.LStyle = 4
        If udtStyleText.LStyle = "Gored" Then udtStyle.LStyle = 5
        If udtStyleText.LStyle = "Handkerchief" Then udtStyle.LStyle = 11
        If udtStyleText.LStyle = "Knife Pleats" Then udtStyle.LStyle = 7
        If udtStyleText.LStyle = "Wrap Around" Then udtStyle.LStyle = 21

    End Sub

    ''' <summary>
    ''' Ethnic skirts reuse the shared LStyle codes. "Trumpet" (22) is a code that appears only in
    ''' this table.
    ''' </summary>
    Friend Sub GetEthnicSkirtTag()

        If udtStyleText.LStyle = "Classic" Then udtStyle.LStyle = 1
        If udtStyleText.LStyle = "Circle" Then udtStyle.LStyle = 3
        If udtStyleText.LStyle = "Gathered" Then udtStyle.LStyle = 4
        If udtStyleText.LStyle = "Gored" Then udtStyle.LStyle = 5
        If udtStyleText.LStyle = "Handkerchief" Then udtStyle.LStyle = 11
        ' "Panel" takes 15, the same code the dress table gives to "Eight Panel".
        If udtStyleText.LStyle = "Panel" Then udtStyle.LStyle = 15
        If udtStyleText.LStyle = "Trumpet" Then udtStyle.LStyle = 22

    End Sub

    ''' <summary>
    ''' Full dress skirt table for udtStyle.LStyle, codes 1 to 23. It shares numbers with the drop
    ''' and ethnic tables, so a code means the same skirt in each.
    ''' </summary>
    Friend Sub GetDressSkirtTag()

        If udtStyleText.LStyle = "Classic" Then udtStyle.LStyle = 1
        ' "Pleated" (23) is listed beside the pleat variants but takes a code well above "Box
        ' Pleats" (19) and "Knife Pleats" (7).
        If udtStyleText.LStyle = "Trouser Pleats" Then udtStyle.LStyle = 2
        If udtStyleText.LStyle = "Pleated" Then udtStyle.LStyle = 23
        If udtStyleText.LStyle = "Box Pleats" Then udtStyle.LStyle = 19
        If udtStyleText.LStyle = "Knife Pleats" Then udtStyle.LStyle = 7
        If udtStyleText.LStyle = "Gathered" Then udtStyle.LStyle = 4
        If udtStyleText.LStyle = "Gored" Then udtStyle.LStyle = 5
        If udtStyleText.LStyle = "Circle" Then udtStyle.LStyle = 3
        If udtStyleText.LStyle = "Handkerchief" Then udtStyle.LStyle = 11
        If udtStyleText.LStyle = "Yoked" Then udtStyle.LStyle = 6
        If udtStyleText.LStyle = "Slinky" Then udtStyle.LStyle = 8
        If udtStyleText.LStyle = "A-Line" Then udtStyle.LStyle = 9
        If udtStyleText.LStyle = "Inset Hem" Then udtStyle.LStyle = 10
        If udtStyleText.LStyle = "Scarf Hem" Then udtStyle.LStyle = 20
        If udtStyleText.LStyle = "Tiered" Then udtStyle.LStyle = 12
        If udtStyleText.LStyle = "Flounced" Then udtStyle.LStyle = 16
        If udtStyleText.LStyle = "Chevron" Then udtStyle.LStyle = 13
        If udtStyleText.LStyle = "Asymmetrical" Then udtStyle.LStyle = 14
        If udtStyleText.LStyle = "Eight Panel" Then udtStyle.LStyle = 15
        If udtStyleText.LStyle = "Draped" Then udtStyle.LStyle = 17
        If udtStyleText.LStyle = "Wrap" Then udtStyle.LStyle = 18

    End Sub

    ''' <summary>
    ''' Maps the sheath length label to codes 1 to 6, from Short up to Floor.
    ''' </summary>
    Friend Sub GetSheathLengthTag()

        If udtStyleText.SheathLenOption = "Short" Then udtStyle.SheathLenOption = 1
        If udtStyleText.SheathLenOption = "Mini" Then udtStyle.SheathLenOption = 2
        If udtStyleText.SheathLenOption = "Knee" Then udtStyle.SheathLenOption = 3
        If udtStyleText.SheathLenOption = "Midi" Then udtStyle.SheathLenOption = 4
        If udtStyleText.SheathLenOption = "Maxi" Then udtStyle.SheathLenOption = 5
        If udtStyleText.SheathLenOption = "Floor" Then udtStyle.SheathLenOption = 6
        ' The copy runs whether or not a label matched. An unknown label therefore copies the
        ' previous SheathLenOption code into SkirtLenOption, and the two fields always end up
        ' equal.
        udtStyle.SkirtLenOption = udtStyle.SheathLenOption

    End Sub

End Module
