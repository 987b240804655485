' Builds the "Finished Garment Dimensions" block of an HTML report by appending table-row markup
' to the module-level string sBodyText. The one method writes a full-width heading row framed by
' two sBorderImage pictures and a spacer row. It then writes a style-specific set of label/value
' rows, chosen by the UStyle text of udtStyleText. Each value is read from a module-level gd*
' measurement, scaled by udtGlobal.dUnits, often doubled, and rounded with Math.Round before it is
' concatenated. The rows only form a table when the surrounding output wraps them in one, and the
' pants and skirt styles also overwrite the shared gdFrontWaist and gdBackWaist values.
Partial Module modDesignSettingsHTML

    ''' <summary>
    ''' Appends rows and returns nothing, so the result lives only in sBodyText, and calling it
    ''' twice writes the block twice. It reads udtStyleText, udtStyle, udtGlobal and the gd*
    ''' globals, so those must already hold the current design's numbers before the call. A style
    ''' string outside the four handled names yields just the heading and spacer rows, with no
    ''' measurements.
    ''' </summary>
    Friend Sub PrintFitGarmentMeasurementsHTML()

        ' The heading row spans two columns so it sits across the label column and the value
        ' column that each measurement row below uses; the textHeader class gives it its look.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        ' The single cell here carries the whole heading, so its colspan must match the two cells
        ' written per measurement row or the heading will not line up.
        sBodyText = sBodyText & "<td class=""textHeader"" colspan=""2"">" & vbCrLf
        ' The same sBorderImage picture goes above and below the title, framing it; both divs use
        ' the one path, so changing sBorderImage changes both.
        sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """" & "alt=""patternstudio.example""""" & " /></div>" & vbCrLf
        sBodyText = sBodyText & "<div>" & "<b>Finished Garment Dimensions " & "</b></div>" & vbCrLf
        sBodyText = sBodyText & "<div>" & "<img src=""" & sBorderImage & """" & "alt=""patternstudio.example""""" & " /></div>" & vbCrLf
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf


        ' A one-cell row holding a non-breaking space gives a blank line of vertical space, since
        ' browsers commonly collapse an empty cell to no height. The same five-line pattern
        ' separates the measurement groups further down.
        sBodyText = sBodyText & "<tr>" & vbCrLf
        sBodyText = sBodyText & "<td>"
        sBodyText = sBodyText & "&nbsp;"
        sBodyText = sBodyText & "</td>" & vbCrLf
        sBodyText = sBodyText & "</tr>" & vbCrLf

        ' The With block serves only the .UStyle read below; udtStyle and udtGlobal are separate
        ' variables and are referenced by full name inside it.
        With udtStyleText

            ' Exactly one branch runs per call, chosen by matching the style text against four
            ' literal names. There is no Case Else, so a misspelled or new style name produces an
            ' empty measurement section rather than an error.
            Select Case .UStyle

                '----- No changes for Dress Sloper.

                Case "Dress Sloper"

                    '----- Neck length.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    ' Each measurement is a two-cell row: a textLabel cell with a bold caption
                    ' indented by three non-breaking spaces, then a textData cell with the number.
                    ' This branch writes neck, shoulder, armhole, sleeve cap, bicep, chest, waist,
                    ' hip and hem groups in that order.
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Neck Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Front neck length is scaled by udtGlobal.dUnits, doubled and rounded to one
                    ' decimal: gdFNeckLength = 3.2 with dUnits = 2.54 gives 3.2 × 2.54 × 2 =
                    ' 16.256, shown as 16.3. Math.Round rounds exact midpoints to even by default,
                    ' so 0.25 becomes 0.2. The & operator turns the Double into text with the
                    ' current culture, so the decimal separator follows regional settings.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Neck Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back neck uses the same doubled, scaled formula as the front, so the two
                    ' rows can be compared directly.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Neck Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The total is computed from the raw sum, not from the two rounded rows, so it
                    ' can differ from their displayed sum. With dUnits = 1, front and back of 0.52
                    ' each show 1.0 (1.04 rounded), while the total (1.04) × 2 = 2.08 shows as
                    ' 2.1.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFNeckLength + gdBNeckLength) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    ' Spacer row closing the neck group; groups are separated this way, but the
                    ' last group of each branch has none after it.
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Shoulder length.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Shoulder Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Shoulder length is scaled and rounded but not doubled, unlike the neck,
                    ' chest, waist and hip rows. Only the front value gdFShLth is shown, and there
                    ' is no back or total row for it.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFShLth * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Armhole length.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Armhole Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Armhole lengths are not doubled; each is the stored value times dUnits. With
                    ' gdFArmLength = 8.37 and dUnits = 1 the cell reads 8.4.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFArmLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Armhole Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back armhole follows the same single-scaled formula as the front.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBArmLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Armhole Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The total adds the unrounded front and back before scaling: 8.37 + 8.46 =
                    ' 16.83 shows as 16.8, while the two rows above read 8.4 and 8.5, which
                    ' display a sum of 16.9.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFArmLength + gdBArmLength) * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Sleeve cap length.

                    Select Case udtStyle.ArmholeType

                        ' The sleeve cap rows depend on udtStyle.ArmholeType, a different variable
                        ' from the udtStyleText used for the style switch. Types 1 and 2 get
                        ' separate front, back and total rows, using the same not-doubled formula
                        ' as the armhole.
                        Case 1, 2

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                            sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Sleeve Cap Length:" & "</b></div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                            sBodyText = sBodyText & "<div>" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                            sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Sleeve Cap Length:" & "</b></div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                            ' Back cap reads gdBCapLength, which only this pair of armhole types
                            ' displays.
                            sBodyText = sBodyText & "<div>" & Math.Round(gdBCapLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                            sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Sleeve Cap Length:" & "</b></div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                            ' Like the other totals, the cap total sums the unrounded front and
                            ' back values before scaling and rounding.
                            sBodyText = sBodyText & "<div>" & Math.Round((gdFCapLength + gdBCapLength) * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf

                        ' Type 3 shows one row using only gdFCapLength; gdBCapLength is not read.
                        ' Any ArmholeType other than 1, 2 or 3 matches no case and writes no cap
                        ' rows, and the bicep row still follows.
                        Case 3

                            sBodyText = sBodyText & "<tr>" & vbCrLf
                            sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                            sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Sleeve Cap Length:" & "</b></div>" & vbCrLf
                            sBodyText = sBodyText & "</td>" & vbCrLf
                            sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                            ' The single cap value uses the front figure unchanged, scaled by
                            ' dUnits and rounded to one decimal with no doubling.
                            sBodyText = sBodyText & "<div>" & Math.Round(gdFCapLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                            sBodyText = sBodyText & "</tr>" & vbCrLf

                    End Select

                    ' The bicep row sits outside the ArmholeType switch, so it is written for
                    ' every Dress Sloper whatever the armhole type. It comes straight after the
                    ' cap rows with no spacer between them.
                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Across Bicep Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Bicep width is the single stored value times dUnits, not doubled:
                    ' gdBicepWidth = 12.34 with dUnits = 1 shows 12.3.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBicepWidth * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Across chest width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Chest Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Chest widths are doubled like the neck rows: gdFrontChest = 4.75 with dUnits
                    ' = 1 shows 9.5.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Chest Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back chest uses the same doubled formula, so 4.6 with dUnits = 1 shows 9.2.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Chest Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The total doubles the raw sum of front and back chest: 4.75 + 4.6 = 9.35,
                    ' times 2 gives 18.7.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFrontChest + gdBackChest) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Waist width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Waist rows read gdFrontWaist and gdBackWaist as they stand. This branch does
                    ' not set them, so they hold whatever was last assigned, including the copies
                    ' made by the Pants Sloper or Skirt Sloper branch of an earlier call.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back waist is doubled as well, so both waist rows are on the same scale as
                    ' the chest and hip rows.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Total waist doubles the unrounded sum, so with front 3.14 and back 3.14 at
                    ' dUnits = 1 the rows show 6.3 each while the total shows 12.6.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFrontWaist + gdBackWaist) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Across hip width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Hip widths use the same doubled, scaled formula as chest and waist:
                    ' gdFrontHip = 5.05 with dUnits = 1 gives 10.1.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Total hip doubles the raw sum of both hip values before rounding to one
                    ' decimal.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFrontHip + gdBackHip) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Hem width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The hem formula puts the factor 2 before dUnits, which gives the same
                    ' product as the other rows' order: gdFHemline = 10 with dUnits = 1 shows 20.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFHemline * 2 * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back hem is doubled the same way as the front.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBHemline * 2 * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The total doubles each hemline separately before adding, which equals
                    ' doubling their sum: 10 and 11 give (20 + 22) × 1 = 42. This is the last row
                    ' of the branch, with no spacer after it.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFHemline * 2 + gdBHemline * 2) * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- No changes for Strapless Dress.

                Case "Strapless Dress"

                    '----- Neck length.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    ' The Strapless Dress branch repeats the Dress Sloper formulas for neck,
                    ' chest, waist, hip and hem, and leaves out the shoulder, armhole, sleeve cap
                    ' and bicep rows. The two branches are separate copies, so a formula changed
                    ' in one does not carry over to the other.
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Neck Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Same doubled neck formula as the Dress Sloper branch: 3.2 with dUnits = 1
                    ' shows 6.4.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Neck Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back neck, doubled and scaled like the front.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBNeckLength * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Neck Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Total neck doubles the unrounded sum of the front and back neck lengths.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFNeckLength + gdBNeckLength) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Across chest width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Chest Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The chest group follows the neck spacer directly, because this branch has no
                    ' shoulder, armhole or bicep rows between them.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFrontChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Chest Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back chest is doubled like the front.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBackChest * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Chest Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Total chest is the doubled raw sum, as in the Dress Sloper branch.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFrontChest + gdBackChest) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Waist width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' These waist rows also read the shared gdFrontWaist and gdBackWaist
                    ' unchanged, so they show values left by any earlier assignment, including a
                    ' previous pants or skirt print.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back waist is doubled like the front.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Total waist doubles the unrounded sum before rounding.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFrontWaist + gdBackWaist) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Across hip width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Hip rows repeat the doubled, scaled formula.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back hip is doubled as well.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Total hip is the doubled raw sum of front and back.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFrontHip + gdBackHip) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Hem width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The hem is doubled here as in the Dress Sloper branch, so 10 with dUnits = 1
                    ' shows 20.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFHemline * 2 * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back hem is doubled the same way.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBHemline * 2 * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Doubling each side before adding gives the same total as doubling the sum.
                    ' The branch ends after this row with no trailing spacer, like the Dress
                    ' Sloper branch.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFHemline * 2 + gdBHemline * 2) * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- No changes for Pants Sloper.

                Case "Pants Sloper"

                    ' Before printing, the shared gdFrontWaist and gdBackWaist are overwritten
                    ' with gdFWaistLength and gdBWaistLength, so the waist rows below show the
                    ' waist-length values. The assignment is kept after the call, so any later
                    ' reader of gdFrontWaist or gdBackWaist, including a following dress print,
                    ' sees these copies.
                    gdFrontWaist = gdFWaistLength
                    gdBackWaist = gdBWaistLength


                    '----- Waist width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Waist widths are doubled after the copy: gdFWaistLength = 7.1 with dUnits =
                    ' 1 shows 14.2.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back waist now holds gdBWaistLength and is doubled the same way.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Total waist doubles the raw sum of the two copied values.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFrontWaist + gdBackWaist) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Across hip width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Hip rows use the same doubled formula as the dress branches.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back hip is doubled like the front.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Total hip doubles the unrounded sum of both sides.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFrontHip + gdBackHip) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Crotch length.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Crotch Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Crotch lengths are not doubled, only scaled and rounded to one decimal.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Crotch Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back crotch uses the same single-scaled formula.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBCrotchLength * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Crotch Length:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The total adds unrounded front and back: 10.26 + 14.31 = 24.57 shows as
                    ' 24.6, while the two rows show 10.3 and 14.3.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFCrotchLength + gdBCrotchLength) * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Knee width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Knee Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Knee widths are the only values rounded to two decimals, and they are not
                    ' doubled: gdFKneeWidth = 4.126 with dUnits = 1 shows 4.13.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Knee Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back knee width also keeps two decimals.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBKneeWidth * udtGlobal.dUnits, 2) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Knee Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The total knee width is the raw sum scaled once and rounded to two decimals,
                    ' so it keeps the same precision as its two rows.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFKneeWidth + gdBKneeWidth) * udtGlobal.dUnits, 2) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Hem width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Pants hem widths are shown without the factor 2 that every other style's hem
                    ' uses, so the same gdFHemline prints half as large here as it would for a
                    ' skirt or dress.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFHemline * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back hem is likewise shown undoubled.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBHemline * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The total hem is the raw sum scaled once. The branch ends here without a
                    ' trailing spacer.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFHemline + gdBHemline) * udtGlobal.dUnits, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- No changes for Skirt Sloper.

                Case "Skirt Sloper"

                    ' Skirt Sloper makes the same overwrite of gdFrontWaist and gdBackWaist as
                    ' Pants Sloper, with the same lasting effect on later readers of those
                    ' globals. This branch prints only the waist, hip and hem groups.
                    gdFrontWaist = gdFWaistLength
                    gdBackWaist = gdBWaistLength

                    '----- Waist width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The doubled waist formula applies to the copied value: 7.1 with dUnits = 1
                    ' shows 14.2.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFrontWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back waist is the copied gdBWaistLength, doubled.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBackWaist * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Waist Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Total waist doubles the unrounded sum of the two copies.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFrontWaist + gdBackWaist) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Across hip width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Hip rows are doubled as in the other branches.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFrontHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back hip is doubled like the front.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBackHip * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Hip Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Total hip doubles the raw sum of front and back hip.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFrontHip + gdBackHip) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td>"
                    sBodyText = sBodyText & "&nbsp;"
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    '----- Hem width.

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Front Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Skirt hem widths are doubled, as in the dress branches and unlike Pants
                    ' Sloper: gdFHemline = 12.5 with dUnits = 1 shows 25.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdFHemline * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Back Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' Back hem is doubled the same way as the front.
                    sBodyText = sBodyText & "<div>" & Math.Round(gdBHemline * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

                    sBodyText = sBodyText & "<tr>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textLabel"">" & vbCrLf
                    sBodyText = sBodyText & "<div>" & "<b>&nbsp;&nbsp;&nbsp;Total Hem Width:" & "</b></div>" & vbCrLf
                    sBodyText = sBodyText & "</td>" & vbCrLf
                    sBodyText = sBodyText & "<td class=""textData"">" & vbCrLf
                    ' The total doubles the raw sum, which equals the dress branches' doubling of
                    ' each side first: 12.5 and 13 give 51. This is the last row written for the
                    ' skirt style.
                    sBodyText = sBodyText & "<div>" & Math.Round((gdFHemline + gdBHemline) * udtGlobal.dUnits * 2, 1) & "</div>" & vbCrLf
                    sBodyText = sBodyText & "</tr>" & vbCrLf

            End Select

        End With

    End Sub

End Module
