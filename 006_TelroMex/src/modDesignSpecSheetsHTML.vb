''' <summary>
''' Builds the table rows of the spec sheet. Every Sub here only appends to the string passed ByRef
''' and never clears it, so the caller owns the surrounding table markup. The order of calls decides
''' the order of the sections on the sheet.
''' </summary>
Module modDesignSpecSheetsHTML
    ''' <summary>
    ''' Adds a spacer row for every style. Only "Bra Sloper" adds a heading and three length rows.
    ''' </summary>
    Friend Sub SloperSpecSheetHTML(ByRef sBodyText As String)

        ' Inside this block .dUnits and .RoundUnits belong to udtGlobal. The gd names are not
        ' members of it and resolve as ordinary shared fields.
        With udtGlobal
            ' A blank row separates this block from whatever the caller wrote before. The cell
            ' holds &nbsp; because a truly empty cell can collapse in a browser, and then the gap
            ' would not show.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' The style text must match a Case label exactly. Any other UStyle, including an unset
            ' one, leaves only the spacer row written above.
            Select Case udtStyleText.UStyle

                ' Select Case on a String uses the project's Option Compare setting. Under the
                ' default Binary setting the match is case-sensitive, so "bra sloper" in lower
                ' case would not reach this Case and the Sub would end after the spacer row.
                Case "Bra Sloper"
                    ' The heading row puts UStyle between <b> tags and adds a fixed suffix.
                    ' Because this Case matched, it carries the same text that was compared, for
                    ' example "Bra Sloper Specifications".
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    ' The heading cell spans four columns at width 560. The measurement rows below
                    ' use two cells, a textLabel cell and a textData cell, and rely on the table
                    ' styles for their widths.
                    sBodyText = sBodyText & "<td class=""text1"" style=""text-align:center"" width=""560"" colspan=""4"">" _
                            & "<b>" & udtStyleText.UStyle & " Specifications</b></td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' A second spacer sits between the heading and the first measurement row. It
                    ' gives the same one-line gap that opens the block, so the heading stands
                    ' apart on both sides.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Each measurement row has two cells: the label in a textLabel cell and the
                    ' number in a textData cell, each wrapped in a div. These rows set only class
                    ' names and leave widths and alignment to whatever stylesheet the surrounding
                    ' page supplies.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Neckline Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    ' The neckline is the stored elastic length times the .dUnits factor, rounded
                    ' to three decimals. For example 12.3456 × 1 shows 12.346.
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdNecklineElastic * .dUnits, 3) _
                            , String)
                    sBodyText = sBodyText & "</td>" &
                            vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                    ' Rounding the sum once, rather than each piece, keeps the total to a single
                    ' rounding step. With two places, 4.126 + 4.126 = 8.252 shows 8.25, while
                    ' rounding the pieces first would give 4.13 + 4.13 = 8.26.
                    gdTopElastic = Math.Round(gdFLTopBand + gdBRTopBand, .RoundUnits)
                    ' gdTopElastic is written here and read back a few appends later, so the
                    ' printed figure is exactly the stored total. The field keeps this value after
                    ' the Sub returns, and any later reader of the shared field sees the Bra
                    ' Sloper total.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    ' The label names the top band, but its value comes from the two top-band
                    ' pieces summed just above. It does not come from the neckline field used in
                    ' the row before.
                    sBodyText = sBodyText & "<div><b>Bra Top Band Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    ' CType from Double to String uses the current culture. The decimal separator
                    ' therefore follows the Windows regional settings, and trailing zeros are
                    ' dropped, so 8.50 shows as "8.5".
                    sBodyText = sBodyText & "<div>" & CType(gdTopElastic, String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" &
                            vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                    ' Five bottom-band pieces are summed before one rounding to .RoundUnits. For
                    ' example five pieces of 2.104 give 10.52 at two places, not the 10.50 that
                    ' per-piece rounding would give.
                    gdBottomElastic = Math.Round(gdFRBottomBand + gdFLBottomBand + gdBRBottomBand _
                              + gdBMidBottomBand + gdBLBottomBand, .RoundUnits)
                    ' gdBottomElastic is assigned before its row, so the doubled figure shown
                    ' below comes from the already rounded total, not from the raw pieces. With
                    ' .RoundUnits of 2 and a raw total of 10.125, Math.Round gives 10.12 because
                    ' the half goes to the even digit, and the row then shows 20.24.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Bottom Band Length:</b></div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    ' The row shows twice the total, while gdBottomElastic itself keeps the single
                    ' total. A stored 10.52 shows as 21.04.
                    sBodyText = sBodyText & "<div>" & CType(gdBottomElastic * 2, String) &
                            "</div>" & vbNewLine & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' A closing spacer row separates the sloper block from any section the caller
                    ' appends next.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" &
                            "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

            End Select

        End With

    End Sub
    ''' <summary>
    ''' Adds the stretch block whatever the style is: a spacer, a heading naming the style, then
    ''' four rows. It does not use udtGlobal, so no unit factor or rounding applies here.
    ''' </summary>
    Friend Sub FoundationStretchSpecsHTML(ByRef sBodyText As String)


        ' This Sub has no With block and no branch. Each call appends the same seven rows: a
        ' spacer, the heading, a spacer and the four stretch rows. Only the heading text and the
        ' four values change between calls.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine


        ' The heading uses the same text1 class, centring, 560 width and four-column span as the
        ' Specifications headings in the other Subs, so the stretch block lines up with them. Only
        ' the suffix text differs.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The heading reads "<style> Stretch Settings" and takes UStyle as stored, so the heading
        ' follows whatever text the style carries.
        sBodyText = sBodyText & "<td class=""text1"" style=""text-align:center"" width=""560"" colspan=""4"">" _
                & "<b>" & udtStyleText.UStyle & " Stretch Settings</b></td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' This spacer separates the heading from the first stretch row, matching the layout the
        ' measurement blocks use after their headings.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine


        ' The four rows run upper cup, lower cup, back, band and take BraStretch0 to BraStretch3
        ' in that order. Renumbering those fields moves each value under a different label.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        ' The label cell carries fixed text. Only the textData cell that follows changes from one
        ' call to the next.
        sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
        sBodyText = sBodyText & "<div><b>Upper Cup Stretch:</b></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
        ' Stretch values go in exactly as udtStyleText holds them. They get no .dUnits factor and
        ' no Math.Round, unlike the length rows elsewhere in this module.
        sBodyText = sBodyText & "<div>" & udtStyleText.BraStretch0 & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The lower cup row reads BraStretch1, the second of the four fields. The pairing of label
        ' text and field index is the only thing that ties this row to its meaning.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
        sBodyText = sBodyText & "<div><b>Lower Cup Stretch:</b></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
        ' The field is joined with &, which turns a non-String value into text through the current
        ' culture, in the same way CType does in the length rows. A decimal value therefore
        ' follows the regional separator here too.
        sBodyText = sBodyText & "<div>" & udtStyleText.BraStretch1 & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The back row reads BraStretch2. Nothing here checks that the value is present or
        ' numeric, so whatever the field holds appears in the cell as it is.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
        sBodyText = sBodyText & "<div><b>Bra Back Stretch:</b></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
        sBodyText = sBodyText & "<div>" & udtStyleText.BraStretch2 & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' The band row is last and reads BraStretch3. No spacer follows it. A section appended
        ' next starts directly under this row unless it writes its own leading spacer, as each of
        ' the other Subs in this module does.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
        sBodyText = sBodyText & "<div><b>Bra Band Stretch:</b></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
        sBodyText = sBodyText & "<div>" & udtStyleText.BraStretch3 & "</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

    End Sub
    ''' <summary>
    ''' Adds a spacer, then a heading and length rows only for "Sports Top" and "Leotard". Any other
    ''' style gets just the spacer.
    ''' </summary>
    Friend Sub ActivewearSpecSheetHTML(ByRef sBodyText As String)

        ' sBodyText is ByRef, so each assignment replaces the caller's string with a longer one.
        ' The caller sees the finished text without any return value. Each & builds a new String
        ' holding all the text so far. Inside this With block, .dUnits and .RoundUnits name the
        ' udtGlobal settings that every length row below uses.
        With udtGlobal

            ' This leading spacer is the only row added when UStyle matches neither Case. A call
            ' for any other style therefore changes the sheet by exactly one blank row.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' The heading is written inside each Case rather than before the Select. A style with
            ' no Case therefore gets no heading either.
            Select Case udtStyleText.UStyle

                ' For Sports Top the block is a heading, a spacer, then six measurement rows in
                ' the order neckline, armhole, waistline, each front before back. Reordering these
                ' appends reorders the printed sheet.
                Case "Sports Top"
                    ' Since this Case matched, the heading carries the same UStyle text that was
                    ' compared, for example "Sports Top Specifications".
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""text1"" style=""text-align:center"" width=""560"" colspan=""4"">" _
                            & "<b>" & udtStyleText.UStyle & " Specifications</b></td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Each row here follows the same recipe: the stored length times .dUnits,
                    ' rounded once to .RoundUnits, then turned into text. With a factor of 1 and
                    ' .RoundUnits of 0, a stored 14.5 shows 14 and 15.5 shows 16, since Math.Round
                    ' sends halves to the even digit.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    ' Conversion happens before rounding. For example 6.3125 × 2.54 = 16.034375
                    ' shows 16.03 at two places; rounding first and converting after would give a
                    ' different last digit.
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' The back neckline row reads gdBNeckLength. Front and back necklines are kept
                    ' in separate fields and shown in separate rows; they are not summed anywhere
                    ' in this Sub.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Armhole rows are single, not doubled, like the neckline rows above them. The
                    ' factor and the rounding are the same for all six rows.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Back Armhole Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBArmLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Sports Top ends with the two waistline rows and lists no leg openings.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Front Waistline Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    ' The front waistline reads gdFWaistLength. The Foundation sheet uses the same
                    ' field for its panties front waistline and its Body Shaper shelf band, so one
                    ' stored value can appear under different labels on different sheets.
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' With .RoundUnits of 1 and a factor of 2, a stored back waistline of 3.125
                    ' becomes 6.25 and shows 6.2, because Math.Round sends the exact half to the
                    ' even digit.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Back Waistline Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Leotard repeats the neckline and armhole rows of Sports Top. It then lists leg
                ' openings in place of waistlines.
                Case "Leotard"
                    ' For this Case the heading reads with the Leotard style text. The measurement
                    ' rows that follow are six in number, like Sports Top.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""text1"" style=""text-align:center"" width=""560"" colspan=""4"">" _
                            & "<b>" & udtStyleText.UStyle & " Specifications</b></td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' The Leotard neckline and armhole labels end with a single vbNewLine where
                    ' Sports Top uses two. The difference lies only in the HTML source text.
                    ' Whitespace after a closing div inside a cell adds no visible space.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    ' Both styles read the same gdFNeckLength and gdBNeckLength fields. A Sports
                    ' Top and a Leotard with the same stored lengths therefore show the same
                    ' neckline figures.
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Back Armhole Length:</b></div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBArmLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                    ' The leg openings use the same .dUnits and .RoundUnits pair as every other
                    ' row in this Sub, so changing either setting changes all rows of the sheet
                    ' together.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    ' Leg openings are shown single, not doubled. A stored 9.75 with factor 1 and
                    ' .RoundUnits of 1 shows 9.8, since the half after the odd 7 rounds up to the
                    ' even 8.
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine
            End Select
        End With


    End Sub
    ''' <summary>
    ''' The heading is written before the Select, so every style gets a heading even when no Case
    ''' below matches it.
    ''' </summary>
    Friend Sub FoundationSpecSheetHTML(ByRef sBodyText As String)

        ' All rows are added in one pass: spacer, heading, spacer, then the bra rows chosen by
        ' UStyle, then the panties rows chosen by LStyle. The two choices are independent, so a
        ' sheet can carry bra rows, panties rows, both or neither under the heading.
        With udtGlobal
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td class=""text1"" style=""text-align:center"" width=""560"" colspan=""4"">" _
                    & "<b>" & udtStyleText.UStyle & " Specifications</b></td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' Cases compare the full UStyle text. A style outside this list gets the heading and,
            ' if LStyle is set, the panties rows, but no bra rows.
            Select Case udtStyleText.UStyle

                ' Underwire Bra writes three measurement rows (neckline, top band, bottom band)
                ' and a closing spacer. Its two band totals are also kept in the shared
                ' gdTopElastic and gdBottomElastic fields after the Sub returns.
                Case "Underwire Bra"
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    ' Bra Neckline Length reads gdNecklineElastic, the same field the Bra Sloper
                    ' block shows. There it is rounded to a fixed three places; here it is rounded
                    ' to .RoundUnits, so the two sheets can show different digits for one stored
                    ' length.
                    sBodyText = sBodyText & "<div><b>Bra Neckline Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    ' Like the other length rows, this is the stored length times .dUnits, rounded
                    ' to .RoundUnits.
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdNecklineElastic * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                    ' This total uses a fixed three decimal places whatever .RoundUnits holds. For
                    ' example 4.1263 + 4.1263 = 8.2526 shows 8.253.
                    gdTopElastic = Math.Round(gdFLTopBand + gdBRTopBand, 3)
                    ' The top band cell prints the field itself, with no further rounding or
                    ' factor. Any change to the rounding in the assignment above therefore changes
                    ' both the stored total and the sheet.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Top Band Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(gdTopElastic, String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Five pieces are summed and rounded once to .RoundUnits. The result goes into
                    ' the shared gdBottomElastic before either branch below reads it.
                    gdBottomElastic = Math.Round(gdFRBottomBand + gdFLBottomBand + gdBRBottomBand _
                             + gdBMidBottomBand + gdBLBottomBand, .RoundUnits)

                    ' Both branches print the same label and the same gdBottomElastic, so the
                    ' sheet looks the same whatever LowerBraBand holds.
                    If udtStyle.LowerBraBand = 1 Then
                        ' Both branches write the same five-part row, and the If only chooses
                        ' which copy runs. An edit to one copy needs the same edit in the other if
                        ' the two are to stay alike.
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div><b>Bra Bottom Band Length:</b></div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" & CType(gdBottomElastic, String) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                    Else
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div><b>Bra Bottom Band Length:</b></div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" & CType(gdBottomElastic, String) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                    End If
                    ' The spacer row here ends the Underwire Bra block before the panties rows
                    ' that may follow.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                ' Unwired lists the same three rows as Underwire Bra. Here both band totals are
                ' rounded to a fixed three decimals, and no spacer row closes the block.
                Case "Unwired"
                    ' Unlike Underwire Bra, Unwired has no LowerBraBand check and writes its
                    ' bottom band row only once.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Neckline Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    ' The neckline here still uses .RoundUnits; only the band totals below are
                    ' fixed at three places. With .RoundUnits of 1, a neckline of 12.25 shows
                    ' 12.2, because the half after the even 2 stays down.
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdNecklineElastic * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                    ' The fixed three places apply regardless of .RoundUnits, so the Unwired top
                    ' band can show more digits than the neckline row above it.
                    gdTopElastic = Math.Round(gdFLTopBand + gdBRTopBand, 3)
                    ' With two top pieces of 4.0625 each, the total is 8.125, which is already at
                    ' three places. The row shows 8.125 whatever .RoundUnits holds.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Top Band Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(gdTopElastic, String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' This total also goes into the shared gdBottomElastic, replacing any value
                    ' left by an earlier sheet.
                    gdBottomElastic = Math.Round(gdFRBottomBand + gdFLBottomBand + gdBRBottomBand _
                             + gdBMidBottomBand + gdBLBottomBand, 3)

                    ' Like the top band, the bottom band row prints the field without further
                    ' rounding or factor. Five pieces of 2.0002 give 10.001 whatever .RoundUnits
                    ' holds.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Bottom Band Length:</b></div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(gdBottomElastic, String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Full Coverage adds gdBLTopBand as a third top-band piece. Its bottom band sums
                ' four pieces and leaves out gdBMidBottomBand.
                Case "Full Coverage"
                    ' Full Coverage writes neckline, top band, bottom band and a closing spacer,
                    ' in the same order as Underwire Bra. Its band totals draw on a different set
                    ' of pieces.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Neckline Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    ' This neckline formula matches the Underwire Bra and Unwired ones, so all
                    ' three bra cases agree on this figure for the same stored length and
                    ' settings.
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdNecklineElastic * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' Three pieces are summed and then rounded once to .RoundUnits. For example
                    ' 3.004 × 3 = 9.012 shows 9.01 at two places.
                    gdTopElastic = Math.Round(gdFLTopBand + gdBRTopBand + gdBLTopBand, .RoundUnits)
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Top Band Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(gdTopElastic, String)
                    sBodyText = sBodyText & "</td>" & vbNewLine

                    ' Four pieces only, so gdBMidBottomBand has no effect on this row whatever
                    ' value it holds.
                    gdBottomElastic = Math.Round(gdFRBottomBand + gdFLBottomBand + gdBRBottomBand _
                             + gdBLBottomBand, .RoundUnits)
                    ' The four-piece total goes into gdBottomElastic and is printed without
                    ' doubling. For pieces 2, 2, 3 and 3 with .RoundUnits of 2, the row shows 10.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Bottom Band Length:</b></div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(gdBottomElastic, String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    ' A closing spacer separates the Full Coverage rows from the panties block
                    ' that may follow.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                ' Seamless Bra has no neckline row. Both band rows come from the neckline and
                ' waistline lengths instead of from the band pieces.
                Case "Seamless Bra"
                    gdTopElastic = Math.Round(gdFNeckLength + gdBNeckLength * .dUnits, .RoundUnits)
                    ' Seamless Bra writes two rows only, top band then bottom band. Each prints a
                    ' shared total assigned just before it, so those fields hold the Seamless Bra
                    ' figures after the Sub returns.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Top Band Length:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(gdTopElastic, String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                    ' The bottom band here is built from gdFWaistLength and gdBWaistLength. The
                    ' band-piece fields play no part in this style.
                    gdBottomElastic = Math.Round(gdFWaistLength + gdBWaistLength * .dUnits, .RoundUnits)
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Bottom Band Length:</b></div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    sBodyText = sBodyText & "<div>" & CType(gdBottomElastic, String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine


                ' Decollete shows one text row and no measurement at all, so nothing here depends
                ' on the gd fields.
                Case "Decollete"
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Purchased String or Bias Binding"
                    sBodyText = sBodyText & "</td>" & vbNewLine

                    ' A spacer follows the Decollete text row. When LStyle adds the panties rows,
                    ' they sit after this spacer and the panties block's own spacer, giving two
                    ' blank rows in a row.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                ' Pasties has a single row. The label says circumference, but the value is
                ' gdFNeckLength times .dUnits, rounded to .RoundUnits.
                Case "Pasties"
                    ' Pasties writes one row and no closing spacer. When LStyle is above zero, the
                    ' panties spacer is the only gap below it.
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                    sBodyText = sBodyText & "<div><b>Bra Circumference:</b></div>" & vbNewLine & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                    ' A stored 12.625 with factor 1 and .RoundUnits of 2 shows 12.62, because the
                    ' half after the even 2 stays down.
                    sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Body Shaper branches again on Styleline. Only "Straight" and "Vee Front" add
                ' rows; any other Styleline leaves just the heading and any panties rows.
                Case "Body Shaper"
                    ' The nested Select compares Styleline as exactly as the outer one compares
                    ' UStyle. The heading and the panties rows do not depend on Styleline at all.
                    Select Case udtStyleText.Styleline
                        ' Straight and Vee Front print the same five rows from the same fields. A
                        ' change to one list has to be repeated in the other to keep them alike.
                        Case "Straight"
                            ' Straight writes five rows: both necklines, the shelf lower band and
                            ' both leg openings. All are single, multiplied by .dUnits and rounded
                            ' to .RoundUnits.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' Body Shaper rows begin with necklines and include no band-total
                            ' rows. This case leaves gdTopElastic and gdBottomElastic untouched,
                            ' and they keep whatever an earlier call stored.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' The shelf lower band is taken from gdFWaistLength. That is the same
                            ' field the panties front waistline reads further down, so both rows
                            ' show the same figure when LStyle is above zero.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Bra Shelf Lower Band:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' The front leg row uses gdFLegLength times .dUnits. A stored 10.375
                            ' at two places shows 10.38, since the half after the odd 7 rounds up
                            ' to the even 8.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                        ' Vee Front mirrors Straight row for row. No field is specific to the vee
                        ' shape.
                        Case "Vee Front"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' Vee Front's shelf band also reads gdFWaistLength, so for the same
                            ' stored length it matches the Straight figure exactly.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Bra Shelf Lower Band:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                    End Select

            End Select

            ' Any LStyle above zero adds the four panties rows, whatever the bra style is. Zero or
            ' a negative value adds none.
            If udtStyle.LStyle > 0 Then

                ' A spacer row sets the panties rows apart from the bra rows above.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The four panties rows run front waistline, back waistline, front leg, back leg.
                ' They use the same .dUnits and .RoundUnits as the bra rows above.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div><b>Panties Front Waistline:</b></div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                ' The foundation panties values are not doubled, unlike the swimwear panties rows,
                ' which multiply the waistlines by two.
                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div><b>Panties Back Waistline:</b></div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                ' With factor 2 and .RoundUnits of 0, a stored back waistline of 6.25 becomes 12.5
                ' and shows 12, the half going to the even digit.
                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                ' The panties leg openings read the same gdFLegLength and gdBLegLength as the Body
                ' Shaper leg rows. A Body Shaper with LStyle set therefore lists the same leg
                ' figures twice.
                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine

                sBodyText = sBodyText & "<tr>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                sBodyText = sBodyText & "</td>" & vbNewLine
                sBodyText = sBodyText & "</tr>" & vbNewLine
            End If

        End With

    End Sub


    ''' <summary>
    ''' Adds a spacer and a heading, then rows chosen first by Silhouette and then by UStyle. The
    ''' same UStyle name, such as "Halter", gives a different set of rows under each silhouette.
    ''' </summary>
    Friend Sub SwimwearSpecSheetHTML(ByRef sBodyText As String)

        ' Rows are chosen in two levels, first by Silhouette and then by UStyle within it. The Sub
        ' ends with a panties block that only Bikini and Tankini reach. The rows build up in
        ' sBodyText, and the Bikini Seamless case also leaves new totals in gdTopElastic and
        ' gdBottomElastic.
        With udtGlobal

            ' The opening spacer, the heading and the second spacer are written before either
            ' Select. Every silhouette and style, matched or not, gets these three rows.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' The heading text names the style, not the silhouette. A Maillot Halter and a Bikini
            ' Halter both read "Halter Specifications", so the silhouette does not appear on the
            ' sheet.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td class=""text1"" style=""text-align:center"" width=""560"" colspan=""4"">" _
                    & "<b>" & udtStyleText.UStyle & " Specifications</b></td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' Because this gap is also written before the Selects, an unmatched style's sheet
            ' consists of the heading between two spacer rows and nothing else.
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' Both Selects compare the stored text exactly, so a style that belongs to the wrong
            ' silhouette adds no rows.
            Select Case udtStyleText.Silhouette
                ' Maillot recognises nine style names in seven Case clauses. Any other UStyle
                ' under Maillot leaves the sheet with the heading and its spacers only.
                Case "Maillot"
                    ' The inner Select reads UStyle again, the same text the heading used, so the
                    ' heading and the chosen rows describe the same style name.
                    Select Case udtStyleText.UStyle
                        ' A comma list in a Case matches any of its values. Tank and Spaghetti
                        ' Strap therefore write identical rows and differ only in the heading
                        ' text.
                        Case "Tank", "Spaghetti Strap"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' Necklines in this case are doubled before conversion. For example
                            ' 7.25 × 2 × 1 = 14.5, which shows 14 at zero places because halves
                            ' round to the even digit.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine


                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' Armholes are not doubled, although the necklines just above are.
                            ' Front and back each show their own stored length converted.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBArmLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine


                            ' The top waistline rows appear only when ULength is above zero. At
                            ' zero or below the sheet goes straight from armholes to leg openings.
                            If udtStyle.ULength > 0 Then
                                ' Both waistline rows are written inside the same If, so the sheet
                                ' shows both or neither. A negative ULength is treated the same as
                                ' zero here.
                                sBodyText = sBodyText & "<tr>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                                sBodyText = sBodyText & "<div><b>Top Front Waistline:</b></div>" & vbNewLine & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                                ' The waistline is doubled like the necklines. For example 6.2 × 2
                                ' × 1 = 12.4 at one place.
                                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * 2 * .dUnits, .RoundUnits), String) & "</div>" & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "</tr>" & vbNewLine

                                sBodyText = sBodyText & "<tr>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                                sBodyText = sBodyText & "<div><b>Top Back Waistline:</b></div>" & vbNewLine & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * 2 * .dUnits, .RoundUnits), String) & "</div>" & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "</tr>" & vbNewLine
                            End If


                            ' Maillot leg openings are listed inside each case and are never
                            ' doubled. The panties block at the end of this Sub does not run for
                            ' Maillot.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' In Tank, Bandeau, Halter, Plunge, Inset Bra Top and One Shoulder,
                            ' the leg rows close the Maillot block. Cut Out adds its cutout rows
                            ' after them.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                        .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Bandeau has no armhole rows. Its necklines are doubled, and its
                        ' waistline rows follow the same ULength rule as Tank.
                        Case "Bandeau"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' Doubling happens before the factor, and the product is rounded once.
                            ' A stored 7.125 gives 7.125 × 2 × 1 = 14.25, which shows 14.2 at one
                            ' place.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' The same ULength check as Tank applies: above zero adds both top
                            ' waistline rows doubled, otherwise neither is added.
                            If udtStyle.ULength > 0 Then
                                sBodyText = sBodyText & "<tr>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                                sBodyText = sBodyText & "<div><b>Top Front Waistline:</b></div>" & vbNewLine & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * 2 * .dUnits, .RoundUnits), String) & "</div>" & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "</tr>" & vbNewLine

                                sBodyText = sBodyText & "<tr>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                                sBodyText = sBodyText & "<div><b>Top Back Waistline:</b></div>" & vbNewLine & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * 2 * .dUnits, .RoundUnits), String) & "</div>" & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "</tr>" & vbNewLine
                            End If

                            ' Bandeau then lists both leg openings single, the same two rows that
                            ' close the Tank case.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine


                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Halter lists only the front armhole. There is no back armhole row in
                        ' this case.
                        Case "Halter"
                            ' Halter keeps the doubled necklines of Tank and the same ULength rule
                            ' for waistlines. It leaves out only the back armhole row.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' The front armhole is single. A stored 6.375 with factor 2 gives
                            ' 12.75, which shows 12.8 at one place because the half after the odd
                            ' 7 rounds up.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' The Halter waistline rows also depend on ULength being above zero.
                            If udtStyle.ULength > 0 Then
                                sBodyText = sBodyText & "<tr>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                                sBodyText = sBodyText & "<div><b>Top Front Waistline:</b></div>" & vbNewLine & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * 2 * .dUnits, .RoundUnits), String) & "</div>" & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "</tr>" & vbNewLine

                                sBodyText = sBodyText & "<tr>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                                sBodyText = sBodyText & "<div><b>Top Back Waistline:</b></div>" & vbNewLine & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * 2 * .dUnits, .RoundUnits), String) & "</div>" & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "</tr>" & vbNewLine
                            End If

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Plunge necklines are not doubled, unlike Tank and Bandeau. Plunge has no
                        ' waistline rows at all, so ULength has no effect here.
                        Case "Plunge"
                            ' Plunge lists six rows (necklines, armholes and leg openings), each
                            ' single. It has no doubled row whatever ULength holds.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' A stored 7.125 with factor 1 at two places shows 7.12 here. The Tank
                            ' case doubles first and would show 14.25 for the same length.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' Plunge closes with the two leg openings, in the same order as the
                            ' Tank case.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Inset Bra Top lists only the back neckline, doubled, followed by the two
                        ' leg openings. It shows no front neckline and no armholes.
                        Case "Inset Bra Top"
                            ' The back neckline is the only neckline row here. A stored 5.5 with
                            ' factor 1 is doubled to 11 and prints as 11, since CType drops the
                            ' zero decimals.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' Leg openings follow directly and are single, as in the other Maillot
                            ' cases.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' One Shoulder and Ballerina share one row list. Their necklines are
                        ' single while their optional waistlines are doubled.
                        Case "One Shoulder", "Ballerina"
                            ' These two styles share all six required rows and the optional
                            ' waistlines. Only the heading text tells them apart on the sheet.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' As in Tank, the waistline rows need ULength above zero and are
                            ' doubled when shown.
                            If udtStyle.ULength > 0 Then
                                sBodyText = sBodyText & "<tr>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                                sBodyText = sBodyText & "<div><b>Top Front Waistline:</b></div>" & vbNewLine & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * 2 * .dUnits, .RoundUnits), String) & "</div>" & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "</tr>" & vbNewLine

                                sBodyText = sBodyText & "<tr>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                                sBodyText = sBodyText & "<div><b>Top Back Waistline:</b></div>" & vbNewLine & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                                sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * 2 * .dUnits, .RoundUnits), String) & "</div>" & vbNewLine
                                sBodyText = sBodyText & "</td>" & vbNewLine
                                sBodyText = sBodyText & "</tr>" & vbNewLine
                            End If

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Cut Out doubles the necklines but not the armholes or leg openings, then
                        ' adds two cutout rows.
                        Case "Cut Out"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' In this case the leg rows come before the cutout rows, so the two
                            ' cutout rows end the Maillot Cut Out block.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' The cutout rows read gdFWaistLength and gdBWaistLength without
                            ' doubling. These are the same fields other cases double for the
                            ' waistline, so those fields must hold the cutout lengths when this
                            ' style is drafted.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Upper Cutout Length:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' A stored 4.5 with factor 1 and .RoundUnits of 0 shows 4 for the
                            ' upper cutout, the half going to the even digit.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Lower Cutout Length:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' Lower Cutout Length reads gdBWaistLength single, so with factor 1 at
                            ' two places a stored 3.875 shows 3.88.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                    End Select
                ' Bikini cases list only top rows. Leg openings and panties waistlines come from
                ' the LStyle block after the Selects.
                Case "Bikini"
                    ' Bikini recognises nine style names in seven Case clauses. A Maillot-only
                    ' name such as Plunge or Bandeau matches nothing here, so the sheet gets only
                    ' the heading and, through LStyle, the panties rows.
                    Select Case udtStyleText.UStyle
                        ' In Bikini Tank the waistline rows are always shown and doubled. There is
                        ' no ULength check here, unlike Maillot.
                        Case "Tank", "Spaghetti Strap"
                            ' The Maillot Tank labels its waistlines Top Front and Top Back
                            ' Waistline. These rows are labelled Front and Back Waistline Length
                            ' instead.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' Bikini Tank doubles both necklines like the Maillot Tank. A stored
                            ' 6.5 with factor 1 shows 13.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' A stored 6.75 with factor 1 becomes 13.5, which shows 13.5 at one
                            ' place and 14 at zero places.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Waistline Length:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Waistline Length:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Bikini Halter lists the front armhole only, then both doubled
                        ' waistlines.
                        Case "Halter"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' Both waistlines are doubled here, as in Bikini Tank. The panties
                            ' block below doubles gdFWaistLength and gdBWaistLength again, so when
                            ' LStyle is 1 to 6 the same doubled figures appear under a Waistline
                            ' Length label and a Panties Waistline label.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Waistline Length:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Waistline Length:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' One Shoulder and Ballerina keep single necklines and armholes but double
                        ' the waistlines.
                        Case "One Shoulder", "Ballerina"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' Necklines are single in this case. The same stored 6.5 that shows 13
                            ' in Bikini Tank shows 6.5 here at one place.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Waistline Length:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' The waistlines are doubled although the necklines above are not, so
                            ' each row here has its own multiplier.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Waistline Length:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' String shows one text row and no measurement.
                        Case "String"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Use Bias Binding or Purchased Strings"
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Gathered Band reads only the back-left pieces gdBLTopBand and
                        ' gdBLBottomBand. The other band pieces have no effect on this style.
                        Case "Gathered Band"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Bra Top Band Length:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' Each band is one stored piece times .dUnits, rounded to .RoundUnits.
                            ' For example 9.875 × 1 shows 9.88 at two places.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLTopBand * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' Neither Gathered Band value is stored in gdTopElastic or
                            ' gdBottomElastic. The shared totals keep whatever an earlier call
                            ' left there.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Bra Bottom Band Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLBottomBand * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Horizontal Bra builds its front top band from gdFNeckLength,
                        ' gdFArmLength and gdBNeckLength. Its bottom band is three pieces rounded
                        ' to a fixed three decimals.
                        Case "Horizontal Bra"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Top Band:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength + gdFArmLength _
                            + (gdBNeckLength * .dUnits), .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Bottom Band:</b></div>" & vbNewLine & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' The bottom band leaves out gdBMidBottomBand and gdBLBottomBand.
                            ' Rounding is fixed at three places, so .RoundUnits has no effect on
                            ' this row.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFRBottomBand + gdFLBottomBand _
                                    + gdBRBottomBand, 3), String)
                            sBodyText = sBodyText & "</td>" & vbNewLine
                        Case "Seamless"
                            ' Seamless writes both shared band totals. udtGlobal.dUnits here is
                            ' the same value .dUnits names elsewhere in this With block.
                            gdTopElastic = Math.Round(gdFNeckLength * 2 + gdBNeckLength * 2 * udtGlobal.dUnits, udtGlobal.RoundUnits)
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Bra Top Band Length:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(gdTopElastic, String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine


                            ' This overwrites the shared gdBottomElastic with a total taken from
                            ' the waistline fields rather than the band pieces.
                            gdBottomElastic = Math.Round(gdFWaistLength + gdBWaistLength * .dUnits, .RoundUnits)
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Bra Bottom Band Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' ToString on a Double follows the current culture, just as CType does
                            ' in the other rows, so both forms print the same text.
                            sBodyText = sBodyText & "<div>" & gdBottomElastic.ToString & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                    End Select
                ' Tankini cases list only top rows. Leg openings come from the LStyle block after
                ' the Selects.
                Case "Tankini"

                    ' Tankini recognises seven style names in five Case clauses. Plunge, Cut Out,
                    ' String, Gathered Band, Horizontal Bra and Seamless are not among them and
                    ' add no top rows here.
                    Select Case udtStyleText.UStyle
                        ' Tankini Tank doubles the necklines and the top waistlines. The waistline
                        ' rows are always shown here, with no ULength check.
                        Case "Tank", "Spaghetti Strap"
                            ' Tankini Tank writes the same six rows and formulas as Bikini Tank.
                            ' Only the waistline labels differ: here they read Top Front and Top
                            ' Back Waistline.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine


                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Top Front Waistline:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Top Back Waistline:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Tankini Bandeau shows no armholes. It adds a shelf lower band row after
                        ' the waistlines.
                        Case "Bandeau"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' Tankini Bandeau doubles both necklines, as Maillot Bandeau does,
                            ' before its undoubled top waistlines and shelf band.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Top Front Waistline:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' The top waistlines here read the separate gdUFWaistLength and
                            ' gdUBWaistLength, not doubled. Tank and Halter under Tankini double
                            ' gdFWaistLength and gdBWaistLength instead.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdUFWaistLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Top Back Waistline:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdUBWaistLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Bra Shelf Lower Band:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' The shelf band is gdFBottomBand rounded to a fixed three places. For
                            ' example 11.4567 shows 11.457.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFBottomBand, 3), String)
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Tankini Halter has no back armhole row and doubles both waistlines from
                        ' the gdF and gdB fields.
                        Case "Halter"
                            ' Tankini Halter matches Bikini Halter row for row apart from the
                            ' waistline labels, which here read Top Front and Top Back Waistline.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Top Front Waistline:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Top Back Waistline:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Tankini Inset Bra Top lists the doubled back neckline and the two top
                        ' waistlines, taken from gdUFWaistLength and gdUBWaistLength without
                        ' doubling.
                        Case "Inset Bra Top"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' The back neckline is doubled, as in Maillot Inset Bra Top, and no
                            ' front neckline row is written.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * 2 * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' The gdU waistline fields are shown single. A stored 12.125 with
                            ' factor 1 at two places shows 12.12.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Top Front Waistline:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdUFWaistLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Top Back Waistline:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdUBWaistLength * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                        ' Tankini One Shoulder and Ballerina take their waistlines from the gdU
                        ' fields, undoubled. The Bikini case of the same name doubles
                        ' gdFWaistLength and gdBWaistLength.
                        Case "One Shoulder", "Ballerina"
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            ' Tankini One Shoulder keeps single necklines and armholes, matching
                            ' the Bikini case of the same names for these four rows.
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFNeckLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Neckline Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBNeckLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Front Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Back Armhole Length:</b></div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBArmLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            ' These are the same gdU fields that Tankini Bandeau and Inset Bra Top
                            ' read, so all three cases show the same top waistline figures for the
                            ' same stored lengths.
                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Top Front Waistline:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdUFWaistLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine

                            sBodyText = sBodyText & "<tr>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                            sBodyText = sBodyText & "<div><b>Top Back Waistline:</b></div>" & vbNewLine & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                            sBodyText = sBodyText & "<div>" & CType(Math.Round(gdUBWaistLength * .dUnits,
                                    .RoundUnits), String) & "</div>" & vbNewLine
                            sBodyText = sBodyText & "</td>" & vbNewLine
                            sBodyText = sBodyText & "</tr>" & vbNewLine
                    End Select
            End Select

            ' Only Bikini and Tankini get panties rows from this block. Maillot lists its leg
            ' openings inside each case instead.
            If udtStyleText.Silhouette = "Bikini" Or udtStyleText.Silhouette = "Tankini" Then
                ' The values 1 through 6 are listed one by one, and 0, negative values and 7 or
                ' more fall to the empty Case Else. This is narrower than the Foundation test,
                ' which accepts any LStyle above zero.
                Select Case udtStyle.LStyle
                    ' LStyle values 1 to 6 add the four panties rows. Waistlines are doubled and
                    ' leg openings are not; for example a front waistline of 6.5 × 2 × 1 shows 13.
                    Case 1, 2, 3, 4, 5, 6
                        ' The panties rows get no spacer of their own here, so they follow the
                        ' last top row directly. The Foundation sheet, by contrast, inserts a
                        ' spacer first.
                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div><b>Panties Front Waistline:</b></div>" & vbNewLine & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFWaistLength * 2 * .dUnits,
                            .RoundUnits), String) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine

                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div><b>Panties Back Waistline:</b></div>" & vbNewLine & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        ' A back waistline of 5.25 with factor 1 at zero places becomes 10.5 and
                        ' shows 10, the half going to the even digit.
                        sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBWaistLength * 2 * .dUnits, .RoundUnits), String) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine

                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div><b>Front Leg Opening:</b></div>" & vbNewLine & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        ' Leg openings are the only rows on a Bikini or Tankini sheet that use
                        ' gdFLegLength and gdBLegLength. None of the top cases above read them.
                        sBodyText = sBodyText & "<div>" & CType(Math.Round(gdFLegLength * .dUnits,
                    .RoundUnits), String) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine

                        sBodyText = sBodyText & "<tr>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textLabel"">" & vbNewLine
                        sBodyText = sBodyText & "<div><b>Back Leg Opening:</b></div>" & vbNewLine & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "<td class=""textData"">" & vbNewLine
                        sBodyText = sBodyText & "<div>" & CType(Math.Round(gdBLegLength * .dUnits,
                    .RoundUnits), String) & "</div>" & vbNewLine
                        sBodyText = sBodyText & "</td>" & vbNewLine
                        sBodyText = sBodyText & "</tr>" & vbNewLine
                    ' Any other LStyle, including 0, adds no panties rows, so the sheet ends with
                    ' the top rows.
                    Case Else
                End Select
            End If

        End With

    End Sub

End Module
