' Builds the pocket and hemline sections of an HTML settings report by appending table-row markup
' to the shared string sBodyText, which both procedures only ever extend and never reset. Neither
' procedure opens or closes a table element, so each call adds tr rows in the order written, and
' the caller decides where those rows land and when the string is used. Each measurement is read
' from udtSetting, multiplied by the factor udtGlobal.dUnits and rounded to udtGlobal.RoundUnits
' decimal places, while display names come from udtStyleText. Numeric fields of udtStyle and the
' text values in udtStyleText decide which rows appear at all. Calling either procedure twice
' appends its rows twice.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends a gold divider row and a Pockets heading row. It then adds three rows for each of
    ''' the eight numbered slots whose udtStyle value is above zero, and finally the integrated
    ''' pocket rows chosen by the style name. When no pocket is selected, only the divider and
    ''' heading rows are added. Slots are written in the fixed order 1 to 8, so the report always
    ''' lists them in that order.
    ''' </summary>
    Friend Sub PocketDesignSettingsHTML()

        ' sBorderImage is a shared field, so this assignment also changes what any later reader of
        ' it sees. It must be set before the divider row below embeds it in the img src attribute.
        sBorderImage = "images/grdGold.png"


        ' Divider row: one cell spanning both columns of the two-column label/value layout used by
        ' every data row below.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        ' Chr(34) is the double-quote character and quotes each attribute value. The empty alt
        ' attribute marks the image as decorative to screen readers.
        sBodyText = sBodyText & "<div>" & "<img src=" & Chr(34) & sBorderImage & Chr(34) & " class=" & Chr(34) & "center" & Chr(34) & " alt=" & Chr(34) & Chr(34) & " /></div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Heading row, built the same way as the divider so that it sits above both the label
        ' column and the value column.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td colspan=" & Chr(34) & "2" & Chr(34) & ">" & vbNewLine
        sBodyText = sBodyText & "<div class=" & Chr(34) & "textTabs" & Chr(34) & " colspan=" & Chr(34) & "2" & Chr(34) & ">Pockets</div>" & vbNewLine
        sBodyText = sBodyText & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine


        ' A slot is shown only when its udtStyle value is greater than zero. A value of zero or
        ' below skips all three of its rows with no placeholder, so later slots move up in the
        ' output.
        If udtStyle.Pocket1 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            ' Each data row pairs a textLabel cell with a textData cell. The CSS classes are the
            ' only styling hook, so renaming them here breaks the report's look.
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket 1:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            ' The value cell shows the slot's display name from udtStyleText, not the numeric
            ' udtStyle value that gated it. That text is concatenated straight into the markup.
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.Pocket1 & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            ' The stored measurement is multiplied by udtGlobal.dUnits and then rounded to
            ' udtGlobal.RoundUnits decimal places. For example, a height of 6 with a factor of
            ' 2.54 and 1 digit gives 15.24, shown as 15.2. Two-argument Math.Round sends halves to
            ' the even digit, so 0.125 at 2 digits shows as 0.12. The resulting Double is turned
            ' into text with the current culture's decimal separator.
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktHeight1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktWidth1 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Slot 2 repeats slot 1's three rows against PktHeight2 and PktWidth2. Its height and
        ' width labels are identical to slot 1's, so only the numbered row above them tells the
        ' slots apart.
        If udtStyle.Pocket2 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket 2:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.Pocket2 & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktHeight2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktWidth2 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Slot 3 uses the same three-row pattern. Each slot is tested on its own, so slot 3 can
        ' appear even when slots 1 and 2 are skipped.
        If udtStyle.Pocket3 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket 3:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.Pocket3 & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktHeight3 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktWidth3 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Slot 4 is the last slot labelled Pocket; its rows read PktHeight4 and PktWidth4.
        If udtStyle.Pocket4 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket 4:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.Pocket4 & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktHeight4 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktWidth4 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' From slot 5 onward the labels read Flap instead of Pocket. The data still comes from the
        ' Pocket5, PktHeight5 and PktWidth5 fields of the same structures.
        If udtStyle.Pocket5 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap 5:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.Pocket5 & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktHeight5 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktWidth5 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Slot 6 uses the same Flap layout, gated on udtStyle.Pocket6 and reading PktHeight6 and
        ' PktWidth6.
        If udtStyle.Pocket6 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap 6:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.Pocket6 & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktHeight6 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktWidth6 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If

        ' Slot 7 uses the same Flap layout with the index 7 fields.
        If udtStyle.Pocket7 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap 7:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.Pocket7 & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktHeight7 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktWidth7 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If


        ' Slot 8 is the last numbered slot, and nothing past index 8 is checked. A further slot
        ' would need its own block added here.
        If udtStyle.Pocket8 > 0 Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap 8:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.Pocket8 & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktHeight8 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine


            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flap Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktWidth8 * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

        End If


        ' The integrated pocket section is gated on the numeric udtStyle.LPocket. Which
        ' measurement rows follow depends on the separate text value udtStyleText.LPocket, so the
        ' two must agree for the expected rows to appear.
        If udtStyle.LPocket > 0 Then

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Integrated Pocket Style:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            ' The style row is written before the Select Case, so it appears even when the name
            ' matches none of the cases.
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & udtStyleText.LPocket & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            ' Only the listed style names add measurement rows. Any other name, including an empty
            ' string, leaves just the style row above, and each case keeps its rows in a fixed
            ' order.
            Select Case udtStyleText.LPocket

                ' Welt and Slash are the only styles that show a pocket height, taken from
                ' LPocketHeight rather than from a numbered slot. Opening and bag depth follow it.
                Case "Welt", "Slash"
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Height:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine

                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.LPocketHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Opening:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine

                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' PktOpen is a single field shared by the Welt/Slash, Zip Pouch and Trouser
                    ' group cases, and is not tied to any numbered slot.
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Bag Depth:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine

                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                ' Zip Pouch shows no height row, only the opening and the bag depth, both from the
                ' same fields as Welt/Slash.
                Case "Zip Pouch"
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Opening:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine

                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Bag Depth:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine

                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                ' Inseam adds one row. Its Pocket Bag Depth label reads PktDepth, the same field
                ' the Trouser group shows under the label Pocket Depth.
                Case "Inseam"
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Bag Depth:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine

                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine



                ' These four style names share one three-row block (opening, depth, bag depth),
                ' and it is the only case that reads BagDepth.
                Case "Trouser", "Scoop", "Jeans", "Western"
                    '------------Trouser/Scoop/Jeans/Western
                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Opening:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine

                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktOpen * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Depth:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine

                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.PktDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine


                    sBodyText = sBodyText & "<tr>" & vbNewLine
                    sBodyText = sBodyText & "<td>" & vbNewLine
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Pocket Bag Depth:</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine

                    sBodyText = sBodyText & "<td>" & vbNewLine
                    ' In this case Pocket Bag Depth comes from BagDepth, while the row above shows
                    ' PktDepth. The same label therefore maps to a different field than in the
                    ' earlier cases.
                    sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.BagDepth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
                    sBodyText = sBodyText & "</td>" & vbNewLine
                    sBodyText = sBodyText & "</tr>" & vbNewLine

            End Select

        End If

    End Sub


    ''' <summary>
    ''' Appends a blank spacer row, then the measurement rows for the hemline treatment named in
    ''' udtStyleText.HemlineTreatment. The tests are separate If statements rather than ElseIf, but
    ''' one string can equal only one of the five names, so at most one block runs. Any other value,
    ''' including an empty one, adds only the spacer row.
    ''' </summary>
    Friend Sub HemlineTreatmentSettingsHTML()
        ' The spacer row is appended unconditionally. Its single non-breaking-space cell keeps the
        ' row visibly tall, though it fills only one of the two columns used below.
        sBodyText = sBodyText & "<tr>" & vbNewLine
        sBodyText = sBodyText & "<td>" & "&nbsp;" & "</td>" & vbNewLine
        sBodyText = sBodyText & "</tr>" & vbNewLine

        ' Ruffles is the only treatment that adds two rows: width and gathers.
        If udtStyleText.HemlineTreatment = "Ruffles" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Ruffle Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Ruffle Gathers:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            ' Ruffle Gathers goes through the same unit multiply and rounding as the lengths. A
            ' stored 2 with a factor of 2.54 and 2 digits shows as 5.08.
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.RuffleGathers * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        ' Band, Ribbing and Flounce each add one width row, and all three read the same
        ' RuffleWidth field that Ruffles uses. Changing that field changes every one of these
        ' rows.
        If udtStyleText.HemlineTreatment = "Band" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Band Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        ' Ribbing differs from Band only in its label text.
        If udtStyleText.HemlineTreatment = "Ribbing" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Ribbing Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        ' Flounce also shows RuffleWidth, under its own label.
        If udtStyleText.HemlineTreatment = "Flounce" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Flounce Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.RuffleWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

        ' Godets is the only treatment with its own fields: it shows GodetHeight and then
        ' GodetWidth, both converted and rounded like the other measurements.
        If udtStyleText.HemlineTreatment = "Godets" Then
            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Godet Height:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.GodetHeight * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine

            sBodyText = sBodyText & "<tr>" & vbNewLine
            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textLabel" & Chr(34) & ">Godet Width:</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine

            sBodyText = sBodyText & "<td>" & vbNewLine
            sBodyText = sBodyText & "<div class=" & Chr(34) & "textData" & Chr(34) & ">" & Math.Round(udtSetting.GodetWidth * udtGlobal.dUnits, udtGlobal.RoundUnits) & "</div>" & vbNewLine
            sBodyText = sBodyText & "</td>" & vbNewLine
            sBodyText = sBodyText & "</tr>" & vbNewLine
        End If

    End Sub
End Module
